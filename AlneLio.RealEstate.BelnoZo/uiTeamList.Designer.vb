<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class uiTeamList
    Inherits uiListBase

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
        Me.colName = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colFirstname = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colLastname = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colCompanyname = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colProfession = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colAddress = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colCity = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colState = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colZip = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colPhone = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colMobile = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colWorkphone = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colFax = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colEmail = New DevExpress.XtraGrid.Columns.GridColumn
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GridControl1.EmbeddedNavigator
        '
        Me.GridControl1.EmbeddedNavigator.Name = ""
        '
        'GridView1
        '
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colName, Me.colFirstname, Me.colLastname, Me.colCompanyname, Me.colProfession, Me.colAddress, Me.colCity, Me.colState, Me.colZip, Me.colPhone, Me.colMobile, Me.colWorkphone, Me.colFax, Me.colEmail})
        Me.GridView1.OptionsSelection.MultiSelect = True
        Me.GridView1.OptionsView.ColumnAutoWidth = False
        Me.GridView1.OptionsView.ShowAutoFilterRow = True
        '
        'colName
        '
        Me.colName.Caption = "Full Name"
        Me.colName.FieldName = "Name"
        Me.colName.Name = "colName"
        Me.colName.Visible = True
        Me.colName.VisibleIndex = 0
        Me.colName.Width = 180
        '
        'colFirstname
        '
        Me.colFirstname.Caption = "First Name"
        Me.colFirstname.FieldName = "Firstname"
        Me.colFirstname.Name = "colFirstname"
        Me.colFirstname.Visible = True
        Me.colFirstname.VisibleIndex = 1
        Me.colFirstname.Width = 120
        '
        'colLastname
        '
        Me.colLastname.Caption = "Last Name"
        Me.colLastname.FieldName = "Lastname"
        Me.colLastname.Name = "colLastname"
        Me.colLastname.Visible = True
        Me.colLastname.VisibleIndex = 2
        Me.colLastname.Width = 120
        '
        'colCompanyname
        '
        Me.colCompanyname.Caption = "Company"
        Me.colCompanyname.FieldName = "Companyname"
        Me.colCompanyname.Name = "colCompanyname"
        Me.colCompanyname.Visible = True
        Me.colCompanyname.VisibleIndex = 3
        Me.colCompanyname.Width = 180
        '
        'colProfession
        '
        Me.colProfession.Caption = "Profession"
        Me.colProfession.FieldName = "Profession"
        Me.colProfession.Name = "colProfession"
        Me.colProfession.Visible = True
        Me.colProfession.VisibleIndex = 4
        Me.colProfession.Width = 120
        '
        'colAddress
        '
        Me.colAddress.Caption = "Address"
        Me.colAddress.FieldName = "Address"
        Me.colAddress.Name = "colAddress"
        Me.colAddress.Visible = True
        Me.colAddress.VisibleIndex = 5
        Me.colAddress.Width = 180
        '
        'colCity
        '
        Me.colCity.Caption = "City"
        Me.colCity.FieldName = "City"
        Me.colCity.Name = "colCity"
        Me.colCity.Visible = True
        Me.colCity.VisibleIndex = 6
        Me.colCity.Width = 120
        '
        'colState
        '
        Me.colState.Caption = "State"
        Me.colState.FieldName = "State"
        Me.colState.Name = "colState"
        Me.colState.Visible = True
        Me.colState.VisibleIndex = 7
        Me.colState.Width = 120
        '
        'colZip
        '
        Me.colZip.Caption = "Zip"
        Me.colZip.FieldName = "Zip"
        Me.colZip.Name = "colZip"
        Me.colZip.Visible = True
        Me.colZip.VisibleIndex = 8
        Me.colZip.Width = 120
        '
        'colPhone
        '
        Me.colPhone.Caption = "Phone"
        Me.colPhone.FieldName = "Phone"
        Me.colPhone.Name = "colPhone"
        Me.colPhone.Visible = True
        Me.colPhone.VisibleIndex = 9
        Me.colPhone.Width = 120
        '
        'colMobile
        '
        Me.colMobile.Caption = "Mobile"
        Me.colMobile.FieldName = "Mobile"
        Me.colMobile.Name = "colMobile"
        Me.colMobile.Visible = True
        Me.colMobile.VisibleIndex = 10
        Me.colMobile.Width = 120
        '
        'colWorkphone
        '
        Me.colWorkphone.Caption = "Work Phone"
        Me.colWorkphone.FieldName = "Workphone"
        Me.colWorkphone.Name = "colWorkphone"
        Me.colWorkphone.Visible = True
        Me.colWorkphone.VisibleIndex = 11
        Me.colWorkphone.Width = 120
        '
        'colFax
        '
        Me.colFax.Caption = "Fax"
        Me.colFax.FieldName = "Fax"
        Me.colFax.Name = "colFax"
        Me.colFax.Visible = True
        Me.colFax.VisibleIndex = 12
        Me.colFax.Width = 120
        '
        'colEmail
        '
        Me.colEmail.Caption = "Email"
        Me.colEmail.FieldName = "Email"
        Me.colEmail.Name = "colEmail"
        Me.colEmail.Visible = True
        Me.colEmail.VisibleIndex = 13
        Me.colEmail.Width = 180
        '
        'uiTeamList
        '
        Me.Name = "uiTeamList"
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents colName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colFirstname As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colLastname As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colCompanyname As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colProfession As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colAddress As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colCity As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colState As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colZip As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPhone As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colMobile As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colWorkphone As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colFax As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colEmail As DevExpress.XtraGrid.Columns.GridColumn
End Class
