' Private-lender list screen that opens a lender's detail form inside a container window and
' imports lenders in bulk. The form's save, delete and new buttons call this list's AddEntity,
' RemoveEntity and NewEntity, and its close button calls the container's CloseForm. Import runs a
' builder and passes each imported lender to AddEntity.
#Region " Imports "

Imports AlneLio.RealEstate.Data
Imports AlneLio.RealEstate.Data.EntityClasses
Imports AlneLio.RealEstate.Data.HelperClasses
Imports AlneLio.RealEstate.Data.CollectionClasses

#End Region

Public Class uiPrivateLenderList
#Region " Public Methods "


    Protected Overrides Sub ShowDetail(ByVal value As SD.LLBLGen.Pro.ORMSupportClasses.IEntity2)

        Dim lender As LenderEntity = value

        ' A lender that is not yet saved is marked as a private lender before the form opens, so a
        ' record created here is stored with that type.
        If lender.IsNew Then
            lender.Discriminator = Data.Builder.LenderBuilder.LenderTypes.PrivateLender
        End If

        Dim frmPrivateLenderObject As New frmPrivateLender(value)
        Dim frmThisContainer As New frmContainer(frmPrivateLenderObject)

        'this form belongs to the 4 delegates bellow
        'delegate methods for this form -----------------------------------------------------------------------
        frmPrivateLenderObject.SaveClick = New frmDetail.SaveEntity(AddressOf AddEntity)
        frmPrivateLenderObject.DeleteClick = New frmDetail.DeleteEntity(AddressOf RemoveEntity)
        frmPrivateLenderObject.NewClick = New frmDetail.NewEntity(AddressOf NewEntity)
        ' Close is routed to the container, so closing shuts the whole window and not only the
        ' inner form.
        frmPrivateLenderObject.CloseClick = New frmDetail.CloseForm(AddressOf frmThisContainer.CloseForm)

        ' A lender with an empty name, such as a new one, gets a generic window title.
        If lender.Name = "" Then
            frmThisContainer.Text = "Private Lender"
        Else
            frmThisContainer.Text = lender.Name
        End If

        Me.ShowDetailForm(frmPrivateLenderObject)

        frmThisContainer.Show()
        frmPrivateLenderObject.Show()
    End Sub

    Public Overrides Sub Importing()
        Dim objPrivateLenderListImportBuilder As New PrivateLenderImportBuilder
        Dim privateLender As LenderEntity

        objPrivateLenderListImportBuilder.Importing()

        'Save the records to database
        If objPrivateLenderListImportBuilder.ImportedEntities.Count > 0 Then
            ' Save imported entities to the database
            For Each privateLender In objPrivateLenderListImportBuilder.ImportedEntities
                ' Imported lenders use the same handler as the detail form's Save button.
                Me.AddEntity(privateLender)
            Next

            privateLender = Nothing
        End If

        objPrivateLenderListImportBuilder = Nothing
    End Sub

#End Region
End Class
