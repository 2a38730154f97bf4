Imports AlneLio.RealEstate.Data.EntityClasses
Imports AlneLio.RealEstate.Data.HelperClasses


Public Class frmBuyerReportList
    Inherits frmList
    Public Sub New()
        ' The same list control serves every report kind; only the collection type and layout name
        ' differ.
        MyBase.New(New uiReportList, New EntityCollection(Of BuyerReportEntity))
        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        GridLayoutName = "BuyerReportList"
    End Sub

End Class
