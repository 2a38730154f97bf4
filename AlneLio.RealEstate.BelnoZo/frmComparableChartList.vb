Imports AlneLio.RealEstate.Data.EntityClasses
Imports AlneLio.RealEstate.Data.HelperClasses

Public Class frmComparableChartList

    Public Sub New()
        MyBase.New(new uiChartList, new EntityCollection(Of ComparableChartEntity))

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Me.GridLayoutName = "ComparableChartList"
    End Sub
End Class
