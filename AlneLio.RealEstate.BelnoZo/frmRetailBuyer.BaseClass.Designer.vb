Partial Class frmRetailBuyer
    Inherits AlneLio.RealEstate.BelnoZo.frmDetail

End Class
