<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class uiNotes
    Inherits DevExpress.XtraEditors.XtraUserControl

    'XtraUserControl overrides dispose to clean up the component list.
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(uiNotes))
        Me.GridControl1 = New DevExpress.XtraGrid.GridControl()
        Me.CardView1 = New DevExpress.XtraGrid.Views.Card.CardView()
        Me.colNoteDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemDateEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemDateEdit()
        Me.colNotes = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryNoteText = New DevExpress.XtraEditors.Repository.RepositoryItemPopupContainerEdit()
        Me.NoteTextPopUpContainer = New DevExpress.XtraEditors.PopupContainerControl()
        Me.UiNotePad1 = New AlneLio.RealEstate.BelnoZo.uiNotePad()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CardView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemDateEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemDateEdit1.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.CardView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colNoteDate, Me.colNotes})
        Me.CardView1.DetailHeight = 600
        Me.CardView1.FocusedCardTopFieldIndex = 0
        Me.CardView1.GridControl = Me.GridControl1
        Me.CardView1.Name = "CardView1"
        Me.CardView1.OptionsSelection.MultiSelect = True
        Me.CardView1.VertScrollVisibility = DevExpress.XtraGrid.Views.Base.ScrollVisibility.Auto
        '
        'colNoteDate
        '
        Me.colNoteDate.Caption = "Date"
        Me.colNoteDate.ColumnEdit = Me.RepositoryItemDateEdit1
        Me.colNoteDate.DisplayFormat.FormatString = "d"
        Me.colNoteDate.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.colNoteDate.FieldName = "Notedate"
        Me.colNoteDate.GroupFormat.FormatString = "d"
        Me.colNoteDate.GroupFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.colNoteDate.Name = "colNoteDate"
        Me.colNoteDate.Visible = True
        Me.colNoteDate.VisibleIndex = 0
        Me.colNoteDate.Width = 91
        '
        'RepositoryItemDateEdit1
        '
        Me.RepositoryItemDateEdit1.AutoHeight = False
        Me.RepositoryItemDateEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemDateEdit1.Name = "RepositoryItemDateEdit1"
        Me.RepositoryItemDateEdit1.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        '
        'colNotes
        '
        Me.colNotes.Caption = "Note"
        Me.colNotes.ColumnEdit = Me.RepositoryNoteText
        Me.colNotes.FieldName = "Notes"
        Me.colNotes.Name = "colNotes"
        Me.colNotes.Visible = True
        Me.colNotes.VisibleIndex = 1
        Me.colNotes.Width = 206
        '
        'RepositoryNoteText
        '
        Me.RepositoryNoteText.AutoHeight = False
        Me.RepositoryNoteText.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryNoteText.Name = "RepositoryNoteText"
        Me.RepositoryNoteText.PopupControl = Me.NoteTextPopUpContainer
        '
        'NoteTextPopUpContainer
        '
        Me.NoteTextPopUpContainer.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Default
        Me.NoteTextPopUpContainer.CausesValidation = False
        Me.NoteTextPopUpContainer.Controls.Add(Me.UiNotePad1)
        Me.NoteTextPopUpContainer.Location = New System.Drawing.Point(60, 216)
        Me.NoteTextPopUpContainer.Name = "NoteTextPopUpContainer"
        Me.NoteTextPopUpContainer.Size = New System.Drawing.Size(564, 264)
        Me.NoteTextPopUpContainer.TabIndex = 1
        '
        'UiNotePad1
        '
        Me.UiNotePad1.AutoScroll = True
        Me.UiNotePad1.AutoValidate = System.Windows.Forms.AutoValidate.Disable
        Me.UiNotePad1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UiNotePad1.Location = New System.Drawing.Point(2, 2)
        Me.UiNotePad1.Name = "UiNotePad1"
        Me.UiNotePad1.NoteText = resources.GetString("UiNotePad1.NoteText")
        Me.UiNotePad1.Size = New System.Drawing.Size(560, 260)
        Me.UiNotePad1.TabIndex = 0
        '
        'uiNotes
        '
        Me.Controls.Add(Me.NoteTextPopUpContainer)
        Me.Controls.Add(Me.GridControl1)
        Me.Name = "uiNotes"
        Me.Size = New System.Drawing.Size(783, 583)
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CardView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemDateEdit1.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemDateEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryNoteText, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NoteTextPopUpContainer, System.ComponentModel.ISupportInitialize).EndInit()
        Me.NoteTextPopUpContainer.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents CardView1 As DevExpress.XtraGrid.Views.Card.CardView
    Friend WithEvents colNotes As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colNoteDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryNoteText As DevExpress.XtraEditors.Repository.RepositoryItemPopupContainerEdit
    Friend WithEvents NoteTextPopUpContainer As DevExpress.XtraEditors.PopupContainerControl
    Friend WithEvents RepositoryItemDateEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemDateEdit
    Friend WithEvents UiNotePad1 As AlneLio.RealEstate.BelnoZo.uiNotePad

End Class
