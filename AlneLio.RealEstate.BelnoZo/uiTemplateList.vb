' Shows template entities in a grid, opens each in a detail form wired back to this list, and
' deletes a template's saved layout when the list raises its delete event.
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports AlneLio.RealEstate.Data.EntityClasses

Public Class uiTemplateList
    Inherits uiListBase

    Public Sub New()
        MyBase.New()
        InitializeComponent()
        Me.GridView1.OptionsView.ColumnAutoWidth = True
    End Sub

    Protected Overrides Sub ShowDetail(ByVal value As IEntity2)
        Dim template As New frmTemplate(CType(value, TemplateEntity))

        ' The form calls these delegates on save, delete and new, which keeps the list in step
        ' with it.
        template.SaveClick = AddressOf Me.AddEntity
        template.DeleteClick = AddressOf Me.RemoveEntity
        template.NewClick = AddressOf NewEntity
        ShowDetailForm(template)
        template.Show()
    End Sub

    Private Sub uiTemplateList_Delete_Click(ByVal item As SD.LLBLGen.Pro.ORMSupportClasses.IEntity2) Handles MyBase.Delete_Click

        Dim template As TemplateEntity

        template = item

        Try
            ' A failure is shown with the full exception text rather than rethrown.
            InterfaceLayout.DeleteLayout(template.Templateid, Database.DirectoryPath)
        Catch ex As Exception
            DevExpress.XtraEditors.XtraMessageBox.Show(ex.ToString, "Template Deletion Error")
            Exit Sub
        End Try

    End Sub
End Class
