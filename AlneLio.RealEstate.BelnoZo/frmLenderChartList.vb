Imports AlneLio.RealEstate.Data.EntityClasses
Imports AlneLio.RealEstate.Data.HelperClasses

Public Class frmLenderChartList

    Public Sub New()
        MyBase.New(new uiChartList, new EntityCollection(Of LenderChartEntity))

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Me.GridLayoutName = "LenderChartList"
    End Sub
End Class
