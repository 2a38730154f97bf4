<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class uiBids
	Inherits DevExpress.XtraEditors.XtraUserControl

	'UserControl overrides dispose to clean up the component list.
	<System.Diagnostics.DebuggerNonUserCode()> _
	Protected Overrides Sub Dispose(ByVal disposing As Boolean)
		If disposing AndAlso components IsNot Nothing Then
			components.Dispose()
		End If
		MyBase.Dispose(disposing)
	End Sub
	Friend WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
	Friend WithEvents CardView1 As DevExpress.XtraGrid.Views.Card.CardView
	Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog

	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer

	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.  
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> _
	Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(uiBids))
        Me.GridControl1 = New DevExpress.XtraGrid.GridControl
        Me.CardView1 = New DevExpress.XtraGrid.Views.Card.CardView
        Me.colRepairName = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colAmount = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colSubmissiondate = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colCompletiondate = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colStartdate = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colNote = New DevExpress.XtraGrid.Columns.GridColumn
        Me.RepositoryItemPopupContainerEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemPopupContainerEdit
        Me.PopupContainerControl1 = New DevExpress.XtraEditors.PopupContainerControl
        Me.UiNotePad1 = New AlneLio.RealEstate.BelnoZo.uiNotePad
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CardView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemPopupContainerEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PopupContainerControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PopupContainerControl1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GridControl1
        '
        Me.GridControl1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        '
        'GridControl1.EmbeddedNavigator
        '
        Me.GridControl1.EmbeddedNavigator.Name = ""
        Me.GridControl1.Location = New System.Drawing.Point(48, 46)
        Me.GridControl1.MainView = Me.CardView1
        Me.GridControl1.Name = "GridControl1"
        Me.GridControl1.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemPopupContainerEdit1})
        Me.GridControl1.Size = New System.Drawing.Size(614, 414)
        Me.GridControl1.TabIndex = 0
        Me.GridControl1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.CardView1})
        '
        'CardView1
        '
        Me.CardView1.CardCaptionFormat = "{1}"
        Me.CardView1.CardWidth = 350
        Me.CardView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colRepairName, Me.colAmount, Me.colSubmissiondate, Me.colCompletiondate, Me.colStartdate, Me.colNote})
        Me.CardView1.FocusedCardTopFieldIndex = 0
        Me.CardView1.GridControl = Me.GridControl1
        Me.CardView1.Name = "CardView1"
        Me.CardView1.VertScrollVisibility = DevExpress.XtraGrid.Views.Base.ScrollVisibility.Auto
        '
        'colRepairName
        '
        Me.colRepairName.Caption = "Repair"
        Me.colRepairName.FieldName = "Repairname"
        Me.colRepairName.Name = "colRepairName"
        Me.colRepairName.OptionsColumn.AllowEdit = False
        Me.colRepairName.Visible = True
        Me.colRepairName.VisibleIndex = 0
        '
        'colAmount
        '
        Me.colAmount.AppearanceCell.Options.UseTextOptions = True
        Me.colAmount.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.colAmount.AppearanceHeader.Options.UseTextOptions = True
        Me.colAmount.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.colAmount.Caption = "Amount"
        Me.colAmount.DisplayFormat.FormatString = "c2"
        Me.colAmount.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colAmount.FieldName = "Bidamount"
        Me.colAmount.GroupFormat.FormatString = "c2"
        Me.colAmount.GroupFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colAmount.Name = "colAmount"
        Me.colAmount.Visible = True
        Me.colAmount.VisibleIndex = 1
        '
        'colSubmissiondate
        '
        Me.colSubmissiondate.Caption = "Date Submitted"
        Me.colSubmissiondate.DisplayFormat.FormatString = "d"
        Me.colSubmissiondate.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.colSubmissiondate.FieldName = "Submissiondate"
        Me.colSubmissiondate.GroupFormat.FormatString = "d"
        Me.colSubmissiondate.GroupFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.colSubmissiondate.Name = "colSubmissiondate"
        Me.colSubmissiondate.Visible = True
        Me.colSubmissiondate.VisibleIndex = 2
        '
        'colCompletiondate
        '
        Me.colCompletiondate.Caption = "Completion Date"
        Me.colCompletiondate.DisplayFormat.FormatString = "d"
        Me.colCompletiondate.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.colCompletiondate.FieldName = "Enddate"
        Me.colCompletiondate.GroupFormat.FormatString = "d"
        Me.colCompletiondate.GroupFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.colCompletiondate.Name = "colCompletiondate"
        Me.colCompletiondate.Visible = True
        Me.colCompletiondate.VisibleIndex = 3
        '
        'colStartdate
        '
        Me.colStartdate.Caption = "Start Date"
        Me.colStartdate.DisplayFormat.FormatString = "d"
        Me.colStartdate.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.colStartdate.FieldName = "Startdate"
        Me.colStartdate.GroupFormat.FormatString = "d"
        Me.colStartdate.GroupFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.colStartdate.Name = "colStartdate"
        Me.colStartdate.Visible = True
        Me.colStartdate.VisibleIndex = 4
        '
        'colNote
        '
        Me.colNote.Caption = "Note"
        Me.colNote.ColumnEdit = Me.RepositoryItemPopupContainerEdit1
        Me.colNote.Name = "colNote"
        Me.colNote.Visible = True
        Me.colNote.VisibleIndex = 5
        '
        'RepositoryItemPopupContainerEdit1
        '
        Me.RepositoryItemPopupContainerEdit1.AutoHeight = False
        Me.RepositoryItemPopupContainerEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.RepositoryItemPopupContainerEdit1.CloseOnLostFocus = False
        Me.RepositoryItemPopupContainerEdit1.CloseOnOuterMouseClick = False
        Me.RepositoryItemPopupContainerEdit1.Name = "RepositoryItemPopupContainerEdit1"
        Me.RepositoryItemPopupContainerEdit1.PopupControl = Me.PopupContainerControl1
        Me.RepositoryItemPopupContainerEdit1.ShowPopupCloseButton = False
        '
        'PopupContainerControl1
        '
        Me.PopupContainerControl1.Controls.Add(Me.UiNotePad1)
        Me.PopupContainerControl1.Location = New System.Drawing.Point(48, 276)
        Me.PopupContainerControl1.Name = "PopupContainerControl1"
        Me.PopupContainerControl1.Size = New System.Drawing.Size(530, 211)
        Me.PopupContainerControl1.TabIndex = 1
        Me.PopupContainerControl1.Text = "PopupContainerControl1"
        '
        'UiNotePad1
        '
        Me.UiNotePad1.AutoScroll = True
        Me.UiNotePad1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UiNotePad1.Location = New System.Drawing.Point(0, 0)
        Me.UiNotePad1.Name = "UiNotePad1"
        Me.UiNotePad1.NoteText = resources.GetString("UiNotePad1.NoteText")
        Me.UiNotePad1.Size = New System.Drawing.Size(530, 211)
        Me.UiNotePad1.TabIndex = 0
        '
        'uiBids
        '
        Me.Controls.Add(Me.PopupContainerControl1)
        Me.Controls.Add(Me.GridControl1)
        Me.Name = "uiBids"
        Me.Size = New System.Drawing.Size(722, 513)
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CardView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemPopupContainerEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PopupContainerControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PopupContainerControl1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents RepositoryItemPopupContainerEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemPopupContainerEdit
    Friend WithEvents PopupContainerControl1 As DevExpress.XtraEditors.PopupContainerControl
    Friend WithEvents UiNotePad1 As AlneLio.RealEstate.BelnoZo.uiNotePad
    Friend WithEvents colAmount As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSubmissiondate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colCompletiondate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colStartdate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colNote As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colRepairName As DevExpress.XtraGrid.Columns.GridColumn

End Class
