Imports AlneLio.RealEstate.Data
Imports AlneLio.RealEstate.Data.HelperClasses
Imports AlneLio.RealEstate.Data.EntityClasses

''' <summary>
''' Search window over all lender kinds: dlgLenderSearch criteria through
''' LenderBuilder.FilterLenderCollection; Open shows the lender in its kind's form.
''' </summary>
Public Class frmLenderSearch
    Inherits frmSearchList

#Region "Constructors"
    Public Sub New()
        MyBase.New(New uiLenderSearchList(), New EntityCollection(Of LenderEntity)())
        InitializeComponent()
        GridLayoutName = "LenderSearchList"
    End Sub
#End Region

#Region "Menu Items"
    Protected Overrides Sub PrintReports()
        If uiList.GetSelectedRows().Count = 0 Then Exit Sub
        PrintItem.PrintReport(CType(uiList.GetSelectedRows(), EntityCollection), PrintItem.ReportType.LenderReport)
    End Sub

    Protected Overrides Sub PrintCharts()
        If uiList.GetSelectedRows().Count = 0 Then Exit Sub
        PrintItem.PrintChart(uiList.GetSelectedRows(), PrintItem.ChartType.LenderChart)
    End Sub
#End Region

End Class
