Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports AlneLio.RealEstate.Data.FactoryClasses
Imports AlneLio.RealEstate.Data.HelperClasses
Imports AlneLio.RealEstate.Data
Imports AlneLio.RealEstate.Data.CollectionClasses
Imports AlneLio.RealEstate.Data.EntityClasses
Imports AlneLio.RealEstate.Data.RelationClasses


Public Class dlgLetterSelection

  'Set up the letter template entity. 
  Private Letters As New EntityCollection(Of LettertemplateEntity)

  Public Sub New()

    ' This call is required by the Windows Form Designer.
    InitializeComponent()

    ' The grid shows only the templates loaded here, because nothing reloads them while the dialog
    ' is open.
    Database.GetCollection(Letters)
    GridControl1.DataSource = Letters

    StartDate = Date.Now

  End Sub

  ''' <summary>
  ''' Gets the selected letter
  ''' </summary>
  ''' <value></value>
  ''' <remarks></remarks>
  Public ReadOnly Property SelectedLetter() As LettertemplateEntity
    Get
      If GridView1.SelectedRowsCount = 0 Then Return Nothing
      ' This returns the focused row, so the selection count only guards the case where nothing is
      ' selected.
      Return CType(GridView1.GetRow(GridView1.FocusedRowHandle), LettertemplateEntity)
    End Get
  End Property

  ''' <summary>
  ''' Gets the selected letters
  ''' </summary>
  ''' <value></value>
  ''' <remarks></remarks>
  Public ReadOnly Property SelectedLetters() As EntityCollection(Of LettertemplateEntity)
    Get
      ' Returns Nothing rather than an empty collection when no row is selected, so callers must
      ' check for it.
      If GridView1.SelectedRowsCount = 0 Then Return Nothing
      Dim Letters As New EntityCollection(Of LettertemplateEntity)
      For i As Integer = 0 To GridView1.SelectedRowsCount - 1
        Letters.Add(CType(GridView1.GetRow(GridView1.GetSelectedRows()(i)), LettertemplateEntity))
      Next
      Return Letters
    End Get
  End Property


  ''' <summary>
  ''' Close the Object
  ''' </summary>
  ''' <param name="sender"></param>
  ''' <param name="e"></param>
  ''' <remarks></remarks>
  Private Sub itmClose_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmClose.ItemClick
    Me.Close()
  End Sub

  ''' <summary>
  ''' Selects an Item
  ''' </summary>
  ''' <param name="sender"></param>
  ''' <param name="e"></param>
  ''' <remarks></remarks>
  Private Sub itmSelect_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmSelect.ItemClick
    ' Setting DialogResult closes a dialog shown with ShowDialog and reports OK to the caller.
    Me.DialogResult = Windows.Forms.DialogResult.OK
  End Sub

  Public Property StartDate() As Object
    Get
      Return txtStartDate.EditValue
    End Get
    Set(ByVal value As Object)
      ' Date.MinValue is treated as "no date", so the editor keeps its current value instead of
      ' being overwritten.
      If Not value.Equals(Date.MinValue) Then txtStartDate.EditValue = value
    End Set
  End Property

End Class
