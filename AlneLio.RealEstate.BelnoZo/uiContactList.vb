Imports AlneLio.RealEstate.Data.EntityClasses
Imports AlneLio.RealEstate.Data.HelperClasses
Imports SD.LLBLGen.Pro.ORMSupportClasses

''' <summary>
''' Contacts of any kind (those of a reminder or of a letter); opening one shows the detail form
''' of its kind.
''' </summary>
Public Class uiContactList

    ''' <summary>
    ''' Save and restore share this key, so restore reads what save wrote.
    ''' </summary>
    Private Const LayoutName As String = "ContactListLayout"

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    ''' <summary>
    ''' The selected contacts; empty, not Nothing, when no row is selected, since the callers loop
    ''' over it directly.
    ''' </summary>
    Public ReadOnly Property SelectedContacts() As EntityCollection(Of ContactEntity)
        Get
            Dim Contacts As New EntityCollection(Of ContactEntity)
            For Each RowHandle As Integer In GridView1.GetSelectedRows()
                Contacts.Add(CType(GridView1.GetRow(RowHandle), ContactEntity))
            Next
            Return Contacts
        End Get
    End Property

    Protected Overrides Sub ShowDetail(ByVal value As IEntity2)

        ' Without a detail form for the contact's kind, nothing is shown.
        Dim detail As frmDetail = CType(ContactFactory.GetDetailForm(CType(value, ContactEntity)), frmDetail)
        If detail Is Nothing Then Exit Sub

        Dim container As New frmContainer(detail)
        detail.SaveClick = AddressOf Me.AddEntity
        detail.DeleteClick = AddressOf Me.RemoveEntity
        ' Closing the detail form closes its container window.
        detail.CloseClick = AddressOf container.CloseForm

        container.Text = CType(value, ContactEntity).Name

        ShowDetailForm(detail)

        container.Show()
        detail.Show()

    End Sub

    Public Sub SaveLayout()
        MyBase.SaveLayout(LayoutName)
    End Sub

    Public Sub RestoreLayout()
        MyBase.RestoreLayout(LayoutName)
    End Sub

End Class
