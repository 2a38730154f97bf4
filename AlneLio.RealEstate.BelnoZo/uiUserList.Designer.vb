<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class uiUserList
    Inherits uiListBase

    'Form overrides dispose to clean up the component list.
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
        Me.colUserid = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colPassword = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colName = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colFirstname = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colLastname = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colEmail = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colPhone = New DevExpress.XtraGrid.Columns.GridColumn
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GridControl1
        '
        Me.GridControl1.EmbeddedNavigator.Name = ""
        '
        'GridView1
        '
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colUserid, Me.colPassword, Me.colName, Me.colFirstname, Me.colLastname, Me.colEmail, Me.colPhone})
        Me.GridView1.OptionsDetail.AllowZoomDetail = False
        Me.GridView1.OptionsSelection.MultiSelect = True
        Me.GridView1.OptionsView.ColumnAutoWidth = False
        Me.GridView1.OptionsView.ShowAutoFilterRow = True
        Me.GridView1.OptionsView.ShowDetailButtons = False
        '
        'colUserid
        '
        Me.colUserid.Caption = "User ID"
        Me.colUserid.FieldName = "Userid"
        Me.colUserid.Name = "colUserid"
        Me.colUserid.Visible = True
        Me.colUserid.VisibleIndex = 0
        Me.colUserid.Width = 120
        '
        'colPassword
        '
        Me.colPassword.Caption = "Password"
        Me.colPassword.FieldName = "Password"
        Me.colPassword.Name = "colPassword"
        Me.colPassword.Visible = True
        Me.colPassword.VisibleIndex = 1
        Me.colPassword.Width = 120
        '
        'colName
        '
        Me.colName.Caption = "Full Name"
        Me.colName.FieldName = "Name"
        Me.colName.Name = "colName"
        Me.colName.Visible = True
        Me.colName.VisibleIndex = 2
        Me.colName.Width = 120
        '
        'colFirstname
        '
        Me.colFirstname.Caption = "First Name"
        Me.colFirstname.FieldName = "Firstname"
        Me.colFirstname.Name = "colFirstname"
        Me.colFirstname.Visible = True
        Me.colFirstname.VisibleIndex = 3
        Me.colFirstname.Width = 120
        '
        'colLastname
        '
        Me.colLastname.Caption = "Last Name"
        Me.colLastname.FieldName = "Lastname"
        Me.colLastname.Name = "colLastname"
        Me.colLastname.Visible = True
        Me.colLastname.VisibleIndex = 4
        Me.colLastname.Width = 120
        '
        'colEmail
        '
        Me.colEmail.Caption = "Email"
        Me.colEmail.FieldName = "Email"
        Me.colEmail.Name = "colEmail"
        Me.colEmail.Visible = True
        Me.colEmail.VisibleIndex = 5
        Me.colEmail.Width = 120
        '
        'colPhone
        '
        Me.colPhone.Caption = "Phone"
        Me.colPhone.FieldName = "Phone"
        Me.colPhone.Name = "colPhone"
        Me.colPhone.Visible = True
        Me.colPhone.VisibleIndex = 6
        Me.colPhone.Width = 120
        '
        'uiUserList
        '
        Me.Name = "uiUserList"
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents colUserid As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPassword As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colFirstname As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colLastname As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colEmail As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPhone As DevExpress.XtraGrid.Columns.GridColumn
End Class
