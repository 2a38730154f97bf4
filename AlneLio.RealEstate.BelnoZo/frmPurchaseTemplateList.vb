' Purchase template list form: a frmList subclass that differs from its siblings only in entity
' type and layout name.
Imports AlneLio.RealEstate.Data
Imports AlneLio.RealEstate.Data.EntityClasses
Imports AlneLio.RealEstate.Data.HelperClasses


Public Class frmPurchaseTemplateList
    Inherits AlneLio.RealEstate.BelnoZo.frmList
    Public Sub New()
        MyBase.New(New uiTemplateList(), New EntityCollection(Of PurchasetemplateEntity))
        InitializeComponent()
        ' Each template list form passes its own name here, so this value must stay unique among
        ' them.
        Me.GridLayoutName = "PurchaseTemplateList"
    End Sub
End Class
