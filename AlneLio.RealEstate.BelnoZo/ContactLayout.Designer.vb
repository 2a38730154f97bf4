Imports DevExpress.XtraLayout
Imports DevExpress.XtraEditors

Public Class ContactLayout
    Protected Layout As LayoutControl
    Sub New(ByVal item As LayoutControl)
        Layout = item
    End Sub

    Public Sub AddControl(ByVal item As Control, ByVal ItemName As String)
        Dim NewItem As New LayoutControlItem(Layout, item)
        Try
            item.Name = ItemName.Replace(" ", String.Empty)
            NewItem.Control = item
            NewItem.Name = ItemName
            NewItem.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
            NewItem.Size = New Size(731, 31)
            NewItem.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
            NewItem.Text = ItemName
            NewItem.TextSize = New Size(50, 20)
            NewItem.TextVisible = True
            NewItem.ShowInCustomizationForm = True
            Layout.HideItem(NewItem)
        Catch ex As Exception
            DevExpress.XtraEditors.XtraMessageBox.Show(ex.ToString, "Script Layout Error")
        Finally
            NewItem = Nothing
        End Try


    End Sub

    Public Function TextBox(ByVal name As String) As TextEdit
        Dim txt As TextEdit = New TextEdit
        txt.StyleController = Layout

        AddControl(txt, name)
        Return txt
    End Function

    Public Function CurrencyTextBox(ByVal name As String) As TextEdit
        Dim item As TextEdit = TextBox(name)
        item.Properties.Mask.EditMask = "c2"
        item.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        item.Properties.Mask.UseMaskAsDisplayFormat = True
        item.Properties.NullText = "0"
        Return item
    End Function

    Public Function PercentageTextBox(ByVal name As String) As TextEdit
        Dim item As TextEdit = TextBox(name)
        item.Properties.Mask.EditMask = "p"
        item.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        item.Properties.Mask.UseMaskAsDisplayFormat = True
        item.Properties.NullText = "0"
        Return item
    End Function

    Public Function DecimalTextBox(ByVal name As String) As TextEdit
        Dim item As TextEdit = TextBox(name)
        item.Properties.Mask.EditMask = "n2"
        item.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        item.Properties.Mask.UseMaskAsDisplayFormat = True
        item.Properties.NullText = "0"
        Return item
    End Function

    Public Function NumberTextBox(ByVal name As String) As TextEdit
        Dim item As TextEdit = TextBox(name)
        item.Properties.Mask.EditMask = "n0"
        item.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        item.Properties.Mask.UseMaskAsDisplayFormat = True
        item.Properties.NullText = "0"
        Return item
    End Function


    Public Function DateBox(ByVal name As String) As DateEdit
        Dim dt As DateEdit = New DateEdit
        dt.EditValue = Nothing
        dt.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Close)})
        dt.StyleController = Layout
        dt.Name = name.Replace(" ", String.Empty)

        AddControl(dt, name)
        Return dt
    End Function

    Public Function MemoBox(ByVal name As String) As MemoEdit
        Dim memo As MemoEdit = New MemoEdit


        memo.Size = New Size(243, 100)
        memo.StyleController = Layout
        memo.Name = name.Replace(" ", String.Empty)


        AddControl(memo, name)
        Return memo
    End Function

End Class
