' Stand-in for DevExpress editor settings (DevExpress.XtraEditors.Repository, .Controls, .Mask): the repository
' items that hold an editor's properties and events (shared by a form editor and by grid columns), the editor
' buttons and list items, and the edit mask.
Imports System.ComponentModel
Imports System.Drawing
Imports System.Windows.Forms
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Mask

Namespace DevExpress.XtraEditors.Mask
    Public Enum MaskType
        None
        Numeric
        DateTime
    End Enum

    ''' <summary>The edit mask: its type decides the editor's value type (Decimal or Date), EditMask its format.</summary>
    Public Class MaskProperties
        Public Property MaskType As MaskType
        Public Property EditMask As String = ""
        Public Property UseMaskAsDisplayFormat As Boolean
        Public Property SaveLiteral As Boolean = True
        Public Property IgnoreMaskBlank As Boolean = True
        Public Property ShowPlaceHolders As Boolean = True
    End Class
End Namespace

Namespace DevExpress.XtraEditors.Controls

    Public Enum BorderStyles
        [Default]
        NoBorder
    End Enum
    Public Enum ButtonPredefines
        Glyph = -5
        Close = 0
        Down
        Ellipsis
        Combo
        SpinUp
        SpinDown
    End Enum
    Public Enum TextEditStyles
        Standard
        DisableTextEditor
        HideTextEditor
    End Enum
    Public Enum ShowDropDown
        SingleClick
        Never
    End Enum
    Public Enum PictureStoreMode
        ByteArray
    End Enum
    Public Enum DateEditCalendarViewType
        MonthInfo
    End Enum

    ''' <summary>A button shown at the right of a button editor.</summary>
    Public Class EditorButton
        Public Property Kind As ButtonPredefines = ButtonPredefines.Ellipsis
        Public Property Caption As String = ""
        Public Property Width As Integer = -1
        Public Property Enabled As Boolean = True
        Public Property Visible As Boolean = True
        Public Property Image As Image
        Public Sub New()
        End Sub
        Public Sub New(kind As ButtonPredefines)
            Me.Kind = kind
        End Sub
        ''' <summary>
        ''' isLeft and imageAlignment are ignored here, unlike DevExpress, where IsLeft puts the
        ''' button at the editor's left and the alignment places its image.
        ''' </summary>
        Public Sub New(kind As ButtonPredefines, caption As String, width As Integer, enabled As Boolean, visible As Boolean,
                       isLeft As Boolean, imageAlignment As HorzAlignment, image As Image)
            Me.Kind = kind : Me.Caption = caption : Me.Width = width : Me.Enabled = enabled
            Me.Visible = visible : Me.Image = image
        End Sub
        ''' <summary>What the button shows.</summary>
        Public ReadOnly Property DisplayText As String
            Get
                If Caption <> "" Then Return Caption
                Select Case Kind
                    Case ButtonPredefines.Combo, ButtonPredefines.Down : Return "▾"
                    Case ButtonPredefines.Close : Return "×"
                    Case ButtonPredefines.SpinUp : Return "▴"
                    Case Else : Return "…"
                End Select
            End Get
        End Property
    End Class

    Public Class EditorButtonCollection
        Inherits ItemCollection(Of EditorButton)
    End Class

    ''' <summary>
    ''' This stub's arguments carry no data, unlike DevExpress, whose arguments give the pressed
    ''' Button, so a ButtonClick handler here cannot tell which button was clicked.
    ''' </summary>
    Public Class ButtonPressedEventArgs
        Inherits EventArgs
    End Class
    Public Delegate Sub ButtonPressedEventHandler(sender As Object, e As ButtonPressedEventArgs)

    Public Class OpenLinkEventArgs
        Inherits EventArgs
    End Class
    Public Delegate Sub OpenLinkEventHandler(sender As Object, e As OpenLinkEventArgs)

    ''' <summary>
    ''' This stub's arguments carry no data, unlike DevExpress, whose arguments have a Value
    ''' property that a handler sets to give the editor its result.
    ''' </summary>
    Public Class QueryResultValueEventArgs
        Inherits EventArgs
    End Class
    Public Delegate Sub QueryResultValueEventHandler(sender As Object, e As QueryResultValueEventArgs)

    ''' <summary>An item of a combo box list.</summary>
    Public Class ComboBoxItem
        Public Property Value As Object
        Public Sub New(value As Object)
            Me.Value = value
        End Sub
        Public Overrides Function ToString() As String
            Return If(Value Is Nothing, "", Value.ToString())
        End Function
    End Class

    ''' <summary>An item of an image combo box: the text shown and the value it stands for.</summary>
    Public Class ImageComboBoxItem
        Public Property Description As String
        Public Property Value As Object
        Public Sub New(description As String)
            Me.Description = description : Value = description
        End Sub
        ''' <summary>
        ''' imageIndex is ignored in this stub, unlike DevExpress, where the item keeps it as
        ''' ImageIndex to pick its picture from the editor's SmallImages.
        ''' </summary>
        Public Sub New(description As String, value As Object, imageIndex As Integer)
            Me.Description = description : Me.Value = value
        End Sub
        Public Overrides Function ToString() As String
            Return Description
        End Function
    End Class

    ''' <summary>A choice of a radio group: its value and caption.</summary>
    Public Class RadioGroupItem
        Public Property Value As Object
        Public Property Description As String
        Public Sub New(value As Object, description As String)
            Me.Value = value : Me.Description = description
        End Sub
    End Class

    ''' <summary>A list that tells its owner when it changes.</summary>
    Public Class ItemCollection(Of T)
        Inherits System.Collections.ObjectModel.Collection(Of T)
        Public Event CollectionChanged As EventHandler
        ''' <summary>
        ''' Each added item raises CollectionChanged once here, so adding three items raises it
        ''' three times.
        ''' </summary>
        Public Sub AddRange(items As IEnumerable)
            For Each o In items
                Add(CType(o, T))
            Next
        End Sub
        ''' <summary>
        ''' BeginUpdate and EndUpdate do nothing in this stub, unlike DevExpress, where changes made
        ''' between them are held back and announced once at EndUpdate.
        ''' </summary>
        Public Sub BeginUpdate()
        End Sub
        Public Sub EndUpdate()
        End Sub
        Protected Overrides Sub InsertItem(index As Integer, item As T)
            MyBase.InsertItem(index, item)
            RaiseEvent CollectionChanged(Me, EventArgs.Empty)
        End Sub
        Protected Overrides Sub RemoveItem(index As Integer)
            MyBase.RemoveItem(index)
            RaiseEvent CollectionChanged(Me, EventArgs.Empty)
        End Sub
        Protected Overrides Sub SetItem(index As Integer, item As T)
            MyBase.SetItem(index, item)
            RaiseEvent CollectionChanged(Me, EventArgs.Empty)
        End Sub
        Protected Overrides Sub ClearItems()
            MyBase.ClearItems()
            RaiseEvent CollectionChanged(Me, EventArgs.Empty)
        End Sub
    End Class
    Public Class ComboBoxItemCollection
        Inherits ItemCollection(Of Object)
    End Class
    Public Class ImageComboBoxItemCollection
        Inherits ItemCollection(Of ImageComboBoxItem)
    End Class
    Public Class RadioGroupItemCollection
        Inherits ItemCollection(Of RadioGroupItem)
    End Class

End Namespace

Namespace DevExpress.XtraEditors.Repository

    ''' <summary>Settings and events of an editor; a grid column uses one to create its in-place editor.</summary>
    Public Class RepositoryItem
        Inherits Component
        Implements ISupportInitialize
        Public Property Name As String
        Public Property Appearance As New AppearanceObject
        Public Property AutoHeight As Boolean = True
        Private fReadOnly As Boolean
        Public Property [ReadOnly] As Boolean
            Get
                Return fReadOnly
            End Get
            Set(value As Boolean)
                fReadOnly = value
                OwnerEdit?.OnPropertiesChanged()
            End Set
        End Property
        Public Property BorderStyle As BorderStyles
        Public Property NullText As String = ""
        Public Property DisplayFormat As New FormatInfo
        Public Property EditFormat As New FormatInfo
        ''' <summary>The editor the item belongs to (Nothing for a repository item of a grid).</summary>
        Public Property OwnerEdit As BaseEdit
        ''' <summary>Creates an editor of this item's kind that uses this item's settings and events.</summary>
        Public Function CreateEditor() As BaseEdit
            Dim e = NewEditor()
            e.SetProperties(Me)
            Return e
        End Function
        Protected Overridable Function NewEditor() As BaseEdit
            Return New TextEdit
        End Function
        ''' <summary>The text shown for a value (grids use this for cells).</summary>
        Public Overridable Function GetDisplayText(value As Object) As String
            If value Is Nothing OrElse TypeOf value Is DBNull Then Return ""
            Return DisplayFormat.GetDisplayText(value)
        End Function
        ''' <summary>The value an editor keeps for a value set by code.</summary>
        Public Overridable Function ConvertValue(value As Object) As Object
            Return value
        End Function
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
        ''' <summary>
        ''' BeginUpdate does nothing in this stub, unlike DevExpress, where it holds back change
        ''' notices until EndUpdate. Here only the ReadOnly setter and EndUpdate call the owner
        ''' editor's OnPropertiesChanged, so other property sets reach it only through a later
        ''' EndUpdate.
        ''' </summary>
        Public Sub BeginUpdate()
        End Sub
        Public Sub EndUpdate()
            OwnerEdit?.OnPropertiesChanged()
        End Sub
    End Class

    Public Class RepositoryItemTextEdit
        Inherits RepositoryItem
        Public ReadOnly Property Mask As New MaskProperties
        Public Property MaxLength As Integer
        Protected Overrides Function NewEditor() As BaseEdit
            Return New TextEdit
        End Function
        Public Overrides Function GetDisplayText(value As Object) As String
            If value Is Nothing OrElse TypeOf value Is DBNull Then Return ""
            If Mask.MaskType <> MaskType.None AndAlso (Mask.UseMaskAsDisplayFormat OrElse DisplayFormat.FormatString = "") AndAlso TypeOf value Is IFormattable Then
                ' A "d" numeric mask shows whole numbers, also for a Decimal or Double value.
                If Mask.MaskType = MaskType.Numeric AndAlso Mask.EditMask.StartsWith("d", StringComparison.OrdinalIgnoreCase) Then value = Convert.ToInt64(value)
                Return DirectCast(value, IFormattable).ToString(Mask.EditMask, Nothing)
            End If
            Return MyBase.GetDisplayText(value)
        End Function
        Public Overrides Function ConvertValue(value As Object) As Object
            If TypeOf value Is DBNull Then value = Nothing
            If value Is Nothing OrElse Mask.MaskType = MaskType.None Then Return value
            If TypeOf value Is String Then Return ParseText(CStr(value))
            If Mask.MaskType = MaskType.Numeric AndAlso TypeOf value IsNot Decimal AndAlso TypeOf value IsNot Date Then
                Try
                    Return Convert.ToDecimal(value)
                Catch ex As Exception
                    Return value
                End Try
            End If
            Return value
        End Function
        ''' <summary>The value for a text: Decimal or Date (Nothing when empty) under a numeric or date mask, else the text.</summary>
        Public Overridable Function ParseText(text As String) As Object
            Select Case Mask.MaskType
                Case MaskType.Numeric
                    Dim t = text.Trim()
                    If t = "" Then Return Nothing
                    Dim pct = t.Contains("%")
                    Dim d As Decimal
                    If Not Decimal.TryParse(t.Replace("%", "").Trim(), Globalization.NumberStyles.Any, Nothing, d) Then Return Nothing
                    Return If(pct OrElse Mask.EditMask.StartsWith("p", StringComparison.OrdinalIgnoreCase), d / 100D, d)
                Case MaskType.DateTime
                    Dim d As Date
                    If Mask.EditMask <> "" AndAlso Date.TryParseExact(text.Trim(), Mask.EditMask, Nothing, Globalization.DateTimeStyles.None, d) Then Return d
                    If Date.TryParse(text.Trim(), d) Then Return d
                    Return Nothing
            End Select
            Return text
        End Function
    End Class

    Public Class RepositoryItemMemoEdit
        Inherits RepositoryItemTextEdit
        Protected Overrides Function NewEditor() As BaseEdit
            Return New MemoEdit
        End Function
    End Class

    Public Class RepositoryItemButtonEdit
        Inherits RepositoryItemTextEdit
        Public ReadOnly Property Buttons As New EditorButtonCollection
        Public Property TextEditStyle As TextEditStyles
        Public Event ButtonClick As ButtonPressedEventHandler
        Friend Sub RaiseButtonClick(sender As Object, e As ButtonPressedEventArgs)
            RaiseEvent ButtonClick(sender, e)
        End Sub
        Protected Overrides Function NewEditor() As BaseEdit
            Return New ButtonEdit
        End Function
    End Class

    Public Class RepositoryItemPopupBase
        Inherits RepositoryItemButtonEdit
        Public Property ShowPopupShadow As Boolean = True
        Public Property ShowDropDown As ShowDropDown
        Public Property CloseOnOuterMouseClick As Boolean = True
        Public Property CloseOnLostFocus As Boolean = True
        Public Event QueryPopUp As CancelEventHandler
        Friend Function RaiseQueryPopUp(sender As Object) As Boolean
            Dim e As New CancelEventArgs
            RaiseEvent QueryPopUp(sender, e)
            Return Not e.Cancel
        End Function
    End Class

    Public Class RepositoryItemComboBox
        Inherits RepositoryItemPopupBase
        Public ReadOnly Property Items As New ComboBoxItemCollection
        Public Property DropDownRows As Integer = 7
        Public Property Sorted As Boolean
        Public Event SelectedValueChanged As EventHandler
        Friend Sub RaiseSelectedIndexChanged(sender As Object)
            RaiseEvent SelectedValueChanged(sender, EventArgs.Empty)
        End Sub
        Protected Overrides Function NewEditor() As BaseEdit
            Return New ComboBoxEdit
        End Function
    End Class

    Public Class RepositoryItemImageComboBox
        Inherits RepositoryItemComboBox
        Public Shadows ReadOnly Property Items As New ImageComboBoxItemCollection
        Public Property SmallImages As Object
        Public Function GetItem(value As Object) As ImageComboBoxItem
            Return Items.FirstOrDefault(Function(i) Object.Equals(i.Value, value) OrElse
                (i.Value IsNot Nothing AndAlso value IsNot Nothing AndAlso i.Value.ToString() = value.ToString()))
        End Function
        Public Overrides Function GetDisplayText(value As Object) As String
            Dim i = GetItem(value)
            Return If(i Is Nothing, MyBase.GetDisplayText(value), i.Description)
        End Function
        Public Overrides Function ParseText(text As String) As Object
            Dim i = Items.FirstOrDefault(Function(x) x.Description = text)
            Return If(i Is Nothing, Nothing, i.Value)
        End Function
        Protected Overrides Function NewEditor() As BaseEdit
            Return New ImageComboBoxEdit
        End Function
    End Class

    Public Class RepositoryItemDateEdit
        Inherits RepositoryItemPopupBase
        Public ReadOnly Property VistaTimeProperties As New RepositoryItemTimeEdit
        Public Property VistaDisplayMode As DefaultBoolean
        Public Sub New()
            Mask.MaskType = MaskType.DateTime
            Mask.EditMask = "d"
            Mask.UseMaskAsDisplayFormat = True
            DisplayFormat.FormatType = FormatType.DateTime
            DisplayFormat.FormatString = "d"
            EditFormat.FormatType = FormatType.DateTime
            EditFormat.FormatString = "d"
        End Sub
        Public Overrides Function GetDisplayText(value As Object) As String
            If TypeOf value Is Date AndAlso DisplayFormat.FormatString <> "" Then Return DisplayFormat.GetDisplayText(value)
            Return MyBase.GetDisplayText(value)
        End Function
        Public Overrides Function ParseText(text As String) As Object
            Dim d As Date
            If Date.TryParse(text.Trim(), d) Then Return d
            Return MyBase.ParseText(text)
        End Function
        Protected Overrides Function NewEditor() As BaseEdit
            Return New DateEdit
        End Function
    End Class

    Public Class RepositoryItemTimeEdit
        Inherits RepositoryItemButtonEdit
        Public Sub New()
            Mask.MaskType = MaskType.DateTime
            Mask.EditMask = "t"
            Mask.UseMaskAsDisplayFormat = True
        End Sub
    End Class

    Public Class RepositoryItemSpinEdit
        Inherits RepositoryItemButtonEdit
        Public Property MinValue As Decimal
        Public Property MaxValue As Decimal
        Public Property Increment As Decimal = 1D
        Public Property IsFloatValue As Boolean = True
        Public Sub New()
            Mask.MaskType = MaskType.Numeric
            Mask.EditMask = "G29"
        End Sub
        Public Function Clamp(d As Decimal) As Decimal
            If MaxValue > MinValue Then d = Math.Max(MinValue, Math.Min(MaxValue, d))
            Return d
        End Function
        Protected Overrides Function NewEditor() As BaseEdit
            Return New SpinEdit
        End Function
    End Class

    Public Class RepositoryItemCalcEdit
        Inherits RepositoryItemPopupBase
        Public Property Precision As Integer = 2
        Public Sub New()
            Mask.MaskType = MaskType.Numeric
            Mask.EditMask = "n"
        End Sub
        Protected Overrides Function NewEditor() As BaseEdit
            Return New CalcEdit
        End Function
    End Class

    Public Class RepositoryItemMemoExEdit
        Inherits RepositoryItemPopupBase
        Protected Overrides Function NewEditor() As BaseEdit
            Return New MemoExEdit
        End Function
    End Class

    Public Class RepositoryItemPopupContainerEdit
        Inherits RepositoryItemPopupBase
        Public Property PopupControl As PopupContainerControl
        Public Property ShowPopupCloseButton As Boolean = True
        Public Event QueryResultValue As QueryResultValueEventHandler
        Friend Sub RaiseQueryResultValue(sender As Object)
            RaiseEvent QueryResultValue(sender, New QueryResultValueEventArgs)
        End Sub
        Protected Overrides Function NewEditor() As BaseEdit
            Return New PopupContainerEdit
        End Function
    End Class

    Public Class RepositoryItemHyperLinkEdit
        Inherits RepositoryItemTextEdit
        Public Event OpenLink As OpenLinkEventHandler
        Friend Sub RaiseOpenLink(sender As Object)
            RaiseEvent OpenLink(sender, New OpenLinkEventArgs)
        End Sub
        Protected Overrides Function NewEditor() As BaseEdit
            Return New HyperLinkEdit
        End Function
    End Class

    Public Class RepositoryItemCheckEdit
        Inherits RepositoryItem
        Public Property Caption As String = ""
        Public Property ValueChecked As Object = True
        Public Property ValueUnchecked As Object = False
        Public Overrides Function GetDisplayText(value As Object) As String
            Return If(Object.Equals(value, ValueChecked), "Checked", "Unchecked")
        End Function
        Protected Overrides Function NewEditor() As BaseEdit
            Return New CheckEdit
        End Function
    End Class

    Public Class RepositoryItemRadioGroup
        Inherits RepositoryItem
        Public ReadOnly Property Items As New RadioGroupItemCollection
        Public Property Columns As Integer
        Protected Overrides Function NewEditor() As BaseEdit
            Return New RadioGroup
        End Function
    End Class

    Public Class RepositoryItemPictureEdit
        Inherits RepositoryItem
        Public Property PictureStoreMode As PictureStoreMode
        Public Property ShowMenu As Boolean = True
        Protected Overrides Function NewEditor() As BaseEdit
            Return New PictureEdit
        End Function
    End Class

    Public Class RepositoryItemMarqueeProgressBar
        Inherits RepositoryItem
    End Class

End Namespace
