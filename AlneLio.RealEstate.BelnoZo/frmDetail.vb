' A base detail window with a ribbon. The owning code plugs in close, new, delete and save
' callbacks through write-only properties, and subclasses override LoadData, SaveData, SetFields
' and SelectionPage. StartLoadData runs LoadData on a background worker, then SetFields back on
' the UI thread unless an error was raised, in which case only the message is shown. On load the
' ribbon is set to Home and SelectionPage("Home") is called, and later page changes raise
' SelectionPage_Changed with the page text.
Imports SD.LLBLGen.Pro.ORMSupportClasses

Public Class frmDetail

#Region " Constructors "

    Public Sub New()
        InitializeComponent()
    End Sub

#End Region

#Region " Delegates "

    Public Delegate Sub CloseForm(ByVal sender As Object)
    Public Delegate Sub NewEntity(ByVal Sender As Object)
    Public Delegate Sub DeleteEntity(ByVal Entity As IEntity2)
    Public Delegate Sub SaveEntity(ByVal Entity As IEntity2)

#End Region

#Region " Event Handelers "

    Public Event SelectionPage_Changed(ByVal Title As String)

#End Region

#Region " Properties "

    ''' <summary>
    ''' These are protected so subclasses can invoke them, and each stays Nothing until the owner
    ''' assigns it through its property.
    ''' </summary>
    Protected Close_Click As CloseForm
    Protected NewEntity_Click As NewEntity
    Protected DeleteEntity_Click As DeleteEntity
    Protected SaveEntity_Click As SaveEntity

    Public WriteOnly Property NewClick() As NewEntity
        Set(ByVal value As NewEntity)
            NewEntity_Click = value
        End Set
    End Property

    Public WriteOnly Property DeleteClick() As DeleteEntity
        Set(ByVal value As DeleteEntity)
            DeleteEntity_Click = value
        End Set
    End Property

    Public WriteOnly Property SaveClick() As SaveEntity
        Set(ByVal value As SaveEntity)
            SaveEntity_Click = value
        End Set
    End Property

    Public WriteOnly Property CloseClick() As CloseForm
        Set(ByVal value As CloseForm)
            Close_Click = value
        End Set
    End Property

#End Region

#Region " Protected Functions "

    ''' <summary>
    ''' RunWorkerAsync throws if this worker is still busy, so a second load must wait until the
    ''' first completes.
    ''' </summary>
    Protected Sub StartLoadData()
        LoadWorker.RunWorkerAsync()
    End Sub

    Protected Sub StartSaveData()
        SaveWorker.RunWorkerAsync()
    End Sub

    ''' <summary>
    ''' This runs on the save worker's thread, not the UI thread, so overrides should not touch
    ''' controls here.
    ''' </summary>
    Protected Overridable Sub SaveData()

    End Sub

    ''' <summary>
    ''' This runs on the load worker's thread, so results should go to fields that SetFields applies
    ''' later.
    ''' </summary>
    Protected Overridable Sub LoadData()

    End Sub

    ''' <summary>
    ''' This is called only after LoadData finishes without an exception.
    ''' </summary>
    Protected Overridable Sub SetFields()

    End Sub

    Protected Overridable Sub SelectionPage(ByVal Title As String)

    End Sub

#End Region

#Region " Events "

    Private Sub itmClose_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
        Close_Click(Me)
    End Sub

    Private Sub RibbonControl_SelectedPageChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RibbonControl.SelectedPageChanged
        RaiseEvent SelectionPage_Changed(RibbonControl.SelectedPage.Text)
    End Sub

    Private Sub frmBaseDetails_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The form always opens on Home, whatever page was selected before, and the subclass is
        ' told directly.
        RibbonControl.SelectedPage = rpgHome
        SelectionPage("Home")
    End Sub

    Private WithEvents SaveWorker As New System.ComponentModel.BackgroundWorker
    Private WithEvents LoadWorker As New System.ComponentModel.BackgroundWorker

    Private Sub LoadWorker_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles LoadWorker.DoWork
        ' An exception thrown here is caught by the worker and shown when the load completes; SetFields then does not run.
        LoadData()
    End Sub

    Private Sub SaveWorker_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles SaveWorker.DoWork
        SaveData()
    End Sub

    Private Sub LoadWorker_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles LoadWorker.RunWorkerCompleted
        If e.Error IsNot Nothing Then
            DevExpress.XtraEditors.XtraMessageBox.Show(e.Error.Message)
            Return
        End If
        SetFields()
    End Sub

    ''' <summary>
    ''' Save errors are only shown, and nothing else follows a save.
    ''' </summary>
    Private Sub SaveWorker_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles SaveWorker.RunWorkerCompleted
        If e.Error IsNot Nothing Then
            DevExpress.XtraEditors.XtraMessageBox.Show(e.Error.Message)
        End If
    End Sub

#End Region

End Class
