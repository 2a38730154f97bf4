''' <summary>
''' Lists lien entities, opens a frmLien for an entity, reports the grid's lien-amount total, and
''' saves and restores the grid layout under one fixed name.
''' </summary>
Public Class uiLienList

    Protected Overrides Sub ShowDetail(ByVal value As SD.LLBLGen.Pro.ORMSupportClasses.IEntity2)
        Dim detail As New frmLien(value)

        ' The handlers are wired before the form is shown, so its save, delete and new actions
        ' reach this list.
        detail.SaveClick = AddressOf AddEntity
        detail.DeleteClick = AddressOf RemoveEntity
        detail.NewClick = AddressOf NewEntity
        ShowDetailForm(detail)

        detail.Show()
    End Sub
    Private Const LayoutName = "LienListLayout"
    Public ReadOnly Property TotalLienAmount() As Decimal
        Get
            Return CDec(colLienamount.SummaryItem.SummaryValue)
        End Get
    End Property
    Public Sub SaveLayout()
        MyBase.SaveLayout(LayoutName)
    End Sub
    Public Sub RestoreLayout()
        MyBase.RestoreLayout(LayoutName)
    End Sub
End Class
