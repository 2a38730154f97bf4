<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class uiCalls
    Inherits DevExpress.XtraEditors.XtraUserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(uiCalls))
        Me.GridControl1 = New DevExpress.XtraGrid.GridControl
        Me.CardView1 = New DevExpress.XtraGrid.Views.Card.CardView
        Me.colCallDate = New DevExpress.XtraGrid.Columns.GridColumn
        Me.RepositoryItemDateEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemDateEdit
        Me.colCall = New DevExpress.XtraGrid.Columns.GridColumn
        Me.RepositoryNoteText = New DevExpress.XtraEditors.Repository.RepositoryItemPopupContainerEdit
        Me.NoteTextPopUpContainer = New DevExpress.XtraEditors.PopupContainerControl
        Me.UiNotePad1 = New AlneLio.RealEstate.BelnoZo.uiNotePad
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CardView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemDateEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryNoteText, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NoteTextPopUpContainer, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.NoteTextPopUpContainer.SuspendLayout()
        Me.SuspendLayout()
        '
        'GridControl1
        '
        Me.GridControl1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        '
        '
        '
        Me.GridControl1.EmbeddedNavigator.Name = ""
        Me.GridControl1.Location = New System.Drawing.Point(49, 55)
        Me.GridControl1.MainView = Me.CardView1
        Me.GridControl1.Name = "GridControl1"
        Me.GridControl1.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryNoteText, Me.RepositoryItemDateEdit1})
        Me.GridControl1.Size = New System.Drawing.Size(673, 467)
        Me.GridControl1.TabIndex = 0
        Me.GridControl1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.CardView1})
        '
        'CardView1
        '
        Me.CardView1.CardCaptionFormat = "{1}"
        Me.CardView1.CardWidth = 300
        Me.CardView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colCallDate, Me.colCall})
        Me.CardView1.DetailHeight = 600
        Me.CardView1.FocusedCardTopFieldIndex = 0
        Me.CardView1.GridControl = Me.GridControl1
        Me.CardView1.Name = "CardView1"
        Me.CardView1.OptionsSelection.MultiSelect = True
        Me.CardView1.VertScrollVisibility = DevExpress.XtraGrid.Views.Base.ScrollVisibility.Auto
        '
        'colCallDate
        '
        Me.colCallDate.Caption = "Date"
        Me.colCallDate.ColumnEdit = Me.RepositoryItemDateEdit1
        Me.colCallDate.DisplayFormat.FormatString = "d"
        Me.colCallDate.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.colCallDate.FieldName = "Calldate"
        Me.colCallDate.GroupFormat.FormatString = "d"
        Me.colCallDate.GroupFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.colCallDate.Name = "colCallDate"
        Me.colCallDate.Visible = True
        Me.colCallDate.VisibleIndex = 0
        Me.colCallDate.Width = 91
        '
        'RepositoryItemDateEdit1
        '
        Me.RepositoryItemDateEdit1.AutoHeight = False
        Me.RepositoryItemDateEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemDateEdit1.Name = "RepositoryItemDateEdit1"
        '
        'colCall
        '
        Me.colCall.Caption = "Note"
        Me.colCall.ColumnEdit = Me.RepositoryNoteText
        Me.colCall.Name = "colCall"
        Me.colCall.Visible = True
        Me.colCall.VisibleIndex = 1
        Me.colCall.Width = 206
        '
        'RepositoryNoteText
        '
        Me.RepositoryNoteText.AutoHeight = False
        Me.RepositoryNoteText.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo, "Call Note", -1, True, True, False, DevExpress.Utils.HorzAlignment.Center, Nothing)})
        Me.RepositoryNoteText.CloseOnLostFocus = False
        Me.RepositoryNoteText.CloseOnOuterMouseClick = False
        Me.RepositoryNoteText.Name = "RepositoryNoteText"
        Me.RepositoryNoteText.PopupControl = Me.NoteTextPopUpContainer
        Me.RepositoryNoteText.ShowPopupCloseButton = False
        '
        'NoteTextPopUpContainer
        '
        Me.NoteTextPopUpContainer.Controls.Add(Me.UiNotePad1)
        Me.NoteTextPopUpContainer.Location = New System.Drawing.Point(60, 216)
        Me.NoteTextPopUpContainer.Name = "NoteTextPopUpContainer"
        Me.NoteTextPopUpContainer.Size = New System.Drawing.Size(564, 264)
        Me.NoteTextPopUpContainer.TabIndex = 1
        Me.NoteTextPopUpContainer.Text = "PopupContainerControl1"
        '
        'UiNotePad1
        '
        Me.UiNotePad1.AutoScroll = True
        Me.UiNotePad1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UiNotePad1.Location = New System.Drawing.Point(0, 0)
        Me.UiNotePad1.Name = "UiNotePad1"
        Me.UiNotePad1.NoteText = resources.GetString("UiNotePad1.NoteText")
        Me.UiNotePad1.Size = New System.Drawing.Size(564, 264)
        Me.UiNotePad1.TabIndex = 0
        '
        'uiCalls
        '
        Me.Controls.Add(Me.NoteTextPopUpContainer)
        Me.Controls.Add(Me.GridControl1)
        Me.Name = "uiCalls"
        Me.Size = New System.Drawing.Size(783, 583)
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CardView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemDateEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryNoteText, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NoteTextPopUpContainer, System.ComponentModel.ISupportInitialize).EndInit()
        Me.NoteTextPopUpContainer.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents CardView1 As DevExpress.XtraGrid.Views.Card.CardView
    Friend WithEvents colCall As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colCallDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryNoteText As DevExpress.XtraEditors.Repository.RepositoryItemPopupContainerEdit
    Friend WithEvents NoteTextPopUpContainer As DevExpress.XtraEditors.PopupContainerControl
    Friend WithEvents RepositoryItemDateEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemDateEdit
    Friend WithEvents UiNotePad1 As AlneLio.RealEstate.BelnoZo.uiNotePad
    Protected WithEvents GridControl1 As DevExpress.XtraGrid.GridControl

End Class
