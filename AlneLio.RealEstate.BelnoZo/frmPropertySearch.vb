Imports AlneLio.RealEstate.Data
Imports AlneLio.RealEstate.Data.HelperClasses
Imports AlneLio.RealEstate.Data.EntityClasses

''' <summary>
''' Search window across the property kinds: dlgPropertySearch criteria through
''' PropertyLeadBuilder.FilterCollection; Open shows the property in its kind's form. The rows are
''' properties, so the letter and campaign items of the base menus are left out and reminders go
''' through SchedulePropertyItem.
''' </summary>
Public Class frmPropertySearch
    Inherits frmSearchList

#Region "Constructors"
    Public Sub New()
        MyBase.New(New uiPropertySearchList(), New EntityCollection(Of PropertyleadEntity)())
        InitializeComponent()
        GridLayoutName = "PropertySearchList"
    End Sub
#End Region

#Region "Menu Items"
    Protected Overrides Sub ScheduleReminders()
        If uiList.GetSelectedRows().Count = 0 Then Exit Sub
        Dim s As New SchedulePropertyItem(uiList.GetSelectedRows())
        s.SetReminders()
        s = Nothing
    End Sub

    Protected Overrides Sub PrintReports()
        If uiList.GetSelectedRows().Count = 0 Then Exit Sub
        PrintItem.PrintReport(CType(uiList.GetSelectedRows(), EntityCollection), PrintItem.ReportType.PropertyReport)
    End Sub

    Protected Overrides Sub PrintCharts()
        If uiList.GetSelectedRows().Count = 0 Then Exit Sub
        PrintItem.PrintChart(uiList.GetSelectedRows(), PrintItem.ChartType.PropertyChart)
    End Sub
#End Region

End Class
