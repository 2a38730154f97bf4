Imports AlneLio.RealEstate.Data.EntityClasses
Imports AlneLio.RealEstate.Data.HelperClasses

Public Class frmBuyerChartList
    Inherits frmList

    ''' <summary>
    ''' Shows saved charts in a uiChartList bound to a BuyerChartEntity collection.
    ''' </summary>
    Public Sub New()
        MyBase.New(New uiChartList, New EntityCollection(Of BuyerChartEntity))

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Me.GridLayoutName = "BuyerChartList"

    End Sub
End Class
