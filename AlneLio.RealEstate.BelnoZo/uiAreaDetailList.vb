' Opens an area in an editing form hosted in a container window, routing the form's new, save,
' delete and close actions back to this list and the container.
Imports AlneLio.RealEstate.Data.EntityClasses
Imports SD.LLBLGen.Pro.ORMSupportClasses
Public Class uiAreaDetailList


    Protected Overrides Sub ShowDetail(ByVal value As IEntity2)
        Dim obj As AreaEntity = value
        If obj Is Nothing Then Exit Sub

        Dim frm As New frmArea(obj)
        Dim cont As New frmContainer(frm)

        frm.NewClick = New frmDetail.NewEntity(AddressOf NewEntity)
        frm.SaveClick = New frmDetail.SaveEntity(AddressOf AddEntity)
        frm.DeleteClick = New frmDetail.DeleteEntity(AddressOf RemoveEntity)
        frm.CloseClick = New frmDetail.CloseForm(AddressOf cont.CloseForm)

        ' Visual Basic treats Nothing as equal to "", so unnamed areas get the generic caption.
        If obj.Areaname = "" Then
            cont.Text = "Area"
        Else
            cont.Text = obj.Areaname
        End If


        ShowDetailForm(frm)

        frm.Show()
        cont.Show()

    End Sub


End Class
