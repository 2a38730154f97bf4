' A dialog for editing a material record: the constructor copies the entity's values into the form
' controls. OK writes the control values back onto the same entity, stamps the update user and
' time, and hands the entity to a caller-supplied save delegate before closing with an OK result.
' Cancel closes without writing anything back.
Imports AlneLio.RealEstate.Data

Public Class dlgMaterialSearch
    Inherits AlneLio.RealEstate.BelnoZo.dlgBase

    Dim Material As Data.EntityClasses.MaterialEntity
    ''' <summary>
    ''' The entity must not be Nothing, because SetFields reads its members straight away.
    ''' </summary>
    Public Sub New(ByVal value As Data.EntityClasses.MaterialEntity)
        InitializeComponent()
        Me.Material = value
        Me.SetFields()

    End Sub
#Region "+ Events"

#Region "+ Delegates"

    Public Delegate Sub SaveEntity(ByVal Entity As SD.LLBLGen.Pro.ORMSupportClasses.IEntity2)

#End Region

    ''' <summary>
    ''' If SaveClick is never assigned, OK still changes the entity but nothing saves it.
    ''' </summary>
    Protected SaveEntity_Click As dlgMaterialSearch.SaveEntity

    Public WriteOnly Property SaveClick() As dlgMaterialSearch.SaveEntity
        Set(ByVal value As dlgMaterialSearch.SaveEntity)
            SaveEntity_Click = value
        End Set
    End Property

#End Region

    Protected Sub SetFields()
        With Material
            Me.txtCostPerUnit.EditValue = .Costperunit
            Me.txtDescription.Text = .Description
            Me.txtMaterialName.Text = .Name
            Me.txtModelNumber.Text = .Modelnumber
            Me.txtSpecifications.Text = .Specification
            Me.txtUPC.Text = .Upc
            Me.UiMaterialCategoryTextButton1.SelectedText = .Category
        End With
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        With Material
            .Costperunit = Me.txtCostPerUnit.EditValue
            .Description = Me.txtDescription.Text
            .Name = Me.txtMaterialName.Text
            .Modelnumber = Me.txtModelNumber.Text
            .Specification = Me.txtSpecifications.Text
            .Category = Me.UiMaterialCategoryTextButton1.SelectedText
            .Updatetimestamp = DateTime.Now
            .Updateuser = CurrentUser.GetCurrentUser.UserID
            .Upc = Me.txtUPC.Text
            ' The creator is stamped only for a new entity, so edits keep the original creator.
            If Material.IsNew Then
                .Createuser = CurrentUser.GetCurrentUser.UserID

            End If

        End With
        If Not SaveEntity_Click Is Nothing Then
            SaveEntity_Click.Invoke(Material)
        End If
        ' The OK result is set only after the save delegate has been invoked.
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        ' Closing here leaves the entity unchanged, because values are copied back only in the OK
        ' handler.
        Me.Close()
    End Sub
End Class
