' Dialog that loads the passed contact collection when built, then returns the user's selected
' grid rows as a new collection.
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports AlneLio.RealEstate.Data.HelperClasses

Public Class dlgContactSelection
    Public Sub New(ByVal Contacts As IEntityCollection2)
        InitializeComponent()
        Try
            Entities = Contacts
            Database.GetCollection(Entities)
        Catch ex As Exception
            ' A load failure is only reported here, so the dialog still opens.
            DevExpress.XtraEditors.XtraMessageBox.Show(ex.ToString, "Error Retrieving Contacts")
        End Try
    End Sub


    Public ReadOnly Property SelectedContacts() As SD.LLBLGen.Pro.ORMSupportClasses.IEntityCollection2
        Get
            ' With no selection this returns Nothing rather than an empty collection, so callers
            ' must check for Nothing.
            If GridView1.SelectedRowsCount = 0 Then Return Nothing

            Dim Contacts As New EntityCollection

            For i As Integer = 0 To GridView1.SelectedRowsCount - 1
                ' GetSelectedRows gives grid row handles, and GetRow maps each handle back to its
                ' bound contact entity.
                Contacts.Add(GridView1.GetRow(GridView1.GetSelectedRows()(i)))
            Next

            Return Contacts
        End Get
    End Property
End Class
