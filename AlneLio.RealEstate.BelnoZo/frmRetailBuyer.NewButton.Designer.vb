Partial Class frmRetailBuyer
    Inherits frmDetail
    Protected WithEvents itmNew As DevExpress.XtraBars.BarButtonItem
End Class
