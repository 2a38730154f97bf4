Partial Class frmWorkEquity
    Inherits frmDetail

    Protected WithEvents itmNew As DevExpress.XtraBars.BarButtonItem
End Class
