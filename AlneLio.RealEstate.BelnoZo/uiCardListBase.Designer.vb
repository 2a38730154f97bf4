<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class uiCardListBase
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
        Me.GridControl1 = New DevExpress.XtraGrid.GridControl
        Me.CardView1 = New DevExpress.XtraGrid.Views.Card.CardView
        Me.EntityCollection1 = New AlneLio.RealEstate.Data.HelperClasses.EntityCollection
        Me.colLoanpacket = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colDocumentname = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colNote = New DevExpress.XtraGrid.Columns.GridColumn
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CardView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GridControl1
        '
        Me.GridControl1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GridControl1.DataSource = Me.EntityCollection1
        Me.GridControl1.EmbeddedNavigator.Name = ""
        Me.GridControl1.Location = New System.Drawing.Point(37, 47)
        Me.GridControl1.MainView = Me.CardView1
        Me.GridControl1.Name = "GridControl1"
        Me.GridControl1.Size = New System.Drawing.Size(540, 372)
        Me.GridControl1.TabIndex = 1
        Me.GridControl1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.CardView1})
        '
        'CardView1
        '
        Me.CardView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colLoanpacket, Me.colDocumentname, Me.colNote})
        Me.CardView1.FocusedCardTopFieldIndex = 0
        Me.CardView1.GridControl = Me.GridControl1
        Me.CardView1.Name = "CardView1"
        Me.CardView1.OptionsSelection.MultiSelect = True
        Me.CardView1.VertScrollVisibility = DevExpress.XtraGrid.Views.Base.ScrollVisibility.Auto
        '
        'EntityCollection1
        '
        Me.EntityCollection1.ActiveContext = Nothing
        Me.EntityCollection1.AllowEdit = True
        Me.EntityCollection1.AllowNew = True
        Me.EntityCollection1.AllowRemove = True
        Me.EntityCollection1.Capacity = 32
        Me.EntityCollection1.ConcurrencyPredicateFactoryToUse = Nothing
        Me.EntityCollection1.DoNotPerformAddIfPresent = False
        Me.EntityCollection1.EntityFactoryToUse = New AlneLio.RealEstate.Data.FactoryClasses.LoandocumentEntityFactory
        Me.EntityCollection1.IsReadOnly = False
        '
        'colLoanpacket
        '
        Me.colLoanpacket.Caption = "Loanpacket"
        Me.colLoanpacket.FieldName = "Loanpacket"
        Me.colLoanpacket.Name = "colLoanpacket"
        Me.colLoanpacket.Visible = True
        Me.colLoanpacket.VisibleIndex = 0
        '
        'colDocumentname
        '
        Me.colDocumentname.Caption = "Documentname"
        Me.colDocumentname.FieldName = "Documentname"
        Me.colDocumentname.Name = "colDocumentname"
        Me.colDocumentname.Visible = True
        Me.colDocumentname.VisibleIndex = 1
        '
        'colNote
        '
        Me.colNote.Caption = "Note"
        Me.colNote.FieldName = "Note"
        Me.colNote.Name = "colNote"
        Me.colNote.Visible = True
        Me.colNote.VisibleIndex = 2
        '
        'uiCardListBase
        '
        Me.Controls.Add(Me.GridControl1)
        Me.Name = "uiCardListBase"
        Me.Size = New System.Drawing.Size(619, 467)
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CardView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Protected WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
    Protected WithEvents CardView1 As DevExpress.XtraGrid.Views.Card.CardView
    Friend WithEvents EntityCollection1 As AlneLio.RealEstate.Data.HelperClasses.EntityCollection
    Friend WithEvents colLoanpacket As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colDocumentname As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colNote As DevExpress.XtraGrid.Columns.GridColumn

End Class
