' Lists reports and opens each one in a detail form whose save, delete and new buttons call back
' into this list's add, remove and new handlers. Deleting runs the base deletion first, then
' commits the tracked removals together in one unit of work.
Imports DevExpress.data
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Base
Imports AlneLio.RealEstate.Data.EntityClasses
Public Class uiReportList
    Inherits uiListBase
    Protected Overrides Sub ShowDetail(ByVal value As SD.LLBLGen.Pro.ORMSupportClasses.IEntity2)
        Dim frm As New frmReport(value)
        frm.SaveClick = AddressOf AddEntity
        frm.DeleteClick = AddressOf RemoveEntity
        frm.NewClick = AddressOf NewEntity
        ShowDetailForm(frm)
        frm.Show()
    End Sub

    Public Overrides Sub DeleteEntities()
        Try
            MyBase.DeleteEntities()
            ' When the base deletion tracked nothing, no unit of work is saved and the list is not
            ' cleared.
            If RemoveTracker.Count > 0 Then
                uow.AddCollectionForDelete(RemoveTracker)
                Database.SaveUnitOfWork(uow)
                Clear()
            End If
        Catch ex As Exception
            XtraMessageBox.Show(ex.ToString, "Deletion Error")
        End Try
    End Sub


    Private Sub uiReportList_Delete_Click(ByVal item As SD.LLBLGen.Pro.ORMSupportClasses.IEntity2) Handles Me.Delete_Click
        Dim report As ReportEntity = DirectCast(item, ReportEntity)
        Try
            ' The layout file is named from the report id with spaces trimmed plus .repx, under
            ' the database directory path.
            InterfaceLayout.DeleteLayout(Trim(report.Reportid) & ".repx", Database.DirectoryPath)

        Catch ex As Exception
            XtraMessageBox.Show(ex.ToString, "Report Deletion Error")
        End Try
    End Sub


    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        GridView1.OptionsView.ColumnAutoWidth = True
    End Sub

End Class
