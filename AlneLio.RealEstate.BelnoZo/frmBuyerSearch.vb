' Buyer search form on the generic search list: the constructor gives the base a buyer list
' control and an empty buyer collection, then names the grid layout. Each menu override acts on
' the list's selected rows and exits when none are selected.
Imports AlneLio.RealEstate.Data
Imports AlneLio.RealEstate.Data.HelperClasses
Imports AlneLio.RealEstate.Data.EntityClasses

Public Class frmBuyerSearch
    Inherits frmSearchList

#Region "Constructors"
    Public Sub New()
        MyBase.New(New uiBuyerSearchList(), New EntityCollection(Of BuyerEntity)())
        InitializeComponent()
        GridLayoutName = "BuyerSearchList"
    End Sub
#End Region

#Region "Menu Items"
    Protected Overrides Sub ScheduleReminders()
        If uiList.GetSelectedRows().Count = 0 Then Exit Sub
        Dim s As New ScheduleContactItem(uiList.GetSelectedRows())
        s.SetReminders()
        s = Nothing
    End Sub

    Protected Overrides Sub PrintReports()
        If uiList.GetSelectedRows().Count = 0 Then Exit Sub
        ' Reports take the selection cast to EntityCollection, while charts below take it uncast.
        PrintItem.PrintReport(CType(uiList.GetSelectedRows(), EntityCollection), PrintItem.ReportType.BuyerReport)
    End Sub

    Protected Overrides Sub PrintCharts()
        If uiList.GetSelectedRows().Count = 0 Then Exit Sub
        PrintItem.PrintChart(uiList.GetSelectedRows(), PrintItem.ChartType.BuyerChart)
    End Sub
#End Region

End Class
