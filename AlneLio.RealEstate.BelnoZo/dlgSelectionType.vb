Imports AlneLio.RealEstate.Data.Builder
Imports AlneLio.RealEstate.Data.EntityClasses
Imports AlneLio.RealEstate.Data.HelperClasses
Imports DevExpress.XtraEditors

''' <summary>
''' Pick list behind the selection text buttons: shows the values stored for one list type and
''' lets the user add a value, which is saved and picked at once.
''' </summary>
Public Class dlgSelectionType

#Region "Class Member Declarations"
    Private ListType As SelectionTypeBuilder.ListType
    Private Values As EntityCollection(Of SelectiontypeEntity)
#End Region

    Public Sub New(ByVal value As SelectionTypeBuilder.ListType)
        MyBase.New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' The values are read when the dialog is first shown, so owners may create it early.
        ListType = value
        Me.Text = SelectionTypeBuilder.GetListTypeValue(value)
    End Sub

    Private Sub dlgSelectionType_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Values = SelectionTypeBuilder.GetSelectionType(ListType)
        Catch ex As Exception
            XtraMessageBox.Show(ex.ToString, "Error Retrieving Data")
        End Try
        ' A list type without stored category shows an empty list.
        If Values Is Nothing Then Values = New EntityCollection(Of SelectiontypeEntity)
        Entities = Values
    End Sub

    ''' <summary>
    ''' A value already in the list is picked rather than saved again; a new one is saved under
    ''' the list's category before it is picked.
    ''' </summary>
    Private Sub btnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd.Click
        Dim Text As String = txtNewValue.Text.Trim
        If Text = "" Then Exit Sub
        For Each Item As SelectiontypeEntity In Values
            If String.Compare(Item.Selectionvalue, Text, True) = 0 Then
                SelectItem(Item)
                Exit Sub
            End If
        Next
        Dim NewValue As New SelectiontypeEntity
        With NewValue
            .Selectioncategory = SelectionTypeBuilder.GetListTypeValue(ListType)
            .Selectionvalue = Text
            .Createtimestamp = Date.Now
            .Updatetimestamp = Date.Now
        End With
        Try
            Database.SaveEntity(NewValue)
            Values.Add(NewValue)
            txtNewValue.Text = ""
            SelectItem(NewValue)
        Catch ex As Exception
            XtraMessageBox.Show(ex.ToString, "Save Error")
        End Try
    End Sub

End Class
