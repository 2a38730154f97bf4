' Opens a lender in a detail form inside a container window, and adds lenders from a bank import
' to this list.
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports AlneLio.RealEstate.Data.EntityClasses
Public Class uiForeclosureLenderList
    Inherits uiListBase

    Protected Overrides Sub ShowDetail(ByVal value As IEntity2)
        Dim e As LenderEntity = CType(value, LenderEntity)
        Dim f As frmForeclosureLender = New frmForeclosureLender(e)
        Dim d As frmContainer = New frmContainer(f)

        ' The detail form's save, delete and new actions call back into this list, and its close
        ' action closes the container.
        f.SaveClick = New frmDetail.SaveEntity(AddressOf AddEntity)
        f.DeleteClick = New frmDetail.DeleteEntity(AddressOf RemoveEntity)
        f.NewClick = New frmDetail.NewEntity(AddressOf NewEntity)
        f.CloseClick = New frmDetail.CloseForm(AddressOf d.CloseForm)
        ' A lender with an empty company name gets the caption "Bank".
        If e.Companyname = "" Then
            d.Text = "Bank"
        Else
            d.Text = e.Companyname
        End If
        ShowDetailForm(f)
        d.Show()
        f.Show()
    End Sub

    Public Overrides Sub Importing()
        Dim imp As New BankImportBuilder
        imp.Importing()
        ' Imported lenders go through AddEntity, the same path a save from the detail form takes.
        For Each entity As LenderEntity In imp.ImportedEntities
            Me.AddEntity(entity)
        Next
    End Sub

End Class
