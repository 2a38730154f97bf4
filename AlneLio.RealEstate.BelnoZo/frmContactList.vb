' Hosts a list control that fills the client panel and passes commands to it: new, open, delete,
' search, export, layout and save. When the form loads, it fills the control's entity collection
' from the database and then restores the grid layout named by GridLayoutName. Requests from the
' list to show an entity are passed on through OpenEntity_Click.
Imports SD.LLBLGen.Pro.ORMSupportClasses
Public Class frmContactList

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

   
    ''' <summary>
    ''' The given control replaces the default uiListBase, is bound to the collection and docked
    ''' into the client panel.
    ''' </summary>
    Public Sub New(ByVal uiControl As UserControl, ByVal Collection As SD.LLBLGen.Pro.ORMSupportClasses.IEntityCollection2)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        uiList = uiControl
        uiList.Entities = Collection
        uiList.Dock = DockStyle.Fill
        ClientPanel.Controls.Add(uiList)

    End Sub


#Region " Properties "

    ''' <summary>
    ''' Key used to save and restore the grid layout; it must be set before Load runs RestoreLayout.
    ''' </summary>
    Private LayoutName As String
    Public Property GridLayoutName() As String
        Get
            Return LayoutName
        End Get
        Set(ByVal Value As String)
            LayoutName = Value
        End Set
    End Property

#End Region

#Region " Methods "
    Protected Sub CloseForm()
        Me.Hide()
    End Sub

    ''' <summary>
    ''' Closing the window or its tab hides the form as CloseForm does, so the menu can show it
    ''' again; closing the program still closes it.
    ''' </summary>
    Private Sub frmContactList_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If e.CloseReason = CloseReason.UserClosing Then
            e.Cancel = True
            Me.Hide()
        End If
    End Sub

    Protected Sub DeleteItems()
        uiList.DeleteEntities()
    End Sub

    Public Sub NewItem()
        uiList.NewEntity()
    End Sub

    Public Sub OpenItem()
        uiList.OpenEntity()
    End Sub
#End Region

#Region " Refresh "

    Public Sub RefreshData()
        LoadList()
    End Sub
#End Region

#Region " Search "
    Public Sub Search()
        ' If Search throws, this caption is not cleared.
        ProgressStatusText.Caption = "Searching..."
        uiList.Search()
        ProgressStatusText.Caption = ""
    End Sub
#End Region

#Region " List Loading "
    
    Private Sub LoadList()
        ProgressStatusText.Caption = "Please wait while list is loaded..."
        LoadEntities()
        ProgressStatusText.Caption = ""
    End Sub

    ''' <summary>
    ''' A database error is shown as the full exception text in a message box and is not thrown on.
    ''' </summary>
    Protected Overridable Sub LoadEntities()
        Try
            Database.GetCollection(uiList.Entities)
        Catch ex As Exception
            ' Misc database error.
            DevExpress.XtraEditors.XtraMessageBox.Show(ex.ToString, "Error Loading Data.")
        End Try
    End Sub

    Private Sub frmBaseList_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        LoadList()
        RestoreLayout()
    End Sub

#End Region

#Region " Export "
   
    Public Sub ExportExcel()
        uiList.ExportExcel()
    End Sub

    Public Sub ExportHTML()
        uiList.ExportHTML()
    End Sub

    Public Sub ExportMHT()
        uiList.ExportMHT()
    End Sub

    Public Sub ExportPDF()
        uiList.ExportPDF()
    End Sub

    Public Sub ExportRTF()
        uiList.ExportRTF()
    End Sub

#End Region

    Protected Overridable Sub Importing()
        uiList.Importing()
    End Sub

#Region " Layout "
    Public Sub SaveLayout()
        uiList.SaveLayout(LayoutName)
    End Sub

    Public Sub RestoreLayout()
        uiList.RestoreLayout(LayoutName)
    End Sub
#End Region

    Public Sub SaveAll()
        uiList.SaveAll()
    End Sub

#Region " Open Entity "
    ''' <summary>
    ''' Because the field is WithEvents, assigning a control to it in the constructor also moves the
    ''' ShowEntity_Click handler to that control.
    ''' </summary>
    Protected WithEvents uiList As New uiListBase
    Protected Event OpenEntity_Click(ByVal entity As IEntity2)
    Private Sub uiList_ShowEntity_Click(ByVal Entity As SD.LLBLGen.Pro.ORMSupportClasses.IEntity2) Handles uiList.ShowEntity_Click
        RaiseEvent OpenEntity_Click(Entity)
    End Sub
#End Region


End Class
