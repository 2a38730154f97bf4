' Lists loan packets; opening one shows a detail form whose delete, new and save actions call back
' into this list, and layout is saved and restored under one fixed name.
Imports AlneLio.RealEstate.Data.EntityClasses

Public Class uiLoanPacketList

    Private Const LayoutName As String = "LoanPacketList"

    Public Event LoanPacket_Saved(ByVal Packet As LoanpacketEntity)

    Protected Overrides Sub ShowDetail(ByVal value As SD.LLBLGen.Pro.ORMSupportClasses.IEntity2)

        Dim f As New frmLoanPacket(CType(value, LoanpacketEntity))
        ' Wired before the form is shown, so actions taken in the form update this list.
        f.DeleteClick = New AlneLio.RealEstate.BelnoZo.frmDetail.DeleteEntity(AddressOf Me.RemoveEntity)
        f.NewClick = New AlneLio.RealEstate.BelnoZo.frmDetail.NewEntity(AddressOf Me.NewEntity)
        f.SaveClick = New AlneLio.RealEstate.BelnoZo.frmDetail.SaveEntity(AddressOf Me.AddEntity)

        Me.ShowDetailForm(f)
        f.Show()

    End Sub

    Public Overloads Sub RestoreLayout()
        RestoreLayout(LayoutName)
    End Sub

    Public Overloads Sub SaveLayout()
        SaveLayout(LayoutName)
    End Sub

    ''' <summary>
    ''' Uses the same removal path as the detail form's delete.
    ''' </summary>
    Private Sub uiLoanPacketList_Delete_Click(ByVal item As SD.LLBLGen.Pro.ORMSupportClasses.IEntity2) Handles MyBase.Delete_Click
        Me.RemoveEntity(item)

    End Sub


End Class
