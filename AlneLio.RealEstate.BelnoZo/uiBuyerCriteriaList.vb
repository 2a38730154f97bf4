' Shows buyer criteria entities and opens each one in a frmBuyerCriteria detail form. The grid
' layout is saved and restored under one fixed name.
Imports AlneLio.RealEstate.Data.EntityClasses
Imports AlneLio.RealEstate.Data

Public Class uiBuyerCriteriaList

    Protected Overrides Sub ShowDetail(ByVal value As SD.LLBLGen.Pro.ORMSupportClasses.IEntity2)
        Dim frm As New frmBuyerCriteria(CType(value, BuyercriteriaEntity))
        With frm
            ' The form's delete, new and save actions are routed back to this list's RemoveEntity,
            ' NewEntity and AddEntity.
            .DeleteClick = AddressOf RemoveEntity
            .NewClick = AddressOf NewEntity
            .SaveClick = AddressOf AddEntity
            ShowDetailForm(frm)
            .Show()
        End With
    End Sub
    Const LayoutName As String = "BuyerCriteriaListLayout"
    Public Overloads Sub SaveLayout()
        SaveLayout(LayoutName)
    End Sub
    Public Overloads Sub RestoreLayout()
        RestoreLayout(LayoutName)
    End Sub
    Private Sub uiBuyerCriteriaList_Delete_Click(ByVal item As SD.LLBLGen.Pro.ORMSupportClasses.IEntity2) Handles Me.Delete_Click
        RemoveEntity(item)
    End Sub
End Class
