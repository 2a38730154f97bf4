' Lists chart entities and opens a detail form for the selected one, linking its save, delete and
' new actions to this list's entity handlers. Bulk deletion goes through the base class, then
' commits the tracked removals in one unit of work, and deleting a single chart also removes its
' stored layout.
Imports DevExpress.XtraEditors
Imports AlneLio.RealEstate.Data.EntityClasses
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports System.Windows.Forms
Public Class uiChartList
    Inherits uiListBase

    Public Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Me.GridView1.OptionsView.ColumnAutoWidth = True
    End Sub
    Protected Overrides Sub ShowDetail(ByVal value As SD.LLBLGen.Pro.ORMSupportClasses.IEntity2)
        ' The form receives the entity plus the collection that ChartFactory builds from it.
        Dim frm As New frmChart(CType(value, ChartEntity), ChartFactory.GetChartCollection(value))
        frm.SaveClick = New frmDetail.SaveEntity(AddressOf AddEntity)
        frm.DeleteClick = New frmDetail.DeleteEntity(AddressOf RemoveEntity)
        frm.NewClick = New frmDetail.NewEntity(AddressOf NewEntity)
        ' The form is registered through ShowDetailForm before it is shown.
        ShowDetailForm(frm)
        frm.Show()
    End Sub
    Public Overrides Sub DeleteEntities()
        Try
            ' The list is cleared only after the unit of work saves; any failure leaves it as it
            ' was and shows the error.
            MyBase.DeleteEntities()
            uow.AddCollectionForDelete(RemoveTracker)
            Database.SaveUnitOfWork(uow)
            Clear()
        Catch ex As Exception
            XtraMessageBox.Show(ex.ToString, "Deletion Error")
        End Try

    End Sub

    Private Sub uiTemplateList_Delete_Click(ByVal item As IEntity2) Handles MyBase.Delete_Click
        Dim chart As ChartEntity = CType(item, ChartEntity)
        Try
            ' Removes the stored layout keyed by this chart's id; an error here is reported and
            ' does not stop the handler.
            InterfaceLayout.DeleteLayout(chart.Chartid)

        Catch ex As Exception
            XtraMessageBox.Show(ex.ToString, "Chart Deletion Error")
        End Try
    End Sub


End Class
