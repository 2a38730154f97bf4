' Hosts a list user control inside a form and routes the form's toolbar commands to it: new, open,
' delete, save, refresh and the exports each call the matching method on uiList. Loading starts on
' the form's Load event, which calls LoadList and then LoadEntities to fill the entity collection
' given to the constructor. Closing by the user only hides the form, so one instance is reused
' across openings. The list's ShowEntity_Click event is raised again as OpenEntity_Click for
' derived forms to handle.
Imports DevExpress.XtraEditors
Imports DevExpress.Utils

Public Class frmBaseScriptList
    ''' <summary>
    ''' Declared WithEvents so that assigning a new control in the constructor moves the
    ''' ShowEntity_Click handler onto it. The parameterless constructor keeps this default instance
    ''' and never adds it to ClientPanel.
    ''' </summary>
    Protected WithEvents uiList As New uiListBase

    Private LayoutName As String

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    Public Sub New(ByVal uiControl As System.Windows.Forms.UserControl, ByVal Collection As SD.LLBLGen.Pro.ORMSupportClasses.IEntityCollection2)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        uiList = CType(uiControl, uiListBase)
        ' The collection must be set here, before Load runs, because LoadEntities fills whatever
        ' collection uiList.Entities holds at that point.
        uiList.Entities = Collection
        uiList.Dock = DockStyle.Fill
        ' Docked with Fill, the list takes up the whole client panel.
        Me.ClientPanel.Controls.Add(uiList)

    End Sub

    ''' <summary>
    ''' Neither constructor sets this name. SaveLayout and RestoreLayout pass it as it stands, so it
    ''' is Nothing until a caller assigns it.
    ''' </summary>
    Public Property GridLayoutName() As String
        Get
            Return LayoutName
        End Get
        Set(ByVal Value As String)
            LayoutName = Value
        End Set
    End Property

    Public Sub NewEntity()
        uiList.NewEntity()
    End Sub

#Region "ShowEntity"
    Public Sub OpenEntity()
        uiList.OpenEntity()
    End Sub
#End Region

#Region "Item Click Events"
    Private Sub itmClose_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmClose.ItemClick
        Me.Hide()
    End Sub

    ''' <summary>
    ''' Closing the window or its tab hides the form as Close does, so the menu can show it again;
    ''' closing the program still closes it.
    ''' </summary>
    Private Sub frmBaseScriptList_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If e.CloseReason = CloseReason.UserClosing Then
            e.Cancel = True
            Me.Hide()
        End If
    End Sub

    Private Sub itmDelete_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmDelete.ItemClick
        uiList.DeleteEntities()
    End Sub

    Private Sub itmNew_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmNew.ItemClick
        uiList.NewEntity()
    End Sub

    Private Sub itmOpen_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmOpen.ItemClick
        uiList.OpenEntity()
    End Sub

    Private Sub itmRefresh_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmRefresh.ItemClick
        LoadList()
    End Sub

    Private Sub itmSearch_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
        txtProgress.Caption = "Searching..."
        uiList.Search()
        txtProgress.Caption = ""
    End Sub
#End Region

    ''' <summary>
    ''' Runs on both Load and Refresh. Because LoadEntities catches its own exceptions, the progress
    ''' caption is still cleared after a failed load.
    ''' </summary>
    Private Sub LoadList()
        txtProgress.Caption = "Please wait while list is loaded..."
        LoadEntities()
        txtProgress.Caption = ""
    End Sub

    ''' <summary>
    ''' Overridable so that derived forms can change how the collection is fetched. The base version
    ''' fills uiList.Entities in place and shows the full exception text if the fetch fails.
    ''' </summary>
    Protected Overridable Sub LoadEntities()
        Try
            Database.GetCollection(uiList.Entities)
        Catch ex As Exception
            XtraMessageBox.Show(ex.ToString, "Error Loading Data.")
        End Try
    End Sub

    Private Sub frmBaseList_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        LoadList()
    End Sub

#Region "Export"
    Private Sub itmExportExcel_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmExportExcel.ItemClick
        uiList.ExportExcel()
    End Sub

    Private Sub itmExportHTML_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmExportHTML.ItemClick
        uiList.ExportHTML()
    End Sub

    Private Sub itmExportMHT_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmExportMHT.ItemClick
        uiList.ExportMHT()
    End Sub


    Private Sub itmExportPDF_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmExportPDF.ItemClick
        uiList.ExportPDF()
    End Sub

    Private Sub itmExportRTF_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmExportRTF.ItemClick
        uiList.ExportRTF()
    End Sub

    Private Sub itmImport_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
        uiList.Importing()
    End Sub
#End Region

    Public Sub SaveLayout()
        uiList.SaveLayout(LayoutName)
    End Sub

    Public Sub RestoreLayout()
        uiList.RestoreLayout(LayoutName)
    End Sub

    Private Sub itmSave_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmSave.ItemClick
        uiList.SaveAll()
    End Sub

    ''' <summary>
    ''' Together with the event below, this passes the entity from the list's ShowEntity_Click on to
    ''' derived forms, which handle OpenEntity_Click to display it.
    ''' </summary>
    Protected Delegate Sub OpenEntity_ClickEventHandler(ByVal entity As SD.LLBLGen.Pro.ORMSupportClasses.IEntity2)

    Protected Event OpenEntity_Click As OpenEntity_ClickEventHandler

    Private Sub uiList_ShowEntity_Click(ByVal Entity As SD.LLBLGen.Pro.ORMSupportClasses.IEntity2) Handles uiList.ShowEntity_Click
        RaiseEvent OpenEntity_Click(Entity)
    End Sub
End Class
