' Opens a bank lender in an editing form inside a container window and connects the form's save,
' delete, new and close actions to this list's own entity methods. It also adds each lender
' returned by a bank import to the list.
Imports AlneLio.RealEstate.Data.EntityClasses

Public Class uiBankLenderList

    Protected Overrides Sub ShowDetail(ByVal value As SD.LLBLGen.Pro.ORMSupportClasses.IEntity2)
        Dim value2 As LenderEntity = value
        ' New lenders are marked as bank lenders before editing, so a saved record carries the
        ' bank type.
        If value2.IsNew Then value2.Discriminator = Data.Builder.LenderBuilder.LenderTypes.Bank
        Dim frmC As New frmContainer
        Dim frm As New frmBank(value2)
        frmC = New frmContainer(frm)

        frm.SaveClick = AddressOf AddEntity
        frm.DeleteClick = AddressOf RemoveEntity
        frm.NewClick = AddressOf NewEntity
        ' Close shuts the whole container window, not just the inner form.
        frm.CloseClick = AddressOf frmC.CloseForm

        ShowDetailForm(frm)
        ' In VB a Nothing string also equals "", so a lender whose name is unset or empty gets the
        ' title "Bank Lender".
        If value2.Name = "" Then
            frmC.Text = "Bank Lender"
        Else
            frmC.Text = value2.Name
        End If
        frmC.Show()
        frm.Show()
    End Sub

    Public Overrides Sub Importing()
        Dim imp As New BankImportBuilder
        imp.Importing()

        Dim entity As LenderEntity
        If (imp.ImportedEntities.Count > 0) Then
            For Each entity In imp.ImportedEntities
                ' Imported lenders are added through AddEntity, the same method the form's save
                ' action uses.
                Me.AddEntity(entity)

            Next
            entity = Nothing
        End If
        imp = Nothing

    End Sub
End Class
