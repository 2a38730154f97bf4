<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class uiTeamDetail
    Inherits uiDetailBase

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
        Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl()
        Me.txtCompany = New DevExpress.XtraEditors.TextEdit()
        Me.txtFullName = New DevExpress.XtraEditors.TextEdit()
        Me.txtFirstName = New DevExpress.XtraEditors.TextEdit()
        Me.txtLastName = New DevExpress.XtraEditors.TextEdit()
        Me.txtAddress = New DevExpress.XtraEditors.TextEdit()
        Me.txtCity = New AlneLio.RealEstate.BelnoZo.uiCityTextButton()
        Me.txtState = New DevExpress.XtraEditors.TextEdit()
        Me.txtZip = New DevExpress.XtraEditors.TextEdit()
        Me.txtPhone = New DevExpress.XtraEditors.TextEdit()
        Me.txtMobile = New DevExpress.XtraEditors.TextEdit()
        Me.txtWork = New DevExpress.XtraEditors.TextEdit()
        Me.txtFax = New DevExpress.XtraEditors.TextEdit()
        Me.txtEmail = New DevExpress.XtraEditors.TextEdit()
        Me.txtWebsite = New DevExpress.XtraEditors.TextEdit()
        Me.UiProfessionTextButton1 = New AlneLio.RealEstate.BelnoZo.uiProfessionTextButton()
        Me.UiContactLocation1 = New AlneLio.RealEstate.BelnoZo.uiContactLocation()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlGroup2 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem4 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem5 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem6 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem7 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem8 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem9 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem10 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem11 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem12 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem13 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem14 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem15 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem16 = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        Me.SuspendLayout()
        '
        'LayoutControl1
        '
        Me.LayoutControl1.Controls.Add(Me.txtCompany)
        Me.LayoutControl1.Controls.Add(Me.txtFullName)
        Me.LayoutControl1.Controls.Add(Me.txtFirstName)
        Me.LayoutControl1.Controls.Add(Me.txtLastName)
        Me.LayoutControl1.Controls.Add(Me.txtAddress)
        Me.LayoutControl1.Controls.Add(Me.txtCity)
        Me.LayoutControl1.Controls.Add(Me.txtState)
        Me.LayoutControl1.Controls.Add(Me.txtZip)
        Me.LayoutControl1.Controls.Add(Me.txtPhone)
        Me.LayoutControl1.Controls.Add(Me.txtMobile)
        Me.LayoutControl1.Controls.Add(Me.txtWork)
        Me.LayoutControl1.Controls.Add(Me.txtFax)
        Me.LayoutControl1.Controls.Add(Me.txtEmail)
        Me.LayoutControl1.Controls.Add(Me.txtWebsite)
        Me.LayoutControl1.Controls.Add(Me.UiProfessionTextButton1)
        Me.LayoutControl1.Controls.Add(Me.UiContactLocation1)
        Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.OptionsCustomizationForm.ShowLoadButton = True
        Me.LayoutControl1.OptionsCustomizationForm.ShowSaveButton = True
        Me.LayoutControl1.Root = Me.LayoutControlGroup1
        Me.LayoutControl1.Size = New System.Drawing.Size(820, 560)
        Me.LayoutControl1.TabIndex = 0
        Me.LayoutControl1.Text = "LayoutControl1"
        '
        'txtCompany
        '
        Me.txtCompany.Name = "txtCompany"
        Me.txtCompany.StyleController = Me.LayoutControl1
        Me.txtCompany.TabIndex = 1
        '
        'txtFullName
        '
        Me.txtFullName.Name = "txtFullName"
        Me.txtFullName.StyleController = Me.LayoutControl1
        Me.txtFullName.TabIndex = 2
        '
        'txtFirstName
        '
        Me.txtFirstName.Name = "txtFirstName"
        Me.txtFirstName.StyleController = Me.LayoutControl1
        Me.txtFirstName.TabIndex = 3
        '
        'txtLastName
        '
        Me.txtLastName.Name = "txtLastName"
        Me.txtLastName.StyleController = Me.LayoutControl1
        Me.txtLastName.TabIndex = 4
        '
        'txtAddress
        '
        Me.txtAddress.Name = "txtAddress"
        Me.txtAddress.StyleController = Me.LayoutControl1
        Me.txtAddress.TabIndex = 5
        '
        'txtCity
        '
        Me.txtCity.Name = "txtCity"
        Me.txtCity.SelectedText = ""
        Me.txtCity.TabIndex = 6
        '
        'txtState
        '
        Me.txtState.Name = "txtState"
        Me.txtState.StyleController = Me.LayoutControl1
        Me.txtState.TabIndex = 7
        '
        'txtZip
        '
        Me.txtZip.Name = "txtZip"
        Me.txtZip.StyleController = Me.LayoutControl1
        Me.txtZip.TabIndex = 8
        '
        'txtPhone
        '
        Me.txtPhone.Name = "txtPhone"
        Me.txtPhone.StyleController = Me.LayoutControl1
        Me.txtPhone.TabIndex = 9
        '
        'txtMobile
        '
        Me.txtMobile.Name = "txtMobile"
        Me.txtMobile.StyleController = Me.LayoutControl1
        Me.txtMobile.TabIndex = 10
        '
        'txtWork
        '
        Me.txtWork.Name = "txtWork"
        Me.txtWork.StyleController = Me.LayoutControl1
        Me.txtWork.TabIndex = 11
        '
        'txtFax
        '
        Me.txtFax.Name = "txtFax"
        Me.txtFax.StyleController = Me.LayoutControl1
        Me.txtFax.TabIndex = 12
        '
        'txtEmail
        '
        Me.txtEmail.Name = "txtEmail"
        Me.txtEmail.StyleController = Me.LayoutControl1
        Me.txtEmail.TabIndex = 13
        '
        'txtWebsite
        '
        Me.txtWebsite.Name = "txtWebsite"
        Me.txtWebsite.StyleController = Me.LayoutControl1
        Me.txtWebsite.TabIndex = 14
        '
        'UiProfessionTextButton1
        '
        Me.UiProfessionTextButton1.Name = "UiProfessionTextButton1"
        Me.UiProfessionTextButton1.SelectedText = ""
        Me.UiProfessionTextButton1.TabIndex = 15
        '
        'UiContactLocation1
        '
        Me.UiContactLocation1.Name = "UiContactLocation1"
        Me.UiContactLocation1.TabIndex = 16
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlItem2, Me.LayoutControlItem3, Me.LayoutControlItem4, Me.LayoutControlItem5, Me.LayoutControlItem6, Me.LayoutControlItem7, Me.LayoutControlItem8, Me.LayoutControlItem9, Me.LayoutControlItem10, Me.LayoutControlItem11, Me.LayoutControlItem12, Me.LayoutControlItem13, Me.LayoutControlItem14, Me.LayoutControlItem15, Me.LayoutControlGroup2})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(820, 560)
        Me.LayoutControlGroup1.Text = "LayoutControlGroup1"
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlGroup2
        '
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem16})
        Me.LayoutControlGroup2.Location = New System.Drawing.Point(0, 258)
        Me.LayoutControlGroup2.Name = "LayoutControlGroup2"
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(800, 245)
        Me.LayoutControlGroup2.Text = "Locations"
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.txtCompany
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(400, 31)
        Me.LayoutControlItem1.Text = "Company"
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(110, 20)
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.txtFullName
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 31)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(400, 31)
        Me.LayoutControlItem2.Text = "Full Name"
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(110, 20)
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.txtFirstName
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 62)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(400, 31)
        Me.LayoutControlItem3.Text = "First Name"
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(110, 20)
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.txtLastName
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 93)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(400, 31)
        Me.LayoutControlItem4.Text = "Last Name"
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(110, 20)
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.txtAddress
        Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 124)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(400, 31)
        Me.LayoutControlItem5.Text = "Address"
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(110, 20)
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.txtCity
        Me.LayoutControlItem6.Location = New System.Drawing.Point(0, 155)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(400, 31)
        Me.LayoutControlItem6.Text = "City"
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(110, 20)
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.txtState
        Me.LayoutControlItem7.Location = New System.Drawing.Point(0, 186)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(400, 31)
        Me.LayoutControlItem7.Text = "State"
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(110, 20)
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.txtZip
        Me.LayoutControlItem8.Location = New System.Drawing.Point(0, 217)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(400, 31)
        Me.LayoutControlItem8.Text = "Zip"
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(110, 20)
        '
        'LayoutControlItem9
        '
        Me.LayoutControlItem9.Control = Me.txtPhone
        Me.LayoutControlItem9.Location = New System.Drawing.Point(400, 0)
        Me.LayoutControlItem9.Name = "LayoutControlItem9"
        Me.LayoutControlItem9.Size = New System.Drawing.Size(400, 31)
        Me.LayoutControlItem9.Text = "Phone"
        Me.LayoutControlItem9.TextSize = New System.Drawing.Size(110, 20)
        '
        'LayoutControlItem10
        '
        Me.LayoutControlItem10.Control = Me.txtMobile
        Me.LayoutControlItem10.Location = New System.Drawing.Point(400, 31)
        Me.LayoutControlItem10.Name = "LayoutControlItem10"
        Me.LayoutControlItem10.Size = New System.Drawing.Size(400, 31)
        Me.LayoutControlItem10.Text = "Mobile"
        Me.LayoutControlItem10.TextSize = New System.Drawing.Size(110, 20)
        '
        'LayoutControlItem11
        '
        Me.LayoutControlItem11.Control = Me.txtWork
        Me.LayoutControlItem11.Location = New System.Drawing.Point(400, 62)
        Me.LayoutControlItem11.Name = "LayoutControlItem11"
        Me.LayoutControlItem11.Size = New System.Drawing.Size(400, 31)
        Me.LayoutControlItem11.Text = "Work Phone"
        Me.LayoutControlItem11.TextSize = New System.Drawing.Size(110, 20)
        '
        'LayoutControlItem12
        '
        Me.LayoutControlItem12.Control = Me.txtFax
        Me.LayoutControlItem12.Location = New System.Drawing.Point(400, 93)
        Me.LayoutControlItem12.Name = "LayoutControlItem12"
        Me.LayoutControlItem12.Size = New System.Drawing.Size(400, 31)
        Me.LayoutControlItem12.Text = "Fax"
        Me.LayoutControlItem12.TextSize = New System.Drawing.Size(110, 20)
        '
        'LayoutControlItem13
        '
        Me.LayoutControlItem13.Control = Me.txtEmail
        Me.LayoutControlItem13.Location = New System.Drawing.Point(400, 124)
        Me.LayoutControlItem13.Name = "LayoutControlItem13"
        Me.LayoutControlItem13.Size = New System.Drawing.Size(400, 31)
        Me.LayoutControlItem13.Text = "Email"
        Me.LayoutControlItem13.TextSize = New System.Drawing.Size(110, 20)
        '
        'LayoutControlItem14
        '
        Me.LayoutControlItem14.Control = Me.txtWebsite
        Me.LayoutControlItem14.Location = New System.Drawing.Point(400, 155)
        Me.LayoutControlItem14.Name = "LayoutControlItem14"
        Me.LayoutControlItem14.Size = New System.Drawing.Size(400, 31)
        Me.LayoutControlItem14.Text = "Website"
        Me.LayoutControlItem14.TextSize = New System.Drawing.Size(110, 20)
        '
        'LayoutControlItem15
        '
        Me.LayoutControlItem15.Control = Me.UiProfessionTextButton1
        Me.LayoutControlItem15.Location = New System.Drawing.Point(400, 186)
        Me.LayoutControlItem15.Name = "LayoutControlItem15"
        Me.LayoutControlItem15.Size = New System.Drawing.Size(400, 31)
        Me.LayoutControlItem15.Text = "Profession"
        Me.LayoutControlItem15.TextSize = New System.Drawing.Size(110, 20)
        '
        'LayoutControlItem16
        '
        Me.LayoutControlItem16.Control = Me.UiContactLocation1
        Me.LayoutControlItem16.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem16.Name = "LayoutControlItem16"
        Me.LayoutControlItem16.Size = New System.Drawing.Size(794, 215)
        Me.LayoutControlItem16.Text = "LayoutControlItem16"
        Me.LayoutControlItem16.TextVisible = False
        '
        'uiTeamDetail
        '
        Me.Controls.Add(Me.LayoutControl1)
        Me.Name = "uiTeamDetail"
        Me.Size = New System.Drawing.Size(820, 560)
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LayoutControl1 As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlGroup2 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents txtCompany As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtFullName As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtFirstName As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtLastName As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtAddress As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtCity As AlneLio.RealEstate.BelnoZo.uiCityTextButton
    Friend WithEvents txtState As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtZip As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtPhone As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtMobile As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtWork As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtFax As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtEmail As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtWebsite As DevExpress.XtraEditors.TextEdit
    Friend WithEvents UiProfessionTextButton1 As AlneLio.RealEstate.BelnoZo.uiProfessionTextButton
    Friend WithEvents UiContactLocation1 As AlneLio.RealEstate.BelnoZo.uiContactLocation
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem3 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem4 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem5 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem6 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem7 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem8 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem9 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem10 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem11 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem12 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem13 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem14 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem15 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem16 As DevExpress.XtraLayout.LayoutControlItem
End Class
