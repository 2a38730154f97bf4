' ImportBuilder drives the import wizard dialog. It keeps the file and delimiter from wizard
' events, reopens a TextFieldParser when the file changes, and moves between tab pages with Next
' and Prev. After each move it tells the subclass which page is now showing. SaveAll saves an
' entity collection on a BackgroundWorker while a progress dialog waits. ImportItemCollection is a
' keyed list of ImportItem objects, and each ImportItem describes one source column: its position
' key, header text and mapped target field.
Imports System.IO
Imports DevExpress.XtraEditors
Imports AlneLio.RealEstate.Data
Imports AlneLio.RealEstate.Data.HelperClasses
Imports SD.LLBLGen.Pro.ORMSupportClasses

Public MustInherit Class ImportBuilder

#Region "Fields And Properties"

    ''' <summary>
    ''' WithEvents lets the handlers below react to the wizard's buttons and its file and delimiter
    ''' changes.
    ''' </summary>
    Protected WithEvents Wizard As New dlgImportWizard
    Protected File, Delimiter As String
    Protected Process As New dlgProgress
    Protected Parser As Microsoft.VisualBasic.FileIO.TextFieldParser
    ''' <summary>
    ''' Starts as an empty collection. SaveAll replaces it with the collection it is given.
    ''' </summary>
    Protected Entities As IEntityCollection2 = New EntityCollection
    Protected WithEvents SaveWorker As New System.ComponentModel.BackgroundWorker
    Protected Const FilePage As String = "FilePage"

#End Region

    ''' <summary>
    ''' Called after each page move with the Name of the page now selected. That Name is the one
    ''' AddPanelGrid assigned.
    ''' </summary>
    Protected MustOverride Sub TabPageText(ByVal value As String)

    Public Property Message() As String
        Get
            ' Reads and writes the wizard's text box directly, so the value lives only in the
            ' dialog.
            Return Me.Wizard.txtMessage.Text
        End Get
        Set(ByVal value As String)
            Me.Wizard.txtMessage.Text = value
        End Set
    End Property

    Public Property ImportedEntities As IEntityCollection2
        Get
            Return Entities
        End Get
        Set(ByVal value As IEntityCollection2)
            Entities = value
        End Set
    End Property

#Region "Wizard Methods"

    Private Sub Wizard_CancelButtonClicked(ByVal sender As Object, ByVal e As System.EventArgs) Handles Wizard.CancelButtonClicked
        Wizard.Close()
    End Sub

    Private Sub Wizard_DelimiterChanged(ByVal value As String) Handles Wizard.DelimiterChanged
        Delimiter = value
    End Sub

    Private Sub Wizard_FileChanged(ByVal value As String) Handles Wizard.FileChanged
        File = value
        ' Closes the earlier parser before opening the new file, so only one file stays open at a
        ' time.
        If Parser IsNot Nothing Then Parser.Close()
        Parser = New Microsoft.VisualBasic.FileIO.TextFieldParser(File)
    End Sub

    Protected Sub AddPanelGrid(ByVal grid As UIImportMapper, ByVal Name As String)
        ' Pages are appended at the end, so the order of AddPanelGrid calls sets the order the
        ' wizard steps through.
        Dim page As DevExpress.XtraTab.XtraTabPage = Wizard.TabControl.TabPages.Add()
        page.Name = Name
        grid.Dock = DockStyle.Fill
        page.Controls.Add(grid)
    End Sub

#End Region

    'Handle Button Display
    Private Sub TabPageNav()
        ' With three pages, index 0 disables Prev, index 1 enables both buttons, and index 2
        ' relabels Next as "Finished". Case 0 is tested first. The last-page case leaves
        ' btnNext.Enabled as it was.
        Dim tabPageIndex As Integer = Wizard.TabControl.TabPages.IndexOf(Wizard.TabControl.SelectedTabPage)
        Select Case tabPageIndex

            Case = 0
                Wizard.btnPrev.Enabled = False
                Wizard.btnNext.Enabled = True
                Wizard.btnNext.Text = "Next"

            Case = Wizard.TabControl.TabPages.Count - 1
                Wizard.btnPrev.Enabled = True
                Wizard.btnNext.Text = "Finished"

            Case Else
                Wizard.btnPrev.Enabled = True
                Wizard.btnNext.Enabled = True
                Wizard.btnNext.Text = "Next"
        End Select
    End Sub

#Region "Wizard Actions"

    Private Sub Wizard_NextButtonClicked(ByVal sender As Object, ByVal e As System.EventArgs) Handles Wizard.NextButtonClicked
        ' TabPageNav sets the "Finished" label only on the last page, so here Next closes and
        ' disposes the wizard instead of moving on.
        If Wizard.btnNext.Text = "Finished" Then
            Wizard.Close()
            Wizard.Dispose()
            Return
        End If

        ' Advances one page, then updates the buttons, then notifies the subclass, so TabPageText
        ' runs with the buttons already set for the new page.
        Wizard.TabControl.SelectedTabPage = Wizard.TabControl.TabPages(Wizard.TabControl.TabPages.IndexOf(Wizard.TabControl.SelectedTabPage) + 1)
        TabPageNav()
        TabPageText(Wizard.TabControl.SelectedTabPage.Name)
    End Sub

    Private Sub Wizard_PrevButtonClicked(ByVal sender As Object, ByVal e As System.EventArgs) Handles Wizard.PrevButtonClicked
        ' Prev is disabled on page 0 by TabPageNav, which keeps this from stepping to index -1
        ' through the button.
        Wizard.TabControl.SelectedTabPage = Wizard.TabControl.TabPages(Wizard.TabControl.TabPages.IndexOf(Wizard.TabControl.SelectedTabPage) - 1)
        TabPageNav()
        TabPageText(Wizard.TabControl.SelectedTabPage.Name)
    End Sub

#End Region

    Public MustOverride Function Importing() As Boolean

#Region "Data Access"
    Protected Overridable Sub SaveAll(ByVal Collection As IEntityCollection2)
        ' DoWork reads this field, so it must be assigned before the worker starts.
        Entities = Collection
        SaveWorker.RunWorkerAsync()
        Process.ProgressText = "Please wait while imported information is saved."
        ' Waits until the worker closes it, so callers list the rows once they are saved.
        Process.StartProgress()
    End Sub

    Private Sub SaveWorker_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles SaveWorker.DoWork
        Try
            ' Runs on the worker thread and saves the whole collection in one call.
            Database.SaveCollection(Entities)
        Catch ex As Exception
            XtraMessageBox.Show(ex.ToString, "Saving Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub SaveWorker_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles SaveWorker.RunWorkerCompleted
        ' Closing the progress dialog ends the wait in SaveAll's StartProgress call.
        Process.Close()
    End Sub
#End Region

End Class

Public Class ImportItemCollection
    Inherits TigerCollectionBase
    ''' <summary>
    ''' Created by both constructors and exposed through ImportItems; the Add and Item members below
    ''' go through the base class instead.
    ''' </summary>
    Private m_Importitems As Collection

#Region "Constructors"

    'Constructor uses default keymember which is Name
    Public Sub New()
        MyBase.New("Name")
        m_Importitems = New Collection
    End Sub

    'Constructor allows you to set another keymember
    Public Sub New(ByVal KeyMember As String)
        MyBase.New(KeyMember)
        m_Importitems = New Collection
    End Sub

#End Region

#Region "Propeties"

    Public ReadOnly Property ImportItems() As Collection
        Get
            Return Me.m_Importitems
        End Get
    End Property

#End Region
    Public Overloads Function Add(ByVal Item As ImportItem) As Integer
        ' Keys each item by its FieldNumber, so the column at position 2 is stored under "2".
        Return MyBase.Add(Item, Item.FieldNumber)
    End Function

    Public Overloads Function Add(ByVal Item As ImportItem, ByVal Key As Object) As Integer
        Return MyBase.Add(Item, Key)
    End Function

    ''' <summary>
    ''' String overload: ImportItems.Item(I.ToString) in LoadCollection comes here and looks up by
    ''' key, not by position.
    ''' </summary>
    Default Public Overloads ReadOnly Property Item(ByVal Key As String) As ImportItem
        Get
            Return MyBase.Item(Key)
        End Get
    End Property

    Default Public Overloads ReadOnly Property Item(ByVal Index As Integer) As ImportItem
        Get
            Return MyBase.Item(Index)
        End Get
    End Property

    Public Overloads Sub Remove(ByVal Item As ImportItem)
        MyBase.Remove(Item)
    End Sub

    Public Overloads Sub Insert(ByVal Key As Object, ByVal Item As ImportItem)
        MyBase.Insert(Key, Item)
    End Sub

    Public Overloads Sub Insert(ByVal Index As Integer, ByVal Item As ImportItem)
        MyBase.Insert(Index, Item)
    End Sub

    Public Overloads Function Contains(ByVal Item As ImportItem) As Boolean
        Return MyBase.Contains(Item)
    End Function

End Class

Public Class ImportItem

#Region "Member Variables"

    Private _FieldName As String
    ''' <summary>
    ''' Typed Object so it can hold a field-index value of any enum. LoadCollection treats Nothing
    ''' as "not mapped".
    ''' </summary>
    Private _MappedField As Object
    Private _FieldNumber As String

#End Region

#Region "Constructors"
    Public Sub New(ByVal FieldNumber As String)
        _FieldNumber = FieldNumber
    End Sub
#End Region

#Region "Properties"
    Public Property MappedField() As Object
        Get
            Return _MappedField
        End Get
        Set(ByVal Value As Object)
            _MappedField = Value
        End Set
    End Property
    Public Property FieldName() As String
        Get
            Return _FieldName
        End Get
        Set(ByVal Value As String)
            _FieldName = Value
        End Set
    End Property

    Public Property FieldNumber() As String
        Get
            Return _FieldNumber
        End Get
        Set(ByVal Value As String)
            _FieldNumber = Value
        End Set
    End Property

#End Region
End Class
