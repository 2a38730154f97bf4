<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class uiEmploymentList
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
        Me.colCompanyname = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colPosition = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colAddress = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colCity = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colState = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colZip = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colPhone = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colFax = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colStartdate = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colEnddate = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colYearsemployed = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colMonthlyincome = New DevExpress.XtraGrid.Columns.GridColumn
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
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colCompanyname, Me.colPosition, Me.colAddress, Me.colCity, Me.colState, Me.colZip, Me.colPhone, Me.colFax, Me.colStartdate, Me.colEnddate, Me.colYearsemployed, Me.colMonthlyincome})
        Me.GridView1.OptionsDetail.AllowZoomDetail = False
        Me.GridView1.OptionsSelection.MultiSelect = True
        Me.GridView1.OptionsView.ColumnAutoWidth = False
        Me.GridView1.OptionsView.ShowAutoFilterRow = True
        Me.GridView1.OptionsView.ShowDetailButtons = False
        '
        'colCompanyname
        '
        Me.colCompanyname.Caption = "Company"
        Me.colCompanyname.FieldName = "Companyname"
        Me.colCompanyname.Name = "colCompanyname"
        Me.colCompanyname.Visible = True
        Me.colCompanyname.VisibleIndex = 0
        Me.colCompanyname.Width = 120
        '
        'colPosition
        '
        Me.colPosition.Caption = "Position"
        Me.colPosition.FieldName = "Position"
        Me.colPosition.Name = "colPosition"
        Me.colPosition.Visible = True
        Me.colPosition.VisibleIndex = 1
        Me.colPosition.Width = 120
        '
        'colAddress
        '
        Me.colAddress.Caption = "Address"
        Me.colAddress.FieldName = "Address"
        Me.colAddress.Name = "colAddress"
        Me.colAddress.Visible = True
        Me.colAddress.VisibleIndex = 2
        Me.colAddress.Width = 120
        '
        'colCity
        '
        Me.colCity.Caption = "City"
        Me.colCity.FieldName = "City"
        Me.colCity.Name = "colCity"
        Me.colCity.Visible = True
        Me.colCity.VisibleIndex = 3
        Me.colCity.Width = 120
        '
        'colState
        '
        Me.colState.Caption = "State"
        Me.colState.FieldName = "State"
        Me.colState.Name = "colState"
        Me.colState.Visible = True
        Me.colState.VisibleIndex = 4
        Me.colState.Width = 120
        '
        'colZip
        '
        Me.colZip.Caption = "Zip"
        Me.colZip.FieldName = "Zip"
        Me.colZip.Name = "colZip"
        Me.colZip.Visible = True
        Me.colZip.VisibleIndex = 5
        Me.colZip.Width = 120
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
        'colFax
        '
        Me.colFax.Caption = "Fax"
        Me.colFax.FieldName = "Fax"
        Me.colFax.Name = "colFax"
        Me.colFax.Visible = True
        Me.colFax.VisibleIndex = 7
        Me.colFax.Width = 120
        '
        'colStartdate
        '
        Me.colStartdate.Caption = "Beginning Date"
        Me.colStartdate.FieldName = "Startdate"
        Me.colStartdate.Name = "colStartdate"
        Me.colStartdate.Visible = True
        Me.colStartdate.VisibleIndex = 8
        Me.colStartdate.Width = 120
        '
        'colEnddate
        '
        Me.colEnddate.Caption = "Ending Date"
        Me.colEnddate.FieldName = "Enddate"
        Me.colEnddate.Name = "colEnddate"
        Me.colEnddate.Visible = True
        Me.colEnddate.VisibleIndex = 9
        Me.colEnddate.Width = 120
        '
        'colYearsemployed
        '
        Me.colYearsemployed.Caption = "Years Employed"
        Me.colYearsemployed.FieldName = "Yearsemployed"
        Me.colYearsemployed.Name = "colYearsemployed"
        Me.colYearsemployed.Visible = True
        Me.colYearsemployed.VisibleIndex = 10
        Me.colYearsemployed.Width = 120
        '
        'colMonthlyincome
        '
        Me.colMonthlyincome.Caption = "Monthly Income"
        Me.colMonthlyincome.FieldName = "Monthlyincome"
        Me.colMonthlyincome.Name = "colMonthlyincome"
        Me.colMonthlyincome.Visible = True
        Me.colMonthlyincome.VisibleIndex = 11
        Me.colMonthlyincome.Width = 120
        '
        'uiEmploymentList
        '
        Me.Name = "uiEmploymentList"
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents colCompanyname As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPosition As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colAddress As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colCity As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colState As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colZip As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPhone As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colFax As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colStartdate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colEnddate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colYearsemployed As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colMonthlyincome As DevExpress.XtraGrid.Columns.GridColumn
End Class
