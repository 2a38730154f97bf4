' Stand-in for the DevExpress editors (DevExpress.XtraEditors): WinForms controls that keep a typed EditValue
' (Decimal or Date under a numeric or date mask, Nothing when empty) and raise EditValueChanged and
' TextChanged on user edits, with the settings and events of their repository item.
Imports System.ComponentModel
Imports System.Drawing
Imports System.Windows.Forms
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository

Namespace DevExpress.XtraEditors

    ''' <summary>Base of the editors: the value, its repository item and the change events.</summary>
    Public Class BaseEdit
        Inherits Control
        Protected fProps As RepositoryItem
        Private fValue As Object
        Public Event EditValueChanged As EventHandler
        Public Sub New()
            fProps = CreateProperties()
            fProps.OwnerEdit = Me
            Size = New Size(100, 20)
            SetStyle(ControlStyles.Selectable, False)
        End Sub
        ''' <summary>Focuses the inner control (the editor itself is not a tab stop).</summary>
        Public Shadows Function Focus() As Boolean
            Return If(Controls.Count > 0, Controls(0).Focus(), MyBase.Focus())
        End Function
        Protected Overridable Function CreateProperties() As RepositoryItem
            Return New RepositoryItem
        End Function
        Friend Sub SetProperties(item As RepositoryItem)
            fProps = item
            OnPropertiesChanged()
        End Sub
        Public Property StyleController As Object
        Public Property EditValue As Object
            Get
                Return fValue
            End Get
            Set(value As Object)
                SetEditValue(fProps.ConvertValue(value), True)
            End Set
        End Property
        ''' <summary>Stores a new value, refreshes the display if asked and raises the change events.</summary>
        Protected Sub SetEditValue(value As Object, updateDisplay As Boolean)
            If SameValue(value, fValue) Then
                If updateDisplay Then Me.UpdateDisplay()
                Return
            End If
            fValue = value
            If updateDisplay Then Me.UpdateDisplay()
            OnEditValueChanged()
        End Sub
        Private Shared Function SameValue(a As Object, b As Object) As Boolean
            If a Is Nothing OrElse b Is Nothing Then Return a Is b
            If TypeOf a Is Byte() OrElse TypeOf b Is Byte() Then Return a Is b
            Return a.GetType() Is b.GetType() AndAlso a.Equals(b)
        End Function
        Protected Overridable Sub OnEditValueChanged()
            RaiseEvent EditValueChanged(Me, EventArgs.Empty)
        End Sub
        ''' <summary>Shows the current value.</summary>
        Protected Overridable Sub UpdateDisplay()
        End Sub
        ''' <summary>Applies the repository item's settings to the inner controls.</summary>
        Friend Overridable Sub OnPropertiesChanged()
            fProps.Appearance.ApplyTo(Me)
        End Sub
        Protected Overrides Sub OnCreateControl()
            MyBase.OnCreateControl()
            OnPropertiesChanged()
            UpdateDisplay()
            PerformLayout()
        End Sub
    End Class

    ''' <summary>A one-line text editor; under a mask its value is a Decimal or Date.</summary>
    Public Class TextEdit
        Inherits BaseEdit
        Protected ReadOnly Box As TextBox
        Private fInternal As Boolean
        Private fNullShown As Boolean
        Protected TextColor As Color = SystemColors.WindowText
        Public Sub New()
            Box = New TextBox With {.Dock = DockStyle.Fill, .BorderStyle = Windows.Forms.BorderStyle.FixedSingle}
            Controls.Add(Box)
            AddHandler Box.TextChanged, AddressOf BoxTextChanged
            AddHandler Box.KeyPress, AddressOf BoxKeyPress
            AddHandler Box.GotFocus, Sub()
                                         UpdateDisplay()
                                         If Properties.Mask.MaskType <> Mask.MaskType.None Then Box.SelectAll()
                                     End Sub
            AddHandler Box.LostFocus, Sub() UpdateDisplay()
            AddHandler Box.Click, Sub() OnClick(EventArgs.Empty)
            AddHandler Box.DoubleClick, Sub() OnDoubleClick(EventArgs.Empty)
            AddHandler Box.KeyDown, Sub(s, e) OnKeyDown(e)
            AddHandler Box.MouseUp, Sub(s, e) OnMouseUp(e)
            AddHandler Box.Validating, Sub(s, e) OnValidating(e)
        End Sub
        Protected Overrides Function CreateProperties() As RepositoryItem
            Return New RepositoryItemTextEdit
        End Function
        Public Shadows ReadOnly Property Properties As RepositoryItemTextEdit
            Get
                Return DirectCast(fProps, RepositoryItemTextEdit)
            End Get
        End Property
        Public Overrides Property Text As String
            Get
                Return If(fNullShown, "", Box.Text)
            End Get
            Set(value As String)
                fNullShown = False
                Box.ForeColor = TextColor
                Box.Text = value
                If value = "" AndAlso Not Box.Focused Then UpdateDisplay()
            End Set
        End Property
        Public Property SelectedText As String
            Get
                Return Box.SelectedText
            End Get
            Set(value As String)
                Box.SelectedText = value
            End Set
        End Property
        Private Sub ShowText(t As String)
            fInternal = True
            Box.ForeColor = If(fNullShown, SystemColors.GrayText, TextColor)
            Box.Text = t
            fInternal = False
            If Not fNullShown Then OnTextChanged(EventArgs.Empty)
        End Sub
        ''' <summary>The focused editor shows the plain number under a numeric mask (percent as hundreds); otherwise the
        ''' display text, or the NullText when there is no value.</summary>
        Protected Overrides Sub UpdateDisplay()
            Dim t = fProps.GetDisplayText(EditValue)
            If Box.Focused AndAlso Properties.Mask.MaskType = Mask.MaskType.Numeric AndAlso TypeOf EditValue Is Decimal Then
                t = If(Properties.Mask.EditMask.StartsWith("p", StringComparison.OrdinalIgnoreCase), CDec(EditValue) * 100D, CDec(EditValue)).ToString()
            End If
            fNullShown = t = "" AndAlso fProps.NullText <> "" AndAlso Not Box.Focused
            If fNullShown Then t = fProps.NullText
            If t <> Box.Text OrElse Box.ForeColor <> If(fNullShown, SystemColors.GrayText, TextColor) Then ShowText(t)
        End Sub
        Private Sub BoxTextChanged(sender As Object, e As EventArgs)
            If fInternal Then Return
            fNullShown = False
            SetEditValue(Properties.ParseText(Box.Text), False)
            OnTextChanged(e)
        End Sub
        Private Sub BoxKeyPress(sender As Object, e As KeyPressEventArgs)
            OnKeyPress(e)
            If Properties.Mask.MaskType = Mask.MaskType.Numeric AndAlso Not Char.IsControl(e.KeyChar) AndAlso Not Char.IsDigit(e.KeyChar) AndAlso
               ".,-%$()".IndexOf(e.KeyChar) < 0 AndAlso Not Globalization.NumberFormatInfo.CurrentInfo.CurrencySymbol.Contains(e.KeyChar) Then e.Handled = True
        End Sub
        Friend Overrides Sub OnPropertiesChanged()
            MyBase.OnPropertiesChanged()
            Box.ReadOnly = fProps.ReadOnly
            Box.MaxLength = If(Properties.MaxLength > 0, Properties.MaxLength, 32767)
            If fProps.Appearance.BackColor.A = 255 Then Box.BackColor = fProps.Appearance.BackColor
            If fProps.Appearance.BackColor = Color.Transparent AndAlso Parent IsNot Nothing Then Box.BackColor = Parent.BackColor
            If fProps.Appearance.ForeColor <> Color.Empty Then TextColor = fProps.Appearance.ForeColor
            Box.ForeColor = If(fNullShown, SystemColors.GrayText, TextColor)
            If fProps.Appearance.Font IsNot Nothing Then Box.Font = fProps.Appearance.Font
            Select Case fProps.Appearance.TextOptions.HAlignment
                Case HorzAlignment.Center : Box.TextAlign = HorizontalAlignment.Center
                Case HorzAlignment.Far : Box.TextAlign = HorizontalAlignment.Right
            End Select
        End Sub
    End Class

    ''' <summary>A multi-line text editor.</summary>
    Public Class MemoEdit
        Inherits TextEdit
        Public Sub New()
            Box.Multiline = True
            Box.AutoSize = False
            Box.AcceptsReturn = True
            Box.ScrollBars = ScrollBars.Vertical
            Size = New Size(100, 96)
        End Sub
        Protected Overrides Function CreateProperties() As RepositoryItem
            Return New RepositoryItemMemoEdit
        End Function
        Public Shadows ReadOnly Property Properties As RepositoryItemMemoEdit
            Get
                Return DirectCast(fProps, RepositoryItemMemoEdit)
            End Get
        End Property
    End Class

    ''' <summary>A text editor with buttons at its right; a click raises ButtonClick.</summary>
    Public Class ButtonEdit
        Inherits TextEdit
        Private ReadOnly fButtons As New FlowLayoutPanel With {.Dock = DockStyle.Right, .AutoSize = True, .WrapContents = False, .Margin = Padding.Empty}
        Public Sub New()
            Controls.Add(fButtons)
            AddHandler Properties.Buttons.CollectionChanged, Sub() BuildButtons()
        End Sub
        Protected Overrides Function CreateProperties() As RepositoryItem
            Return New RepositoryItemButtonEdit
        End Function
        Public Shadows ReadOnly Property Properties As RepositoryItemButtonEdit
            Get
                Return DirectCast(fProps, RepositoryItemButtonEdit)
            End Get
        End Property
        Public Custom Event ButtonClick As ButtonPressedEventHandler
            AddHandler(value As ButtonPressedEventHandler)
                AddHandler Properties.ButtonClick, value
            End AddHandler
            RemoveHandler(value As ButtonPressedEventHandler)
                RemoveHandler Properties.ButtonClick, value
            End RemoveHandler
            RaiseEvent(sender As Object, e As ButtonPressedEventArgs)
                Properties.RaiseButtonClick(sender, e)
            End RaiseEvent
        End Event
        ''' <summary>The buttons shown: the item's, or the editor's own default ones.</summary>
        Protected Overridable Function ShownButtons() As IList(Of EditorButton)
            Return Properties.Buttons
        End Function
        Private Sub BuildButtons()
            For Each c In fButtons.Controls.Cast(Of Control)().ToList()
                c.Dispose()
            Next
            For Each b In ShownButtons()
                If Not b.Visible Then Continue For
                Dim eb = b
                Dim c As New EditorButtonControl With {.Kind = b.Kind, .Text = If(b.Image Is Nothing, b.DisplayText, ""), .Image = b.Image, .Enabled = b.Enabled,
                    .Width = If(b.Width > 0, b.Width, If(b.Caption <> "", TextRenderer.MeasureText(b.Caption, Font).Width + 10, 18)),
                    .Height = 20, .Margin = Padding.Empty, .FlatStyle = FlatStyle.Flat, .TabStop = False}
                AddHandler c.Click, Sub() If Not fProps.ReadOnly Then OnButtonClick(eb)
                fButtons.Controls.Add(c)
            Next
        End Sub
        Protected Overridable Sub OnButtonClick(b As EditorButton)
            Properties.RaiseButtonClick(Me, New ButtonPressedEventArgs)
        End Sub
        Friend Overrides Sub OnPropertiesChanged()
            MyBase.OnPropertiesChanged()
            Box.ReadOnly = fProps.ReadOnly OrElse Properties.TextEditStyle <> TextEditStyles.Standard
            If Not fProps.ReadOnly AndAlso Box.ReadOnly Then Box.BackColor = SystemColors.Window
            Box.Visible = Properties.TextEditStyle <> TextEditStyles.HideTextEditor
            BuildButtons()
        End Sub
    End Class

    ''' <summary>A button of a button editor, drawn as a drop-down or spin arrow where its kind asks.</summary>
    Friend Class EditorButtonControl
        Inherits Button
        Public Kind As ButtonPredefines
        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            Dim st = If(Enabled, ButtonState.Normal, ButtonState.Inactive)
            Select Case Kind
                Case ButtonPredefines.Combo, ButtonPredefines.Down, ButtonPredefines.SpinDown
                    ControlPaint.DrawScrollButton(e.Graphics, ClientRectangle, ScrollButton.Down, st)
                Case ButtonPredefines.SpinUp
                    ControlPaint.DrawScrollButton(e.Graphics, ClientRectangle, ScrollButton.Up, st)
                Case Else
                    ControlPaint.DrawButton(e.Graphics, ClientRectangle, st)
                    If Image IsNot Nothing Then
                        e.Graphics.DrawImage(Image, (Width - Image.Width) \ 2, (Height - Image.Height) \ 2)
                    Else
                        TextRenderer.DrawText(e.Graphics, Text, Font, ClientRectangle, ForeColor, TextFormatFlags.HorizontalCenter Or TextFormatFlags.VerticalCenter Or TextFormatFlags.NoPadding)
                    End If
            End Select
        End Sub
    End Class

    ''' <summary>A button editor whose first button opens a drop-down.</summary>
    Public Class PopupBaseEdit
        Inherits ButtonEdit
        Private fDrop As Form
        Private fContent As Control
        Private fClosedAt As Date
        Private fFilter As OutsideClickFilter
        Private ReadOnly fOpener As New EditorButton(ButtonPredefines.Combo)
        Public Sub New()
            AddHandler Box.Click, Sub() If Box.ReadOnly AndAlso Not fProps.ReadOnly Then BeginInvoke(New MethodInvoker(AddressOf ShowPopup))
        End Sub
        Public Shadows ReadOnly Property Properties As RepositoryItemPopupBase
            Get
                Return DirectCast(fProps, RepositoryItemPopupBase)
            End Get
        End Property
        ''' <summary>The item's buttons, after a drop-down button of its own when the item has no opener.</summary>
        Protected Overrides Function ShownButtons() As IList(Of EditorButton)
            If Properties.Buttons.Any(AddressOf IsOpener) Then Return Properties.Buttons
            Return {fOpener}.Concat(Properties.Buttons).ToList()
        End Function
        Private Shared Function IsOpener(b As EditorButton) As Boolean
            Return b.Kind = ButtonPredefines.Combo OrElse b.Kind = ButtonPredefines.Down OrElse b.Kind = ButtonPredefines.Ellipsis
        End Function
        Protected Overrides Sub OnButtonClick(b As EditorButton)
            If b IsNot ShownButtons().First(AddressOf IsOpener) OrElse Properties.ShowDropDown = ShowDropDown.Never Then
                MyBase.OnButtonClick(b)
            ElseIf IsPopupOpen Then
                ClosePopup()
            Else
                ShowPopup()
            End If
        End Sub
        ''' <summary>Closes the drop-down on a mouse press (Mono may report it as a double press) outside it and the editor.</summary>
        Private Class OutsideClickFilter
            Implements IMessageFilter
            Public Edit As PopupBaseEdit
            Public Function PreFilterMessage(ByRef m As Message) As Boolean Implements IMessageFilter.PreFilterMessage
                If m.Msg = &H201 OrElse m.Msg = &H203 OrElse m.Msg = &H204 OrElse m.Msg = &HA1 Then
                    Dim c = Control.FromHandle(m.HWnd)
                    If c Is Nothing OrElse (c.FindForm() IsNot Edit.fDrop AndAlso c IsNot Edit AndAlso Not Edit.Contains(c)) Then Edit.ClosePopup()
                End If
                Return False
            End Function
        End Class
        ''' <summary>The control shown in the drop-down (Nothing: no drop-down).</summary>
        Protected Overridable Function CreatePopupControl() As Control
            Return Nothing
        End Function
        Protected Overridable Sub OnPopupShowing()
        End Sub
        Protected Overridable Sub OnPopupClosed()
        End Sub
        Public ReadOnly Property IsPopupOpen As Boolean
            Get
                Return fDrop IsNot Nothing AndAlso fDrop.Visible
            End Get
        End Property
        ''' <summary>Shows the drop-down in a borderless window under the editor; a click outside it, Esc or Enter closes it.</summary>
        Public Sub ShowPopup()
            If IsPopupOpen OrElse (Date.Now - fClosedAt).TotalMilliseconds < 300 Then Return
            If Not Properties.RaiseQueryPopUp(Me) Then Return
            If fContent Is Nothing Then
                fContent = CreatePopupControl()
                If fContent Is Nothing Then Return
                fDrop = New Form With {.FormBorderStyle = FormBorderStyle.None, .ShowInTaskbar = False, .StartPosition = FormStartPosition.Manual, .KeyPreview = True}
                ' Disposed with the editor; Mono's finalizer of an owned form fails when run at exit.
                GC.SuppressFinalize(fDrop)
                AddHandler fDrop.Deactivate, Sub() ClosePopup()
                AddHandler fDrop.KeyDown, Sub(s, k) If k.KeyCode = Keys.Escape OrElse (k.KeyCode = Keys.Enter AndAlso TypeOf fContent IsNot TextBox) Then ClosePopup()
            End If
            OnPopupShowing()
            Dim sz = fContent.Size
            fContent.Dock = DockStyle.Fill
            fContent.Visible = True
            fDrop.ClientSize = New Size(Math.Max(sz.Width, 20), Math.Max(sz.Height, 20))
            fDrop.Controls.Add(fContent)
            fDrop.Location = PointToScreen(New Point(0, Height))
            fDrop.Show(FindForm())
            fContent.Focus()
            fFilter = New OutsideClickFilter With {.Edit = Me}
            Application.AddMessageFilter(fFilter)
        End Sub
        Public Sub ClosePopup()
            If Not IsPopupOpen Then Return
            fClosedAt = Date.Now
            Application.RemoveMessageFilter(fFilter)
            fDrop.Hide()
            OnPopupClosed()
        End Sub
        Protected Overrides Sub Dispose(disposing As Boolean)
            If disposing AndAlso fDrop IsNot Nothing Then
                Application.RemoveMessageFilter(fFilter)
                If TypeOf fContent IsNot PopupContainerControl Then
                    fContent.Dispose()
                ElseIf fContent.Parent Is fDrop Then
                    fContent.Parent = Nothing
                End If
                fDrop.Dispose()
            End If
            MyBase.Dispose(disposing)
        End Sub
    End Class

    ''' <summary>A text editor with a drop-down list of items.</summary>
    Public Class ComboBoxEdit
        Inherits PopupBaseEdit
        Private ReadOnly fList As New ListBox With {.Width = 200, .Height = 120, .IntegralHeight = False}
        Public Sub New()
            AddHandler fList.Click, Sub() PickListItem()
            AddHandler fList.KeyDown, Sub(s, e) If e.KeyCode = Keys.Enter Then PickListItem()
        End Sub
        Protected Overrides Function CreateProperties() As RepositoryItem
            Return New RepositoryItemComboBox
        End Function
        Public Shadows ReadOnly Property Properties As RepositoryItemComboBox
            Get
                Return DirectCast(fProps, RepositoryItemComboBox)
            End Get
        End Property
        Protected Overridable ReadOnly Property ListItems As IList
            Get
                Return Properties.Items
            End Get
        End Property
        Protected Overrides Function CreatePopupControl() As Control
            Return fList
        End Function
        Protected Overrides Sub OnPopupShowing()
            fList.Items.Clear()
            For Each o In If(Properties.Sorted, ListItems.Cast(Of Object)().OrderBy(Function(x) x.ToString()), ListItems.Cast(Of Object)())
                fList.Items.Add(o)
            Next
            fList.Font = Font
            fList.Width = Math.Max(Width, 80)
            fList.Height = Math.Min(Math.Max(ListItems.Count, 1), Math.Max(Properties.DropDownRows, 1)) * fList.ItemHeight + 4
            fList.SelectedItem = SelectedItem
        End Sub
        Private Sub PickListItem()
            Dim o = fList.SelectedItem
            ClosePopup()
            If o IsNot Nothing Then SelectedItem = o
        End Sub
        ''' <summary>The value an item stands for.</summary>
        Protected Overridable Function ItemValue(item As Object) As Object
            Return If(TypeOf item Is ComboBoxItem, DirectCast(item, ComboBoxItem).Value, item)
        End Function
        Public Property SelectedIndex As Integer
            Get
                For i = 0 To ListItems.Count - 1
                    Dim v = ItemValue(ListItems(i))
                    If Object.Equals(v, EditValue) OrElse (v IsNot Nothing AndAlso EditValue IsNot Nothing AndAlso v.ToString() = EditValue.ToString()) Then Return i
                Next
                Return -1
            End Get
            Set(value As Integer)
                EditValue = If(value >= 0 AndAlso value < ListItems.Count, ItemValue(ListItems(value)), Nothing)
            End Set
        End Property
        Public Property SelectedItem As Object
            Get
                Dim i = SelectedIndex
                Return If(i < 0, Nothing, ListItems(i))
            End Get
            Set(value As Object)
                SelectedIndex = ListItems.IndexOf(value)
                If SelectedIndex < 0 AndAlso value IsNot Nothing Then EditValue = ItemValue(value)
            End Set
        End Property
        Protected Overrides Sub OnEditValueChanged()
            MyBase.OnEditValueChanged()
            Properties.RaiseSelectedIndexChanged(Me)
        End Sub
    End Class

    ''' <summary>A combo box whose items pair a description with a value; EditValue is the value.</summary>
    Public Class ImageComboBoxEdit
        Inherits ComboBoxEdit
        Protected Overrides Function CreateProperties() As RepositoryItem
            Return New RepositoryItemImageComboBox
        End Function
        Public Shadows ReadOnly Property Properties As RepositoryItemImageComboBox
            Get
                Return DirectCast(fProps, RepositoryItemImageComboBox)
            End Get
        End Property
        Protected Overrides ReadOnly Property ListItems As IList
            Get
                Return Properties.Items
            End Get
        End Property
        Protected Overrides Function ItemValue(item As Object) As Object
            Return DirectCast(item, ImageComboBoxItem).Value
        End Function
    End Class

    ''' <summary>A date editor with a calendar drop-down; its value is a Date or Nothing.</summary>
    Public Class DateEdit
        Inherits PopupBaseEdit
        ' Mono's calendar leaves the days out in its default font; Arial (or its substitute) draws them.
        Private ReadOnly fCal As New MonthCalendar With {.MaxSelectionCount = 1, .Font = New Font("Arial", 8.25F)}
        Public Sub New()
            AddHandler fCal.DateSelected, Sub(s, e)
                                              EditValue = e.Start.Date
                                              ClosePopup()
                                          End Sub
        End Sub
        Protected Overrides Function CreateProperties() As RepositoryItem
            Return New RepositoryItemDateEdit
        End Function
        Public Shadows ReadOnly Property Properties As RepositoryItemDateEdit
            Get
                Return DirectCast(fProps, RepositoryItemDateEdit)
            End Get
        End Property
        Protected Overrides Function CreatePopupControl() As Control
            Return fCal
        End Function
        Protected Overrides Sub OnButtonClick(b As EditorButton)
            If b.Kind = ButtonPredefines.Close Then EditValue = Nothing
            MyBase.OnButtonClick(b)
        End Sub
        Protected Overrides Sub OnPopupShowing()
            fCal.SetDate(If(TypeOf EditValue Is Date, CDate(EditValue), Date.Today))
        End Sub
        Public Property DateTime As Date
            Get
                Return If(TypeOf EditValue Is Date, CDate(EditValue), Date.MinValue)
            End Get
            Set(value As Date)
                EditValue = value
            End Set
        End Property
    End Class

    ''' <summary>A numeric editor with up and down buttons; its value is a Decimal.</summary>
    Public Class SpinEdit
        Inherits ButtonEdit
        Protected Overrides Function CreateProperties() As RepositoryItem
            Return New RepositoryItemSpinEdit
        End Function
        Public Shadows ReadOnly Property Properties As RepositoryItemSpinEdit
            Get
                Return DirectCast(fProps, RepositoryItemSpinEdit)
            End Get
        End Property
        Private ReadOnly fSpin As EditorButton() = {New EditorButton(ButtonPredefines.SpinUp), New EditorButton(ButtonPredefines.SpinDown)}
        ''' <summary>Always the up and down buttons (the item's button stands for them).</summary>
        Protected Overrides Function ShownButtons() As IList(Of EditorButton)
            Return fSpin
        End Function
        Protected Overrides Sub OnButtonClick(b As EditorButton)
            Select Case b.Kind
                Case ButtonPredefines.SpinUp : Value = Properties.Clamp(Value + Properties.Increment)
                Case ButtonPredefines.SpinDown, ButtonPredefines.Down : Value = Properties.Clamp(Value - Properties.Increment)
                Case Else : MyBase.OnButtonClick(b)
            End Select
        End Sub
        Public Property Value As Decimal
            Get
                Return If(EditValue Is Nothing, 0D, Convert.ToDecimal(EditValue))
            End Get
            Set(value As Decimal)
                EditValue = value
            End Set
        End Property
    End Class

    ''' <summary>A numeric editor (the calculator drop-down is left out); its value is a Decimal.</summary>
    Public Class CalcEdit
        Inherits PopupBaseEdit
        Protected Overrides Function CreateProperties() As RepositoryItem
            Return New RepositoryItemCalcEdit
        End Function
        Public Shadows ReadOnly Property Properties As RepositoryItemCalcEdit
            Get
                Return DirectCast(fProps, RepositoryItemCalcEdit)
            End Get
        End Property
        Public Property Value As Decimal
            Get
                Return If(EditValue Is Nothing, 0D, Convert.ToDecimal(EditValue))
            End Get
            Set(value As Decimal)
                EditValue = value
            End Set
        End Property
    End Class

    ''' <summary>A one-line editor whose drop-down shows the whole text in a memo.</summary>
    Public Class MemoExEdit
        Inherits PopupBaseEdit
        Private ReadOnly fMemo As New TextBox With {.Multiline = True, .AcceptsReturn = True, .ScrollBars = ScrollBars.Vertical, .Size = New Size(250, 120)}
        Protected Overrides Function CreateProperties() As RepositoryItem
            Return New RepositoryItemMemoExEdit
        End Function
        Public Shadows ReadOnly Property Properties As RepositoryItemMemoExEdit
            Get
                Return DirectCast(fProps, RepositoryItemMemoExEdit)
            End Get
        End Property
        Protected Overrides Function CreatePopupControl() As Control
            Return fMemo
        End Function
        Protected Overrides Sub OnPopupShowing()
            fMemo.Text = If(EditValue, "").ToString()
            fMemo.ReadOnly = fProps.ReadOnly
            fMemo.Width = Math.Max(Width, 250)
        End Sub
        Protected Overrides Sub OnPopupClosed()
            If Not fProps.ReadOnly Then EditValue = fMemo.Text
        End Sub
    End Class

    ''' <summary>An editor whose drop-down shows a PopupContainerControl; QueryResultValue is raised on close.</summary>
    Public Class PopupContainerEdit
        Inherits PopupBaseEdit
        Protected Overrides Function CreateProperties() As RepositoryItem
            Return New RepositoryItemPopupContainerEdit
        End Function
        Public Shadows ReadOnly Property Properties As RepositoryItemPopupContainerEdit
            Get
                Return DirectCast(fProps, RepositoryItemPopupContainerEdit)
            End Get
        End Property
        Protected Overrides Function CreatePopupControl() As Control
            Return Properties.PopupControl
        End Function
        Protected Overrides Sub OnPopupClosed()
            Properties.RaiseQueryResultValue(Me)
        End Sub
    End Class

    ''' <summary>A text editor showing a link; Ctrl+click or double-click raises OpenLink, then starts the link.</summary>
    Public Class HyperLinkEdit
        Inherits TextEdit
        Public Sub New()
            TextColor = Color.Blue
            Box.Cursor = Cursors.Hand
            AddHandler Box.DoubleClick, Sub() ShowBrowser()
            AddHandler Box.MouseUp, Sub(s, e) If ModifierKeys = Keys.Control Then ShowBrowser()
        End Sub
        Protected Overrides Function CreateProperties() As RepositoryItem
            Return New RepositoryItemHyperLinkEdit
        End Function
        Public Shadows ReadOnly Property Properties As RepositoryItemHyperLinkEdit
            Get
                Return DirectCast(fProps, RepositoryItemHyperLinkEdit)
            End Get
        End Property
        Friend Overrides Sub OnPropertiesChanged()
            MyBase.OnPropertiesChanged()
            Box.Font = New Font(Box.Font, Box.Font.Style Or FontStyle.Underline)
        End Sub
        Public Custom Event OpenLink As OpenLinkEventHandler
            AddHandler(value As OpenLinkEventHandler)
                AddHandler Properties.OpenLink, value
            End AddHandler
            RemoveHandler(value As OpenLinkEventHandler)
                RemoveHandler Properties.OpenLink, value
            End RemoveHandler
            RaiseEvent(sender As Object, e As OpenLinkEventArgs)
            End RaiseEvent
        End Event
        Public Sub ShowBrowser()
            If EditValue Is Nothing OrElse EditValue.ToString() = "" Then Return
            Properties.RaiseOpenLink(Me)
            Try
                Process.Start(EditValue.ToString())
            Catch ex As Exception
                XtraMessageBox.Show(ex.Message, "Open Link")
            End Try
        End Sub
    End Class

    ''' <summary>A check box; its value is ValueChecked or ValueUnchecked.</summary>
    Public Class CheckEdit
        Inherits BaseEdit
        Private ReadOnly fBox As New CheckBox With {.Dock = DockStyle.Fill}
        Private fInternal As Boolean
        Public Sub New()
            Controls.Add(fBox)
            MyBase.EditValue = False
            AddHandler fBox.CheckedChanged, Sub()
                                                If fInternal Then Return
                                                EditValue = If(fBox.Checked, Properties.ValueChecked, Properties.ValueUnchecked)
                                            End Sub
            AddHandler fBox.Click, Sub() OnClick(EventArgs.Empty)
        End Sub
        Protected Overrides Function CreateProperties() As RepositoryItem
            Return New RepositoryItemCheckEdit
        End Function
        Public Shadows ReadOnly Property Properties As RepositoryItemCheckEdit
            Get
                Return DirectCast(fProps, RepositoryItemCheckEdit)
            End Get
        End Property
        Public Property Checked As Boolean
            Get
                Return Object.Equals(EditValue, Properties.ValueChecked) OrElse (TypeOf EditValue Is Boolean AndAlso CBool(EditValue))
            End Get
            Set(value As Boolean)
                EditValue = If(value, Properties.ValueChecked, Properties.ValueUnchecked)
            End Set
        End Property
        Protected Overrides Sub UpdateDisplay()
            fInternal = True
            fBox.Checked = Checked
            fInternal = False
        End Sub
        Protected Overrides Sub OnEditValueChanged()
            UpdateDisplay()
            MyBase.OnEditValueChanged()
        End Sub
        Friend Overrides Sub OnPropertiesChanged()
            MyBase.OnPropertiesChanged()
            fBox.Text = Properties.Caption
            fBox.AutoCheck = Not fProps.ReadOnly
        End Sub
        Public Overrides Property Text As String
            Get
                Return Properties.Caption
            End Get
            Set(value As String)
                Properties.Caption = value
                fBox.Text = value
            End Set
        End Property
    End Class

    ''' <summary>A group of radio buttons built from Properties.Items; EditValue is the chosen item's value.</summary>
    Public Class RadioGroup
        Inherits BaseEdit
        Private ReadOnly fPanel As New FlowLayoutPanel With {.Dock = DockStyle.Fill}
        Private fInternal As Boolean
        Private fIndex As Integer = -1
        Public Event SelectedIndexChanged As EventHandler
        Public Sub New()
            Controls.Add(fPanel)
            AddHandler Properties.Items.CollectionChanged, Sub() BuildItems()
        End Sub
        Protected Overrides Function CreateProperties() As RepositoryItem
            Return New RepositoryItemRadioGroup
        End Function
        Public Shadows ReadOnly Property Properties As RepositoryItemRadioGroup
            Get
                Return DirectCast(fProps, RepositoryItemRadioGroup)
            End Get
        End Property
        Private Sub BuildItems()
            For Each c In fPanel.Controls.Cast(Of Control)().ToList()
                c.Dispose()
            Next
            fPanel.FlowDirection = If(Properties.Columns = 1, FlowDirection.TopDown, FlowDirection.LeftToRight)
            For i = 0 To Properties.Items.Count - 1
                Dim index = i
                Dim rb As New RadioButton With {.Text = Properties.Items(i).Description, .AutoSize = True}
                AddHandler rb.CheckedChanged, Sub() If rb.Checked AndAlso Not fInternal Then SelectedIndex = index
                fPanel.Controls.Add(rb)
            Next
            fIndex = SelectedIndex
            UpdateDisplay()
        End Sub
        Public Property SelectedIndex As Integer
            Get
                For i = 0 To Properties.Items.Count - 1
                    Dim v = Properties.Items(i).Value
                    If Object.Equals(v, EditValue) OrElse (v IsNot Nothing AndAlso EditValue IsNot Nothing AndAlso v.ToString() = EditValue.ToString()) Then Return i
                Next
                Return -1
            End Get
            Set(value As Integer)
                EditValue = If(value >= 0 AndAlso value < Properties.Items.Count, Properties.Items(value).Value, Nothing)
            End Set
        End Property
        Protected Overrides Sub UpdateDisplay()
            fInternal = True
            Dim sel = SelectedIndex
            For i = 0 To fPanel.Controls.Count - 1
                DirectCast(fPanel.Controls(i), RadioButton).Checked = i = sel
            Next
            fInternal = False
        End Sub
        ''' <summary>SelectedIndexChanged follows a real change of the chosen item (not a value without an item yet).</summary>
        Protected Overrides Sub OnEditValueChanged()
            UpdateDisplay()
            MyBase.OnEditValueChanged()
            Dim i = SelectedIndex
            If i = fIndex Then Return
            fIndex = i
            RaiseEvent SelectedIndexChanged(Me, EventArgs.Empty)
        End Sub
        Friend Overrides Sub OnPropertiesChanged()
            MyBase.OnPropertiesChanged()
            fPanel.Enabled = Not fProps.ReadOnly
        End Sub
    End Class

    ''' <summary>Shows a picture; EditValue is the picture as a byte array (or an Image when so stored).</summary>
    Public Class PictureEdit
        Inherits BaseEdit
        Private ReadOnly fPic As New PictureBox With {.Dock = DockStyle.Fill, .SizeMode = PictureBoxSizeMode.CenterImage, .BorderStyle = Windows.Forms.BorderStyle.FixedSingle}
        Private ReadOnly fMenu As ContextMenuStrip
        Public Sub New()
            Controls.Add(fPic)
            Dim menu As New ContextMenuStrip
            menu.Items.Add("Load...", Nothing, Sub() LoadImage())
            menu.Items.Add("Clear", Nothing, Sub() If Not fProps.ReadOnly Then EditValue = Nothing)
            fMenu = menu
            AddHandler Disposed, Sub() menu.Dispose()
            AddHandler fPic.DoubleClick, Sub() OnDoubleClick(EventArgs.Empty)
            AddHandler fPic.Click, Sub() OnClick(EventArgs.Empty)
        End Sub
        Protected Overrides Function CreateProperties() As RepositoryItem
            Return New RepositoryItemPictureEdit
        End Function
        Public Shadows ReadOnly Property Properties As RepositoryItemPictureEdit
            Get
                Return DirectCast(fProps, RepositoryItemPictureEdit)
            End Get
        End Property
        Public Property Image As Image
            Get
                Return fPic.Image
            End Get
            Set(value As Image)
                If value Is Nothing Then
                    EditValue = value
                Else
                    Using ms As New IO.MemoryStream
                        value.Save(ms, Imaging.ImageFormat.Png)
                        EditValue = ms.ToArray()
                    End Using
                End If
            End Set
        End Property
        Public Sub LoadImage()
            If fProps.ReadOnly Then Return
            Using d As New OpenFileDialog With {.Filter = "Images|*.bmp;*.jpg;*.jpeg;*.gif;*.png;*.tif;*.tiff|All files|*.*"}
                If d.ShowDialog(Me) = DialogResult.OK Then Image = System.Drawing.Image.FromFile(d.FileName)
            End Using
        End Sub
        Protected Overrides Sub UpdateDisplay()
            Dim v = EditValue
            If TypeOf v Is Byte() AndAlso DirectCast(v, Byte()).Length > 0 Then
                Try
                    fPic.Image = System.Drawing.Image.FromStream(New IO.MemoryStream(DirectCast(v, Byte())))
                Catch ex As ArgumentException
                    fPic.Image = Nothing
                End Try
            Else
                fPic.Image = TryCast(v, Image)
            End If
        End Sub
        Protected Overrides Sub OnEditValueChanged()
            UpdateDisplay()
            MyBase.OnEditValueChanged()
        End Sub
        Friend Overrides Sub OnPropertiesChanged()
            MyBase.OnPropertiesChanged()
            fPic.ContextMenuStrip = If(Properties.ShowMenu, fMenu, Nothing)
        End Sub
    End Class

End Namespace
