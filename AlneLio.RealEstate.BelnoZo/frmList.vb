' Shows an entity list control inside a ribbon form and forwards each ribbon button to that
' control. The second constructor swaps in a caller-supplied list control, gives it an entity
' collection and docks it into ClientPanel. On first load and on Refresh, the form hands that
' collection to Database.GetCollection and shows a status caption while it waits. Closing by the
' user only hides the form, so the control and its loaded data stay alive. The control's
' ShowEntity_Click is raised again as OpenEntity_Click for derived forms to handle.
#Region " Imports "

Imports System.Data.SqlClient
Imports Microsoft.VisualBasic
Imports System.ComponentModel
Imports System.ComponentModel.Design
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports System.Collections.ObjectModel
Imports System.Data.OleDb
Imports DevExpress.XtraEditors.Controls

#End Region

Partial Public Class frmList
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

#Region " Constructors "

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Assigning the WithEvents field replaces the default uiListBase instance, so this form's
    ''' handlers follow the new control. The collection is set here, but rows are only fetched
    ''' later, when the form loads.
    ''' </summary>
    Public Sub New(ByVal uiControl As UserControl, ByVal Collection As IEntityCollection2)
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        Me.uiList = uiControl
        Me.uiList.Entities = Collection

        Me.uiList.Dock = DockStyle.Fill
        Me.ClientPanel.Controls.Add(uiList)
    End Sub

#End Region

#Region " Properties "

    '---------------------------------------------------------------------------'
    ' Property : GridLayoutName
    ' Purpose  : Stores the name of the users gridview layout
    '---------------------------------------------------------------------------'
    Dim LayoutName As String
    ''' <summary>
    ''' SaveLayout and RestoreLayout pass this value to the control unchanged, so it should be set
    ''' before either is called.
    ''' </summary>
    Property GridLayoutName() As String
        Get
            Return LayoutName
        End Get
        Set(ByVal Value As String)
            LayoutName = Value
        End Set
    End Property

#End Region

#Region " Functions "

    Public Sub NewEntity()
        uiList.NewEntity()
    End Sub

    Public Sub OpenEntity()
        uiList.OpenEntity()
    End Sub

#End Region

#Region " Events "
    ''' <summary>
    ''' This starts as a default uiListBase; the second constructor overwrites it with the caller's
    ''' control.
    ''' </summary>
    Protected WithEvents uiList As New uiListBase
    Protected Delegate Sub OpenEntity_ClickEventHandler(ByVal entity As IEntity2)
    ''' <summary>
    ''' Derived forms handle this event to open the entity the control reports.
    ''' </summary>
    Protected Event OpenEntity_Click As OpenEntity_ClickEventHandler

    Private Sub itmClose_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmClose.ItemClick
        Me.Hide()
    End Sub

    ''' <summary>
    ''' Closing the window or its tab hides the form as Close does, so the menu can show it again;
    ''' closing the program still closes it.
    ''' </summary>
    Private Sub frmList_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Other close reasons, such as application exit, are not cancelled, so the form really
        ' closes then. Because Load fires only once, a hidden form that is shown again keeps its
        ' old rows until Refresh.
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
        ' The caption is cleared only after Search returns; if Search throws, the text stays on
        ' screen.
        txtProgress.Caption = "Searching..."
        uiList.Search()
        txtProgress.Caption = ""
    End Sub

    ''' <summary>
    ''' LoadEntities catches its own errors, so the caption is always cleared afterwards.
    ''' </summary>
    Private Sub LoadList()
        txtProgress.Caption = "Please wait while list is loaded..."
        LoadEntities()
        txtProgress.Caption = ""
    End Sub

    ''' <summary>
    ''' Derived forms can override this to load the list another way. On failure, the full exception
    ''' text is shown, and the collection stays however the loader left it.
    ''' </summary>
    Protected Overridable Sub LoadEntities()

        Try
            Database.GetCollection(uiList.Entities)

        Catch ex As Exception
            DevExpress.XtraEditors.XtraMessageBox.Show(ex.ToString, "Error Loading Data.")
        End Try
    End Sub

    ''' <summary>
    ''' Load fires on the first show only, so the list is fetched once per form instance unless
    ''' Refresh is used.
    ''' </summary>
    Private Sub frmBaseList_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        LoadList()
    End Sub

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

    ''' <summary>
    ''' Saves and restores under the same name, so a layout saved under one GridLayoutName comes
    ''' back only under that name.
    ''' </summary>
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
    ''' Passes the control's entity unchanged to the form's own event.
    ''' </summary>
    Private Sub uiList_ShowEntity_Click(ByVal Entity As SD.LLBLGen.Pro.ORMSupportClasses.IEntity2) Handles uiList.ShowEntity_Click
        RaiseEvent OpenEntity_Click(Entity)
    End Sub

#End Region

End Class
