Imports AlneLio.RealEstate.Data.Builder.SelectionTypeBuilder
Imports AlneLio.RealEstate.Data.EntityClasses

Public Class uiSelectionTextButton
    Private WithEvents dlg As dlgSelectionType
    Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub
    ''' <summary>
    ''' Only this constructor creates the dialog that fills the text.
    ''' </summary>
    Sub New(ByVal value As ListType)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        dlg = New dlgSelectionType(value)

    End Sub
    Property SelectedText() As String
        Get
            Return txtSelectionText.Text
        End Get
        Set(ByVal value As String)
            txtSelectionText.Text = value
        End Set
    End Property
    Private Sub dlg_Item_Selected(ByVal Item As SelectiontypeEntity) Handles dlg.Item_Selected
        ' A Nothing item leaves the current text unchanged.
        If Item Is Nothing Then Exit Sub
        txtSelectionText.Text = Item.Selectionvalue
    End Sub
    Private Sub txtSelectionText_ButtonClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles txtSelectionText.ButtonClick
        ' Modal; the text is set by the Item_Selected handler, not the dialog result.
        dlg.ShowDialog()
    End Sub
    Private Sub uiSelectionTextButton_Disposed(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Disposed
        If dlg IsNot Nothing Then
            dlg.Dispose()
            dlg = Nothing
        End If
    End Sub
End Class
