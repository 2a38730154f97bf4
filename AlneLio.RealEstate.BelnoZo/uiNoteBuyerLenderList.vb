' Lists note-buyer lenders. Opening an entry shows a detail form inside a container window, with
' the form's save, delete and new buttons wired back to this list. Imported buyers are each added
' to the list, and the grid layout is saved or restored under one fixed name.
Imports AlneLio.RealEstate.Data.EntityClasses
Public Class uiNoteBuyerLenderList
    Private Const LayoutName As String = "NotebuyerListLayout"

    Protected Overrides Sub ShowDetail(ByVal value As SD.LLBLGen.Pro.ORMSupportClasses.IEntity2)
        Dim BuyersNotes As LenderEntity = value
        ' A new record is tagged as a note buyer before its form opens.
        If BuyersNotes.IsNew Then
            BuyersNotes.Discriminator = Data.Builder.LenderBuilder.LenderTypes.NoteBuyer
        End If

        Dim detail As New frmNotebuyer(value)
        Dim cntr As New frmContainer(detail)

        detail.SaveClick = AddressOf AddEntity
        detail.DeleteClick = AddressOf RemoveEntity
        detail.NewClick = AddressOf NewEntity
        detail.CloseClick = AddressOf cntr.CloseForm

        ' An unnamed buyer gets a generic window caption.
        If BuyersNotes.Name = "" Then
            cntr.Text = "Note Buyer"
        Else
            cntr.Text = BuyersNotes.Name
        End If
        ShowDetailForm(detail)
        cntr.Show()
        detail.Show()

    End Sub

    Public Overrides Sub Importing()
        Dim importer As New NotebuyerImportBuilder
        importer.Importing()
        Dim buyer As LenderEntity
        ' Each buyer the importer returns is added one at a time.
        If importer.ImportedEntities.Count > 0 Then
            For Each buyer In importer.ImportedEntities
                AddEntity(buyer)
            Next
            buyer = Nothing
        End If
        importer = Nothing
    End Sub
    Public Overloads Sub SaveLayout()
        Me.SaveLayout(LayoutName)
    End Sub

    Public Overloads Sub RestoreLayout()
        Me.RestoreLayout(LayoutName)
    End Sub
End Class
