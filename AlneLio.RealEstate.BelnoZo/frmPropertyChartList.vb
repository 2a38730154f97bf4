Imports AlneLio.RealEstate.Data.EntityClasses
Imports AlneLio.RealEstate.Data.HelperClasses

Public Class frmPropertyChartList

    Public Sub New()
        MyBase.New(New uiChartList(), New EntityCollection(Of PropertyChartEntity)())

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Me.GridLayoutName = "PropertyChartList"
    End Sub
End Class
