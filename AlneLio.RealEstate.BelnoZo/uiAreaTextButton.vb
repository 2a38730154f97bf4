''' <summary>
''' Text box with a button that opens an area selection dialog, and a picked area writes its name
''' into the text and raises Area_Changed with the whole entity. The Area property only reads or
''' writes the shown text, so setting it raises no event. The dialog lives as long as the control
''' and is disposed with it.
''' </summary>
Public Class uiAreaTextButton
    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

#Region "Area Selection"

    Private WithEvents dlgArea As New dlgAreaSelection

    Public Event Area_Changed(ByVal area As AlneLio.RealEstate.Data.EntityClasses.AreaEntity)

    Public Property Area() As String
        Get
            Return txtArea.Text
        End Get
        Set(ByVal value As String)
            txtArea.Text = value

        End Set
    End Property

    Private Sub txtArea_ButtonClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles txtArea.ButtonClick
        dlgArea.ShowDialog()
    End Sub

    Private Sub dlgArea_Item_Selected(ByVal Item As AlneLio.RealEstate.Data.EntityClasses.AreaEntity) Handles dlgArea.Item_Selected
        ' A Nothing pick leaves the text unchanged and raises no event.
        If Item Is Nothing Then Return
        With Item
            txtArea.Text = .Areaname
            RaiseEvent Area_Changed(Item)
        End With
    End Sub

    Private Sub uiAreaTextButton_Disposed(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Disposed
        If dlgArea IsNot Nothing Then
            dlgArea.Dispose()
            dlgArea = Nothing
        End If
    End Sub

#End Region

End Class
