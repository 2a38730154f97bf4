' Shows a collection of document entities in a card view and exposes overridable hooks that a
' subclass fills in for attaching, saving and popup editing. NewFile runs CreateNewFile, and both
' SaveAs and OpenFile go through SaveFile, which returns a path; OpenFile then hands that path to
' the shell. DocumentList must be assigned before new, open or delete work, because it supplies
' both the grid's data source and the collection that DeleteSelected changes. The popup editor's
' query events route to SetPopUpDetails and SavePopUpDetails.
Imports AlneLio.RealEstate.Data
Imports AlneLio.RealEstate.Data.EntityClasses
Imports AlneLio.RealEstate.Data.HelperClasses
Imports AlneLio.RealEstate.Data.FactoryClasses
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports DevExpress.XtraEditors
Public Class uiDocuments

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    ''' <summary>
    ''' Shared with subclasses, which add to it through DocumentList.
    ''' </summary>
    Protected Documents As IEntityCollection2
    Protected WithEvents SaveDialog As New SaveFileDialog
    Protected WithEvents OpenDialog As New OpenFileDialog

    Public Property DocumentList() As IEntityCollection2
        Get
            Return Documents
        End Get
        Set(ByVal Value As IEntityCollection2)
            Documents = Value
            ' Because the grid is bound to this same collection, adding or removing items through
            ' Documents shows up in the view.
            GridControl1.DataSource = Documents
        End Set
    End Property
    Public Sub NewFile()
        CreateNewFile()
    End Sub
    Protected Overridable Sub CreateNewFile()
    End Sub
    ''' <summary>
    ''' Hook for picking the target path for an entity; the base version returns Nothing.
    ''' </summary>
    Protected Overridable Function SaveLocation(ByVal value As IEntity2) As String
    End Function
    ''' <summary>
    ''' The base version returns Nothing, which VB's = treats as equal to "", so OpenFile returns
    ''' early unless a subclass overrides this.
    ''' </summary>
    Protected Overridable Function SaveFile() As String

    End Function
    Public Sub SaveAs()
        SaveFile()
    End Sub
    Public Sub OpenFile()
        Try
            ' The saved path is also the file to launch; "" means the save was cancelled or
            ' failed.
            Dim path As String = SaveFile()
            If path = "" Then Return
            System.Windows.Forms.Cursor.Current = Cursors.WaitCursor
            System.Diagnostics.Process.Start(path)
        Catch ex As Exception
            XtraMessageBox.Show(ex.ToString, "File Open Error")
        Finally
            ' Runs even on the early Return, so the cursor is always reset.
            Windows.Forms.Cursor.Current = Cursors.Default
        End Try
    End Sub

    Public Sub DeleteSelected()
        Dim iRateIndex As Integer
        If CardView1.SelectedRowsCount = 0 Then Exit Sub
        If XtraMessageBox.Show(Me, "Are you sure you want to delete the Selected File(s)?", "Delete Confirm", Windows.Forms.MessageBoxButtons.YesNo) <> Windows.Forms.DialogResult.Yes Then Return

        ' The rows are gathered before any removal, so the handles read from GetSelectedRows refer
        ' to the grid as it stood before deleting.
        Dim selectedDocs As New EntityCollection
        For iRateIndex = 0 To CardView1.SelectedRowsCount - 1
            selectedDocs.Add(CardView1.GetRow(CardView1.GetSelectedRows(iRateIndex)))
        Next
        For iRateIndex = 0 To selectedDocs.Count - 1
            Documents.Remove(selectedDocs(iRateIndex))
        Next
    End Sub
    Private Sub CardView1_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles CardView1.DoubleClick
        If CardView1.SelectedRowsCount <= 0 Then Exit Sub
        OpenFile()

    End Sub

    ''' <summary>
    ''' Loading details when the popup opens and writing them back on its result keeps the popup and
    ''' the focused row in step.
    ''' </summary>
    Private Sub RepositoryItemPopupContainerEdit1_QueryPopUp(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles RepositoryItemPopupContainerEdit1.QueryPopUp
        SetPopUpDetails()
    End Sub
    Private Sub RepositoryItemPopupContainerEdit1_QueryResultValue(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.QueryResultValueEventArgs) Handles RepositoryItemPopupContainerEdit1.QueryResultValue
        SavePopUpDetails()
    End Sub

    Protected Overridable Sub SetPopUpDetails()

    End Sub
    Protected Overridable Sub SavePopUpDetails()

    End Sub
End Class
