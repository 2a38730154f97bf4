Imports AlneLio.RealEstate.Data.EntityClasses
Imports AlneLio.RealEstate.Data.HelperClasses

Public Class frmSellerChartList
    Inherits frmList

    Public Sub New()
        MyBase.New(new uiChartList, new EntityCollection(Of SellerChartEntity))

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Me.GridLayoutName = "SellerChartList"
    End Sub


End Class
