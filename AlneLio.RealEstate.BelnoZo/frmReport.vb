Partial Public Class frmReport
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

    Friend WithEvents RecentlyUsedItemsComboBox1 As DevExpress.XtraReports.UserDesigner.RecentlyUsedItemsComboBox
    Friend WithEvents DesignRepositoryItemComboBox1 As DevExpress.XtraReports.UserDesigner.DesignRepositoryItemComboBox
    Friend WithEvents XrDesignDockManager1 As DevExpress.XtraReports.UserDesigner.XRDesignDockManager
    Friend WithEvents ToolBoxDockPanel1 As DevExpress.XtraReports.UserDesigner.ToolBoxDockPanel
    Friend WithEvents ToolBoxDockPanel1_Container As DevExpress.XtraReports.UserDesigner.DesignControlContainer
    Friend WithEvents panelContainer1 As DevExpress.XtraBars.Docking.DockPanel
    Friend WithEvents panelContainer2 As DevExpress.XtraBars.Docking.DockPanel
    Friend WithEvents ReportExplorerDockPanel1 As DevExpress.XtraReports.UserDesigner.ReportExplorerDockPanel
    Friend WithEvents ReportExplorerDockPanel1_Container As DevExpress.XtraReports.UserDesigner.DesignControlContainer
    Friend WithEvents FieldListDockPanel1 As DevExpress.XtraReports.UserDesigner.FieldListDockPanel
    Friend WithEvents FieldListDockPanel1_Container As DevExpress.XtraReports.UserDesigner.DesignControlContainer
    Friend WithEvents PropertyGridDockPanel1 As DevExpress.XtraReports.UserDesigner.PropertyGridDockPanel
    Friend WithEvents PropertyGridDockPanel1_Container As DevExpress.XtraReports.UserDesigner.DesignControlContainer
    Friend WithEvents itmReportDetails As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmNew As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmSave As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmDelete As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmClose As DevExpress.XtraBars.BarButtonItem

    ''' <summary>
    ''' The delete and save hooks receive the report entity, while the new and close hooks receive
    ''' this form.
    ''' </summary>
    Public Delegate Sub DeleteEntity(ByVal Entity As SD.LLBLGen.Pro.ORMSupportClasses.IEntity2)
    Public Delegate Sub SaveEntity(ByVal Entity As SD.LLBLGen.Pro.ORMSupportClasses.IEntity2)
    Public Delegate Sub NewEntity(ByVal Sender As Object)
    Public Delegate Sub CloseForm(ByVal sender As Object)

    ''' <summary>
    ''' This is the report being designed, and its trimmed Reportid names the layout file under
    ''' Database.DirectoryPath.
    ''' </summary>
    Private ReportItem As Data.EntityClasses.ReportEntity
    Protected Close_Click As CloseForm
    Protected NewEntity_Click As NewEntity
    Protected DeleteEntity_Click As DeleteEntity
    Protected SaveEntity_Click As SaveEntity

    ''' <summary>
    ''' Once a close delegate is set, the form no longer closes itself and leaves that to the
    ''' delegate.
    ''' </summary>
    Protected Overridable Sub FormClose()
        If Close_Click Is Nothing Then
            Me.Close()
        Else
            Close_Click.Invoke(Me)
        End If
    End Sub


    Public Sub New(ByVal item As Data.EntityClasses.ReportEntity)
        InitializeComponent()
        ReportItem = item
        Try
            If Not ReportItem.IsNew Then
                ' For example, Reportid " 42 " opens DirectoryPath & "42.repx", the same name that
                ' SaveReportLayout and the delete use.
                Me.XrDesignPanel1.OpenReport(Database.DirectoryPath & Trim(Me.ReportItem.Reportid) & ".repx")
            Else
                ' A new entity has no file yet, so designing starts from rptBase.
                Me.XrDesignPanel1.OpenReport(New rptBase)
            End If

            Me.XrDesignPanel1.AddCommandHandler(New SaveCommandHandler(Me.XrDesignPanel1))


            Dim host As System.ComponentModel.Design.IDesignerHost = TryCast(Me.XrDesignPanel1.GetService(GetType(System.ComponentModel.Design.IDesignerHost)), System.ComponentModel.Design.IDesignerHost)
            ' The object returned by ReportFactory.SetReportData is added to the designer host's
            ' container, so the designer can see it alongside the report.
            DevExpress.XtraReports.Design.ReportDesigner.AddToContainer(host, ReportFactory.SetReportData(ReportItem, XrDesignPanel1.Report))

        Catch ex As Exception
            DevExpress.XtraEditors.XtraMessageBox.Show(ex.ToString, "Error Loading Report")
            ' The form isn't shown while the constructor runs, so closing is deferred to Shown.
            ' The error box appears first, then the form closes as soon as it is displayed.
            AddHandler Me.Shown, Sub(s As Object, a As EventArgs) Me.Close()
        End Try
    End Sub

    Public WriteOnly Property CloseClick() As frmReport.CloseForm
        Set(value As frmReport.CloseForm)
            Close_Click = value
        End Set
    End Property

    Public WriteOnly Property NewClick() As frmReport.NewEntity
        Set(value As frmReport.NewEntity)
            NewEntity_Click = value
        End Set
    End Property

    Public WriteOnly Property DeleteClick() As frmReport.DeleteEntity
        Set(value As frmReport.DeleteEntity)
            DeleteEntity_Click = value
        End Set
    End Property

    Public WriteOnly Property SaveClick() As frmReport.SaveEntity
        Set(value As frmReport.SaveEntity)
            SaveEntity_Click = value
        End Set
    End Property


    ''' <summary>
    ''' Writes to the path the constructor reads, then marks the designer saved so it no longer
    ''' counts the layout as modified.
    ''' </summary>
    Private Sub SaveReportLayout()
        XrDesignPanel1.Report.SaveLayout(Database.DirectoryPath & Trim(ReportItem.Reportid) & ".repx")
        XrDesignPanel1.ReportState = DevExpress.XtraReports.UserDesigner.ReportState.Saved
    End Sub

    Private Sub itmClose_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmClose.ItemClick
        FormClose()
    End Sub
    ''' <summary>
    ''' The dialog edits ReportItem directly. Afterwards the title follows its name, falling back to
    ''' "Report" when the name is empty.
    ''' </summary>
    Private Sub ReportInfo()
        Dim dlgRepInfo As New dlgReportName(ReportItem)
        dlgRepInfo.ShowDialog()
        If ReportItem.Name = "" Then
            Me.Text = "Report"
        Else
            Me.Text = ReportItem.Name
        End If
        dlgRepInfo.Dispose()
    End Sub
    ''' <summary>
    ''' After confirmation the order is: delete delegate, layout file, entity, then close. An
    ''' exception stops the remaining steps and leaves the form open, so a failure after the file is
    ''' gone leaves the entity without its layout.
    ''' </summary>
    Private Sub itmDelete_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmDelete.ItemClick
        If DevExpress.XtraEditors.XtraMessageBox.Show(Me, "Are you sure you want to delete the Current Report?", "Delete Confirm", MessageBoxButtons.YesNo) = Windows.Forms.DialogResult.Yes Then
            Try
                If DeleteEntity_Click IsNot Nothing Then
                    DeleteEntity_Click.Invoke(ReportItem)

                End If
                InterfaceLayout.DeleteLayout(Trim(ReportItem.Reportid) & ".repx", Database.DirectoryPath)
                Database.DeleteEntity(ReportItem)
                Me.Close()
            Catch ex As Exception
                DevExpress.XtraEditors.XtraMessageBox.Show(ex.ToString, "Deletion Error.")
            End Try
        End If
    End Sub
    ''' <summary>
    ''' Without a delegate, a new independent designer opens for an entity that ReportFactory builds
    ''' from this one, and this form stays open.
    ''' </summary>
    Private Sub itmNew_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmNew.ItemClick
        If NewEntity_Click IsNot Nothing Then
            NewEntity_Click.Invoke(Me)
        Else
            Dim newFrm As New frmReport(ReportFactory.GetNewReportEntity(ReportItem))
            newFrm.Show()
            newFrm = Nothing
        End If

    End Sub

    Private Sub itmReportDetails_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmReportDetails.ItemClick
        ReportInfo()
    End Sub

    Private Sub itmSave_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmSave.ItemClick
        Save()
    End Sub
    ''' <summary>
    ''' An empty name opens the details dialog once, but saving continues even if the name is still
    ''' empty. The stamps and the layout file come first, so if the delegate or Database.SaveEntity
    ''' throws, the file is already written while the entity is not saved.
    ''' </summary>
    Private Sub Save()
        If ReportItem.Name = "" Then ReportInfo()

        Try
            ReportItem.Updatetimestamp = Date.Now
            ReportItem.Updateuser = CurrentUser.GetCurrentUser.UserID
            SaveReportLayout()
            If SaveEntity_Click IsNot Nothing Then
                SaveEntity_Click.Invoke(ReportItem)

            End If
            Database.SaveEntity(ReportItem)

        Catch ex As Exception
            DevExpress.XtraEditors.XtraMessageBox.Show(ex.ToString, "Report Was Not Saved")
        End Try
    End Sub

    ''' <summary>
    ''' Marks the designer saved on every close, so it never asks about unsaved changes and any
    ''' unsaved edits are dropped.
    ''' </summary>
    Private Sub frmReport_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        Me.XrDesignPanel1.ReportState = DevExpress.XtraReports.UserDesigner.ReportState.Saved
    End Sub
End Class

Public Class SaveCommandHandler
    Implements DevExpress.XtraReports.UserDesigner.ICommandHandler

    Private panel As DevExpress.XtraReports.UserDesigner.XRDesignPanel

    Public Sub New(ByVal panel As DevExpress.XtraReports.UserDesigner.XRDesignPanel)
        Me.panel = panel
    End Sub
    ''' <summary>
    ''' Acts only on commands CanHandleCommand accepts. It marks the panel saved and sets handled so
    ''' the designer skips its own action, and other commands return with handled untouched.
    ''' </summary>
    Public Overridable Sub HandleCommand(ByVal command As DevExpress.XtraReports.UserDesigner.ReportCommand, ByVal args() As Object, ByRef handled As Boolean) Implements DevExpress.XtraReports.UserDesigner.ICommandHandler.HandleCommand
        If Not Me.CanHandleCommand(command) Then
            Return
        End If
        Me.panel.ReportState = DevExpress.XtraReports.UserDesigner.ReportState.Saved
        handled = True
    End Sub
    Public Overridable Function CanHandleCommand(ByVal command As DevExpress.XtraReports.UserDesigner.ReportCommand) As Boolean Implements DevExpress.XtraReports.UserDesigner.ICommandHandler.CanHandleCommand
        ' Any of SaveFile, SaveFileAs or Closing qualifies, so the designer's own saving never
        ' runs and saving goes through the ribbon's Save.
        Return command = DevExpress.XtraReports.UserDesigner.ReportCommand.SaveFile Or command = DevExpress.XtraReports.UserDesigner.ReportCommand.SaveFileAs Or command = DevExpress.XtraReports.UserDesigner.ReportCommand.Closing
    End Function

End Class
