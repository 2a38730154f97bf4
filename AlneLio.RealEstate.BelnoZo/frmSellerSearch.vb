' Seller-specific search form: it gives the shared search-list base a seller list control and an
' empty seller entity collection, and names its saved grid layout. It overrides the reminder,
' report and chart actions so that each one works on the rows selected in uiList and returns at
' once when no row is selected.
Imports AlneLio.RealEstate.Data
Imports AlneLio.RealEstate.Data.EntityClasses
Imports AlneLio.RealEstate.Data.CollectionClasses
Imports AlneLio.RealEstate.Data.HelperClasses
Imports SD.LLBLGen.Pro.ORMSupportClasses

Partial Public Class frmSellerSearch
    Inherits frmSearchList

    Sub New()
        MyBase.New(New uiSelleSearchList, New EntityCollection(Of SellerEntity))
        InitializeComponent()
        Me.GridLayoutName = "SellerSearchList"
    End Sub

    Protected Overrides Sub ScheduleReminders()
        If Me.uiList.GetSelectedRows.Count = 0 Then Exit Sub
        Dim scheduler As New ScheduleContactItem(Me.uiList.GetSelectedRows)
        scheduler.SetReminders()
        scheduler = Nothing
    End Sub

    Protected Overrides Sub PrintReports()
        If Me.uiList.GetSelectedRows.Count = 0 Then Exit Sub
        PrintItem.PrintReport(Me.uiList.GetSelectedRows, PrintItem.ReportType.SellerReport)
    End Sub

    Protected Overrides Sub PrintCharts()
        If Me.uiList.GetSelectedRows.Count = 0 Then Exit Sub
        PrintItem.PrintChart(Me.uiList.GetSelectedRows, PrintItem.ChartType.SellerChart)
    End Sub

End Class
