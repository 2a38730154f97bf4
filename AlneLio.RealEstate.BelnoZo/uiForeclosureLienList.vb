' Opens a lien foreclosure detail form for the selected entity, routing its save, delete and new
' actions back to this list's handlers.
Imports AlneLio.RealEstate.Data.EntityClasses

Public Class uiForeclosureLienList

    Protected Overrides Sub ShowDetail(ByVal value As SD.LLBLGen.Pro.ORMSupportClasses.IEntity2)

        ' CType throws InvalidCastException unless value is a LienEntity.
        Dim detailForm As frmLienForeclose = New frmLienForeclose(CType(value, LienEntity))
        detailForm.SaveClick = AddressOf AddEntity
        detailForm.DeleteClick = AddressOf RemoveEntity
        detailForm.NewClick = AddressOf NewEntity

        ShowDetailForm(detailForm)
        detailForm.Show()

    End Sub

End Class
