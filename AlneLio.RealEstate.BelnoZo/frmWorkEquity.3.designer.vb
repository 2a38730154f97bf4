Partial Class frmWorkEquity
    Inherits AlneLio.RealEstate.BelnoZo.frmDetail

End Class
