<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class uiResidenceList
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(uiResidenceList))
        Me.colAddress = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colCity = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colState = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colZip = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colCounty = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colLandlordname = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colLandlordphone = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colLandlordfax = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colYearslived = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colRental = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colMonthlypayment = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colLandlordcontact = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colBeginningdate = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colEndingdate = New DevExpress.XtraGrid.Columns.GridColumn
        Me.RepositoryItemCheckEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
        Me.RepositoryItemSpinEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemSpinEdit
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemSpinEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GridControl1
        '
        '
        'GridControl1.EmbeddedNavigator
        '
        Me.GridControl1.EmbeddedNavigator.Name = ""
        Me.GridControl1.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemCheckEdit1, Me.RepositoryItemSpinEdit1})
        '
        'GridView1
        '
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colAddress, Me.colCity, Me.colState, Me.colZip, Me.colCounty, Me.colLandlordname, Me.colLandlordcontact, Me.colLandlordphone, Me.colLandlordfax, Me.colYearslived, Me.colRental, Me.colMonthlypayment, Me.colBeginningdate, Me.colEndingdate})
        Me.GridView1.OptionsDetail.AllowZoomDetail = False
        Me.GridView1.OptionsSelection.MultiSelect = True
        Me.GridView1.OptionsView.ColumnAutoWidth = False
        Me.GridView1.OptionsView.ShowAutoFilterRow = True
        Me.GridView1.OptionsView.ShowChildrenInGroupPanel = True
        Me.GridView1.OptionsView.ShowDetailButtons = False
        '
        'colAddress
        '
        Me.colAddress.Caption = "Address"
        Me.colAddress.FieldName = "Address"
        Me.colAddress.Name = "colAddress"
        Me.colAddress.Visible = True
        Me.colAddress.VisibleIndex = 0
        Me.colAddress.Width = 175
        '
        'colCity
        '
        Me.colCity.Caption = "City"
        Me.colCity.FieldName = "City"
        Me.colCity.Name = "colCity"
        Me.colCity.Visible = True
        Me.colCity.VisibleIndex = 1
        Me.colCity.Width = 177
        '
        'colState
        '
        Me.colState.Caption = "State"
        Me.colState.FieldName = "State"
        Me.colState.Name = "colState"
        Me.colState.Visible = True
        Me.colState.VisibleIndex = 2
        Me.colState.Width = 92
        '
        'colZip
        '
        Me.colZip.Caption = "Zip"
        Me.colZip.FieldName = "Zip"
        Me.colZip.Name = "colZip"
        Me.colZip.Visible = True
        Me.colZip.VisibleIndex = 3
        Me.colZip.Width = 116
        '
        'colCounty
        '
        Me.colCounty.Caption = "County"
        Me.colCounty.FieldName = "County"
        Me.colCounty.Name = "colCounty"
        Me.colCounty.Visible = True
        Me.colCounty.VisibleIndex = 4
        Me.colCounty.Width = 193
        '
        'colLandlordname
        '
        Me.colLandlordname.Caption = "Landlord Name"
        Me.colLandlordname.FieldName = "Landlordname"
        Me.colLandlordname.Name = "colLandlordname"
        Me.colLandlordname.Visible = True
        Me.colLandlordname.VisibleIndex = 7
        Me.colLandlordname.Width = 182
        '
        'colLandlordphone
        '
        Me.colLandlordphone.Caption = "Landlord Phone"
        Me.colLandlordphone.FieldName = "Landlordphone"
        Me.colLandlordphone.Name = "colLandlordphone"
        Me.colLandlordphone.Visible = True
        Me.colLandlordphone.VisibleIndex = 8
        Me.colLandlordphone.Width = 166
        '
        'colLandlordfax
        '
        Me.colLandlordfax.Caption = "Landlord Fax"
        Me.colLandlordfax.FieldName = "Landlordfax"
        Me.colLandlordfax.Name = "colLandlordfax"
        Me.colLandlordfax.Visible = True
        Me.colLandlordfax.VisibleIndex = 9
        Me.colLandlordfax.Width = 174
        '
        'colYearslived
        '
        Me.colYearslived.Caption = "Years At Address"
        Me.colYearslived.ColumnEdit = Me.RepositoryItemSpinEdit1
        Me.colYearslived.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colYearslived.FieldName = "Yearslived"
        Me.colYearslived.GroupFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colYearslived.Name = "colYearslived"
        Me.colYearslived.Visible = True
        Me.colYearslived.VisibleIndex = 10
        Me.colYearslived.Width = 117
        '
        'colRental
        '
        Me.colRental.Caption = "Rental"
        Me.colRental.ColumnEdit = Me.RepositoryItemCheckEdit1
        Me.colRental.FieldName = "Rental"
        Me.colRental.Name = "colRental"
        Me.colRental.Visible = True
        Me.colRental.VisibleIndex = 5
        '
        'colMonthlypayment
        '
        Me.colMonthlypayment.Caption = "Monthly Payment"
        Me.colMonthlypayment.FieldName = "Monthlypayment"
        Me.colMonthlypayment.Name = "colMonthlypayment"
        Me.colMonthlypayment.Visible = True
        Me.colMonthlypayment.VisibleIndex = 11
        Me.colMonthlypayment.Width = 153
        '
        'colLandlordcontact
        '
        Me.colLandlordcontact.Caption = "Landlord Contact"
        Me.colLandlordcontact.FieldName = "Landlordcontact"
        Me.colLandlordcontact.Name = "colLandlordcontact"
        Me.colLandlordcontact.Visible = True
        Me.colLandlordcontact.VisibleIndex = 6
        Me.colLandlordcontact.Width = 157
        '
        'colBeginningdate
        '
        Me.colBeginningdate.Caption = "Beginning Date"
        Me.colBeginningdate.FieldName = "Beginningdate"
        Me.colBeginningdate.Name = "colBeginningdate"
        Me.colBeginningdate.Visible = True
        Me.colBeginningdate.VisibleIndex = 12
        Me.colBeginningdate.Width = 145
        '
        'colEndingdate
        '
        Me.colEndingdate.Caption = "Ending Date"
        Me.colEndingdate.FieldName = "Endingdate"
        Me.colEndingdate.Name = "colEndingdate"
        Me.colEndingdate.Visible = True
        Me.colEndingdate.VisibleIndex = 13
        Me.colEndingdate.Width = 127
        '
        'RepositoryItemCheckEdit1
        '
        Me.RepositoryItemCheckEdit1.AutoHeight = False
        Me.RepositoryItemCheckEdit1.Name = "RepositoryItemCheckEdit1"
        '
        'RepositoryItemSpinEdit1
        '
        Me.RepositoryItemSpinEdit1.AutoHeight = False
        Me.RepositoryItemSpinEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.RepositoryItemSpinEdit1.Name = "RepositoryItemSpinEdit1"
        '
        'uiResidenceList
        '
        Me.Name = "uiResidenceList"
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemSpinEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents RepositoryItemCheckEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents RepositoryItemSpinEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemSpinEdit
    Friend WithEvents colAddress As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colCity As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colState As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colZip As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colCounty As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colLandlordname As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colLandlordcontact As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colLandlordphone As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colLandlordfax As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colYearslived As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colRental As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colMonthlypayment As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colBeginningdate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colEndingdate As DevExpress.XtraGrid.Columns.GridColumn
End Class
