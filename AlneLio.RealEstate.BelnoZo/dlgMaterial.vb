' Dialog for editing a MaterialEntity: the constructor copies the entity's fields into the edit
' controls, and OK writes them back, stamps the update user and time, and passes the entity to an
' optional save callback. Cancel closes without touching the entity.
Imports AlneLio.RealEstate.Data.EntityClasses

Public Class dlgMaterial

    Private Material As MaterialEntity

    Public Sub New(ByVal value As MaterialEntity)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Material = value
        ' SetFields reads Material and the controls, so it must run after both InitializeComponent
        ' and the assignment.
        SetFields()

    End Sub

    Public WriteOnly Property SaveClick() As SaveEntity
        Set(ByVal value As SaveEntity)
            SaveEntity_Click = value
        End Set
    End Property
    ''' <summary>
    ''' Stays Nothing unless SaveClick is set, in which case btnOK_Click skips saving.
    ''' </summary>
    Protected SaveEntity_Click As SaveEntity
    Public Delegate Sub SaveEntity(ByVal Entity As SD.LLBLGen.Pro.ORMSupportClasses.IEntity2)

    Protected Sub SetFields()
        With Material
            txtCostPerUnit.EditValue = .Costperunit
            txtDescription.Text = .Description
            txtMaterialName.Text = .Name
            txtModelNumber.Text = .Modelnumber
            txtSpecifications.Text = .Specification
            txtUPC.Text = .Upc
            UiMaterialCategoryTextButton1.SelectedText = .Category
        End With
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        With Material
            .Costperunit = CType(txtCostPerUnit.EditValue, Decimal)
            .Description = txtDescription.Text
            .Name = txtMaterialName.Text
            .Modelnumber = txtModelNumber.Text
            .Specification = txtSpecifications.Text
            .Category() = UiMaterialCategoryTextButton1.SelectedText
            .Updatetimestamp = Date.Now
            .Updateuser = CurrentUser.GetCurrentUser.UserID
            .Upc = txtUPC.Text
            ' The creating user is stamped only for new entities, so an existing creator is kept.
            If Material.IsNew Then
                .Createuser = CurrentUser.GetCurrentUser.UserID
            End If
        End With

        If Not SaveEntity_Click Is Nothing Then
            SaveEntity_Click(Material)
        End If

        ' When shown with ShowDialog, setting DialogResult also closes the form.
        Me.DialogResult = DialogResult.OK
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub
End Class
