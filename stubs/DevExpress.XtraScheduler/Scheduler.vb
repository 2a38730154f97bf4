' Stand-in for the DevExpress scheduler (XtraScheduler, .UI): a storage that reads appointments from a bound
' list through field mappings, a day / week / month / timeline calendar that shows and selects them, a date navigator,
' and the label and status editors. Written from this program's calls only.
Imports System.ComponentModel
Imports System.Drawing
Imports System.Drawing.Printing
Imports System.Windows.Forms

Namespace DevExpress.XtraScheduler

    Public Enum SchedulerViewType
        Day
        Week
        Month
        Timeline
        WorkWeek
    End Enum
    Public Enum AppointmentStatusType
        Free
        Tentative
        Busy
        OutOfOffice
        Custom
    End Enum
    Public Enum AppointmentType
        Normal
        Pattern
        Occurrence
        ChangedOccurrence
    End Enum
    Public Enum AppointmentTimeVisibility
        Never
    End Enum
    Public Enum UsedAppointmentType
        None
        All
    End Enum
    Public Enum ToolTipVisibility
        Standard
    End Enum

    ''' <summary>A coloured, named mark of an appointment (base of labels and statuses).</summary>
    Public MustInherit Class AppointmentMarkBase
        Public Property Color As Color
        Public Property DisplayName As String
        Public Function CreateBitmap(width As Integer, height As Integer) As Bitmap
            Dim b As New Bitmap(width, height)
            Using g = Graphics.FromImage(b), br As New SolidBrush(Color)
                g.FillRectangle(br, 0, 0, width - 1, height - 1)
                g.DrawRectangle(Pens.Gray, 0, 0, width - 1, height - 1)
            End Using
            Return b
        End Function
        Public Overrides Function ToString() As String
            Return DisplayName
        End Function
    End Class

    Public Class AppointmentLabel
        Inherits AppointmentMarkBase
        Public Sub New(color As Color, displayName As String)
            Me.New(color, displayName, displayName)
        End Sub
        Public Sub New(color As Color, displayName As String, menuCaption As String)
            ' The menu caption argument is ignored and no MenuCaption property is kept, unlike the
            ' library's AppointmentLabel, which stores it separately from the display name.
            Me.Color = color : Me.DisplayName = displayName
        End Sub
    End Class

    Public Class AppointmentStatus
        Inherits AppointmentMarkBase
        Public Sub New(type As AppointmentStatusType, displayName As String)
            Me.New(type, Color.White, displayName, displayName)
        End Sub
        Public Sub New(type As AppointmentStatusType, color As Color, displayName As String)
            Me.New(type, color, displayName, displayName)
        End Sub
        Public Sub New(type As AppointmentStatusType, color As Color, displayName As String, menuCaption As String)
            ' The status type and menu caption are dropped, so only the colour and display name
            ' survive, whereas the library's AppointmentStatus keeps its Type and MenuCaption.
            Me.Color = color : Me.DisplayName = displayName
        End Sub
    End Class

    ''' <summary>A list of marks that tells the editors showing it when it changes.</summary>
    Public Class AppointmentMarkCollection(Of T)
        Inherits System.Collections.ObjectModel.Collection(Of T)
        Public Event Changed As EventHandler
        Protected Overrides Sub InsertItem(index As Integer, item As T)
            MyBase.InsertItem(index, item) : RaiseEvent Changed(Me, EventArgs.Empty)
        End Sub
        Protected Overrides Sub RemoveItem(index As Integer)
            MyBase.RemoveItem(index) : RaiseEvent Changed(Me, EventArgs.Empty)
        End Sub
        Protected Overrides Sub ClearItems()
            MyBase.ClearItems() : RaiseEvent Changed(Me, EventArgs.Empty)
        End Sub
    End Class
    Public Class AppointmentLabelCollection
        Inherits AppointmentMarkCollection(Of AppointmentLabel)
    End Class
    Public Class AppointmentStatusCollection
        Inherits AppointmentMarkCollection(Of AppointmentStatus)
    End Class

    ''' <summary>Names of the data-source fields the appointment values are read from.</summary>
    Public Class AppointmentMappingInfo
        Public Property Start As String = ""
        Public Property [End] As String = ""
        Public Property Subject As String = ""
        Public Property Description As String = ""
        Public Property Status As String = ""
        Public Property Label As String = ""
        Public Property Type As String = ""
    End Class

    ''' <summary>One appointment: the values read from its row of the bound list.</summary>
    Public Class Appointment
        Friend Row As Object
        Friend Storage As AppointmentStorage
        Public Property Start As Date
        Public Property [End] As Date
        Public Property Subject As String = ""
        Public Property StatusId As Integer
        Public Property LabelId As Integer
        Public Property Type As AppointmentType
        ''' <summary>The bound row (entity) this appointment was read from.</summary>
        Public Function GetRow(storage As SchedulerStorage) As Object
            Return Row
        End Function
        ''' <summary>Deletes this appointment from its storage, as the storage's Remove does.</summary>
        Public Sub Delete()
            Storage?.Remove(Me)
        End Sub
        ''' <summary>Recurrence is never expanded here, so an appointment stands for its own series.</summary>
        Public ReadOnly Property IsRecurring As Boolean
            Get
                Return Type = AppointmentType.Occurrence OrElse Type = AppointmentType.ChangedOccurrence
            End Get
        End Property
        Public ReadOnly Property RecurrencePattern As Appointment
            Get
                Return If(IsRecurring, Me, Nothing)
            End Get
        End Property
    End Class

    Public Class AppointmentBaseCollection
        Inherits System.Collections.ObjectModel.Collection(Of Appointment)
    End Class

    Public Class PersistentObjectCancelEventArgs
        Inherits CancelEventArgs
        ''' <summary>The appointment that is about to be deleted.</summary>
        Public ReadOnly Property [Object] As Object
        Public Sub New(obj As Object)
            [Object] = obj
        End Sub
    End Class
    Public Delegate Sub PersistentObjectCancelEventHandler(sender As Object, e As PersistentObjectCancelEventArgs)

    Public Class AppointmentFormEventArgs
        Inherits EventArgs
        Public Property Handled As Boolean
    End Class
    Public Delegate Sub AppointmentFormEventHandler(sender As Object, e As AppointmentFormEventArgs)

    ''' <summary>What a tooltip shown over an appointment describes (kept in this namespace: files that import it also write Drawing.Color).</summary>
    Public Class AppointmentViewInfo
        Public ReadOnly Property Appointment As Appointment
        Public Sub New(apt As Appointment)
            Appointment = apt
        End Sub
    End Class

    ''' <summary>The appointments of a storage, read from DataSource (a list, list source or binding source) through Mappings.</summary>
    Public Class AppointmentStorage
        Private ReadOnly owner As SchedulerStorage
        Public ReadOnly Items As New List(Of Appointment)
        Private source As Object
        Private bound As IBindingList
        Public ReadOnly Property Mappings As New AppointmentMappingInfo
        Public ReadOnly Property Labels As New AppointmentLabelCollection
        Public ReadOnly Property Statuses As New AppointmentStatusCollection
        Friend Sub New(owner As SchedulerStorage)
            Me.owner = owner
        End Sub
        Public Property DataSource As Object
            Get
                Return source
            End Get
            Set(value As Object)
                If bound IsNot Nothing Then RemoveHandler bound.ListChanged, AddressOf OnListChanged
                source = value
                bound = TryCast(List, IBindingList)
                If bound IsNot Nothing Then AddHandler bound.ListChanged, AddressOf OnListChanged
                Reload()
            End Set
        End Property
        Friend ReadOnly Property List As IList
            Get
                If source Is Nothing Then Return Nothing
                Return TryCast(ListBindingHelper.GetList(source), IList)
            End Get
        End Property
        Private Sub OnListChanged(sender As Object, e As ListChangedEventArgs)
            Reload()
        End Sub
        Friend ReadOnly Property All As List(Of Appointment)
            Get
                Return items
            End Get
        End Property
        ''' <summary>Reads every row of the bound list again.</summary>
        Friend Sub Reload()
            items.Clear()
            Dim l = List
            If l IsNot Nothing Then
                For Each row In l
                    Dim a As New Appointment With {.Row = row, .Storage = Me}
                    a.Start = CDate(If(Read(row, Mappings.Start), Date.MinValue))
                    a.End = CDate(If(Read(row, Mappings.End), a.Start))
                    If a.End < a.Start Then a.End = a.Start
                    a.Subject = CStr(If(Read(row, Mappings.Subject), ""))
                    a.StatusId = CInt(If(Read(row, Mappings.Status), 0))
                    a.LabelId = CInt(If(Read(row, Mappings.Label), 0))
                    a.Type = CType(CInt(If(Read(row, Mappings.Type), 0)), AppointmentType)
                    items.Add(a)
                Next
            End If
            owner.OnChanged()
        End Sub
        Private Shared Function Read(row As Object, field As String) As Object
            If String.IsNullOrEmpty(field) OrElse row Is Nothing Then Return Nothing
            Dim p = TypeDescriptor.GetProperties(row).Find(field, True)
            If p Is Nothing Then Return Nothing
            Dim v = p.GetValue(row)
            Return If(TypeOf v Is DBNull, Nothing, v)
        End Function
        ''' <summary>Deletes an appointment: raises the cancelable AppointmentDeleting, then removes its row from the list.</summary>
        Public Sub Remove(apt As Appointment)
            If owner.RaiseDeleting(apt) Then Exit Sub
            Dim l = List
            If l IsNot Nothing AndAlso l.Contains(apt.Row) Then l.Remove(apt.Row)
            If bound Is Nothing Then Reload()
        End Sub
    End Class

    ''' <summary>Holds the appointments that scheduler controls and label/status editors show.</summary>
    Public Class SchedulerStorage
        Inherits Component
        Implements ISupportInitialize
        Public ReadOnly Property Appointments As AppointmentStorage
        Public Event AppointmentDeleting As PersistentObjectCancelEventHandler
        Friend Event Changed As EventHandler
        Public Sub New()
            Appointments = New AppointmentStorage(Me)
        End Sub
        Public Sub New(container As IContainer)
            Me.New()
            container.Add(Me)
        End Sub
        ''' <summary>The appointments that overlap the span from start (included) to end (excluded).</summary>
        Public Function GetAppointments(start As Date, [end] As Date) As AppointmentBaseCollection
            Dim r As New AppointmentBaseCollection
            For Each a In Appointments.All
                If a.Start < [end] AndAlso (a.End > start OrElse a.Start >= start) Then r.Add(a)
            Next
            Return r
        End Function
        ''' <summary>Returns True when a handler cancelled the deletion.</summary>
        Friend Function RaiseDeleting(apt As Appointment) As Boolean
            Dim e As New PersistentObjectCancelEventArgs(apt)
            RaiseEvent AppointmentDeleting(Me, e)
            Return e.Cancel
        End Function
        Friend Sub OnChanged()
            RaiseEvent Changed(Me, EventArgs.Empty)
        End Sub
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class TimeRuler
    End Class
    Public Class AppointmentDisplayOptions
        Public Property StartTimeVisibility As AppointmentTimeVisibility
        Public Property EndTimeVisibility As AppointmentTimeVisibility
    End Class
    Public Class SchedulerViewBase
        Public Property Enabled As Boolean = True
        Public ReadOnly Property AppointmentDisplayOptions As New AppointmentDisplayOptions
        Public ReadOnly Property TimeRulers As New List(Of TimeRuler)
    End Class
    Public Class SchedulerViewRepository
        Public ReadOnly Property DayView As New SchedulerViewBase
        Public ReadOnly Property WorkWeekView As New SchedulerViewBase
        Public ReadOnly Property WeekView As New SchedulerViewBase
        Public ReadOnly Property MonthView As New SchedulerViewBase
    End Class
    Public Class SchedulerOptionsBehavior
        Public Property ShowRemindersForm As Boolean = True
    End Class
    Public Class SchedulerOptionsCustomization
        Public Property AllowAppointmentCreate As UsedAppointmentType = UsedAppointmentType.All
        Public Property AllowAppointmentEdit As UsedAppointmentType = UsedAppointmentType.All
        Public Property AllowAppointmentDelete As UsedAppointmentType = UsedAppointmentType.All
    End Class
    Public Class SchedulerOptionsView
        Public Property ToolTipVisibility As ToolTipVisibility
    End Class

    ''' <summary>
    ''' Calendar of the storage's appointments: one cell per day (a day, a work week, a week, six weeks for a month,
    ''' fourteen days for the timeline), each listing its appointments in label colour with a status strip. A click selects
    ''' (Ctrl adds), Delete deletes the selection, a double-click on an appointment raises EditAppointmentFormShowing.
    ''' </summary>
    Public Class SchedulerControl
        Inherits Control
        Implements ISupportInitialize
        Private _storage As SchedulerStorage
        Private _start As Date = Date.Today
        Private _view As SchedulerViewType = SchedulerViewType.Day
        Private ReadOnly hits As New List(Of KeyValuePair(Of Rectangle, Appointment))
        Private hovered As Appointment
        Private ReadOnly tip As New ToolTip
        Public ReadOnly Property SelectedAppointments As New AppointmentBaseCollection
        Public ReadOnly Property Views As New SchedulerViewRepository
        Public ReadOnly Property OptionsBehavior As New SchedulerOptionsBehavior
        Public ReadOnly Property OptionsCustomization As New SchedulerOptionsCustomization
        Public ReadOnly Property OptionsView As New SchedulerOptionsView
        Public Property ToolTipController As DevExpress.Utils.ToolTipController
        Public Event SelectionChanged As EventHandler
        Public Event EditAppointmentFormShowing As AppointmentFormEventHandler
        Friend Event DataChanged As EventHandler

        Public Sub New()
            SetStyle(ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.ResizeRedraw Or ControlStyles.Selectable, True)
            BackColor = Color.White
        End Sub
        Public Property Storage As SchedulerStorage
            Get
                Return _storage
            End Get
            Set(value As SchedulerStorage)
                If _storage IsNot Nothing Then RemoveHandler _storage.Changed, AddressOf OnStorageChanged
                _storage = value
                If _storage IsNot Nothing Then AddHandler _storage.Changed, AddressOf OnStorageChanged
                OnStorageChanged(Me, EventArgs.Empty)
            End Set
        End Property
        Public Property ActiveViewType As SchedulerViewType
            Get
                Return _view
            End Get
            Set(value As SchedulerViewType)
                _view = value : Invalidate()
            End Set
        End Property
        ''' <summary>The first date shown.</summary>
        Public Property Start As Date
            Get
                Return _start
            End Get
            Set(value As Date)
                _start = value.Date : Invalidate()
            End Set
        End Property
        Public Sub GoToToday()
            Start = Date.Today
        End Sub
        Public Sub RefreshData()
            If _storage IsNot Nothing Then _storage.Appointments.Reload()
        End Sub
        ''' <summary>Deletes the selected appointments through the storage; a handler may cancel each.</summary>
        Public Sub DeleteSelectedAppointments()
            If _storage Is Nothing Then Exit Sub
            For Each a In SelectedAppointments.ToList()
                If _storage.Appointments.All.Contains(a) Then _storage.Appointments.Remove(a)
            Next
        End Sub

        Private Sub OnStorageChanged(sender As Object, e As EventArgs)
            ' Rows read again are new objects: keep the selection of the rows still there.
            If _storage IsNot Nothing AndAlso SelectedAppointments.Count > 0 Then
                Dim rows = SelectedAppointments.Select(Function(a) a.Row).ToList()
                SelectedAppointments.Clear()
                For Each a In _storage.Appointments.All.Where(Function(x) rows.Contains(x.Row))
                    SelectedAppointments.Add(a)
                Next
            End If
            Invalidate()
            RaiseEvent DataChanged(Me, EventArgs.Empty)
        End Sub

        ''' <summary>The days shown and how many columns they take.</summary>
        Private Function VisibleDays(ByRef columns As Integer) As Date()
            Dim first = _start, n = 1
            Dim monday = _start.AddDays(-((CInt(_start.DayOfWeek) + 6) Mod 7))
            columns = 1
            Select Case _view
                Case SchedulerViewType.WorkWeek : first = monday : n = 5 : columns = 5
                Case SchedulerViewType.Week : first = monday : n = 7 : columns = 7
                Case SchedulerViewType.Timeline : n = 14 : columns = 14
                Case SchedulerViewType.Month
                    Dim m = New Date(_start.Year, _start.Month, 1)
                    first = m.AddDays(-((CInt(m.DayOfWeek) + 6) Mod 7)) : n = 42 : columns = 7
            End Select
            Return Enumerable.Range(0, n).Select(Function(i) first.AddDays(i)).ToArray()
        End Function

        ''' <summary>Draws the current view into bounds (the screen or a printed page) and records where each appointment is.</summary>
        Friend Sub Render(g As Graphics, bounds As Rectangle)
            hits.Clear()
            Dim cols As Integer, days = VisibleDays(cols)
            Dim rows = days.Length \ cols
            Dim cw = bounds.Width / cols, ch = bounds.Height / rows
            Dim f = Font
            Using bold As New Font(f, FontStyle.Bold)
                For i = 0 To days.Length - 1
                    Dim d = days(i)
                    Dim cell As New Rectangle(CInt(bounds.X + (i Mod cols) * cw), CInt(bounds.Y + (i \ cols) * ch), CInt(cw), CInt(ch))
                    If d = Date.Today Then g.FillRectangle(Brushes.LightYellow, cell)
                    g.DrawRectangle(Pens.Silver, cell)
                    Dim head = If(cols > 7, d.ToString("ddd d"), If(_view = SchedulerViewType.Month, d.ToString("d MMM"), d.ToString("ddd d MMM")))
                    g.DrawString(head, bold, If(_view = SchedulerViewType.Month AndAlso d.Month <> _start.Month, Brushes.Gray, Brushes.Black), cell.X + 2, cell.Y + 2)
                    Dim y = cell.Y + f.Height + 6
                    If _storage Is Nothing Then Continue For
                    For Each a In _storage.Appointments.All.Where(Function(x) x.Start < d.AddDays(1) AndAlso x.End >= d).OrderBy(Function(x) x.Start)
                        If y + f.Height > cell.Bottom Then Exit For
                        Dim r As New Rectangle(cell.X + 3, y, cell.Width - 6, f.Height + 4)
                        Dim lab = If(a.LabelId >= 0 AndAlso a.LabelId < _storage.Appointments.Labels.Count, _storage.Appointments.Labels(a.LabelId).Color, Color.White)
                        Dim sta = If(a.StatusId >= 0 AndAlso a.StatusId < _storage.Appointments.Statuses.Count, _storage.Appointments.Statuses(a.StatusId).Color, Color.White)
                        Using lb As New SolidBrush(lab), sb As New SolidBrush(sta)
                            g.FillRectangle(lb, r)
                            g.FillRectangle(sb, r.X, r.Y, 5, r.Height)
                        End Using
                        g.DrawRectangle(If(SelectedAppointments.Contains(a), Pens.Black, Pens.Gray), r)
                        g.DrawString(a.Subject, f, Brushes.Black, New RectangleF(r.X + 7, r.Y + 2, r.Width - 8, r.Height - 2))
                        hits.Add(New KeyValuePair(Of Rectangle, Appointment)(r, a))
                        y += r.Height + 2
                    Next
                Next
            End Using
        End Sub
        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            Render(e.Graphics, New Rectangle(0, 0, ClientSize.Width - 1, ClientSize.Height - 1))
        End Sub
        Private Function HitTest(p As Point) As Appointment
            For Each h In hits
                If h.Key.Contains(p) Then Return h.Value
            Next
            Return Nothing
        End Function
        Protected Overrides Sub OnMouseDown(e As MouseEventArgs)
            Focus()
            Dim a = HitTest(e.Location)
            If a Is Nothing Then
                If SelectedAppointments.Count > 0 Then SelectedAppointments.Clear() : OnSelectionChanged()
            ElseIf (ModifierKeys And Keys.Control) = Keys.Control Then
                If SelectedAppointments.Contains(a) Then SelectedAppointments.Remove(a) Else SelectedAppointments.Add(a)
                OnSelectionChanged()
            ElseIf Not (SelectedAppointments.Count = 1 AndAlso SelectedAppointments(0) Is a) Then
                SelectedAppointments.Clear() : SelectedAppointments.Add(a) : OnSelectionChanged()
            End If
            MyBase.OnMouseDown(e)
        End Sub
        Private Sub OnSelectionChanged()
            Invalidate()
            RaiseEvent SelectionChanged(Me, EventArgs.Empty)
        End Sub
        Protected Overrides Sub OnDoubleClick(e As EventArgs)
            MyBase.OnDoubleClick(e)
            Dim a = HitTest(PointToClient(MousePosition))
            ' The event args carry no appointment, and Handled is never read afterwards, so no
            ' edit form opens here; the library passes the clicked appointment and shows its own
            ' appointment form unless a handler sets Handled.
            If a IsNot Nothing Then RaiseEvent EditAppointmentFormShowing(Me, New AppointmentFormEventArgs)
        End Sub
        Protected Overrides Sub OnKeyDown(e As KeyEventArgs)
            MyBase.OnKeyDown(e)
            If e.KeyCode = Keys.Delete AndAlso OptionsCustomization.AllowAppointmentDelete <> UsedAppointmentType.None Then DeleteSelectedAppointments()
        End Sub
        Protected Overrides Sub OnMouseMove(e As MouseEventArgs)
            MyBase.OnMouseMove(e)
            Dim a = HitTest(e.Location)
            If a Is hovered Then Exit Sub
            hovered = a
            If ToolTipController IsNot Nothing Then
                If a Is Nothing Then ToolTipController.HideHint() Else ToolTipController.ShowHint(a.Subject, New AppointmentViewInfo(a), Me, e.Location)
            Else
                tip.SetToolTip(Me, If(a Is Nothing, Nothing, a.Subject))
            End If
        End Sub

        Private Function NewPrintDocument() As PrintDocument
            Dim d As New PrintDocument With {.DocumentName = Text}
            AddHandler d.PrintPage, Sub(s, e) Render(e.Graphics, e.MarginBounds)
            AddHandler d.EndPrint, Sub(s, e) Invalidate()
            Return d
        End Function
        Public Sub ShowPrintPreview()
            Using p As New PreviewForm(Text, NewPrintDocument(), Function(g, r, n)
                                                                              Render(g, r)
                                                                              Return False
                                                                          End Function)
                p.ShowDialog(FindForm())
            End Using
            Invalidate()
        End Sub
        Public Sub ShowPrintOptionsForm()
            PreviewForm.Print(NewPrintDocument(), FindForm(), True)
        End Sub
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    ''' <summary>
    ''' Month calendars side by side (as many as fit) that move the scheduler to the clicked day; the arrows in the first
    ''' and last title page the months; dates having appointments are bold when BoldAppointmentDates is set.
    ''' </summary>
    Public Class DateNavigator
        Inherits Control
        Implements ISupportInitialize
        Private _scheduler As SchedulerControl
        Private _bold As Boolean
        Private _date As Date = Date.Today
        Private first As New Date(Date.Today.Year, Date.Today.Month, 1)
        Private ReadOnly days As New List(Of KeyValuePair(Of Rectangle, Date))
        Public Property View As DevExpress.XtraEditors.Controls.DateEditCalendarViewType
        Public Sub New()
            SetStyle(ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.ResizeRedraw, True)
            BackColor = Color.White
        End Sub
        Public Property SchedulerControl As SchedulerControl
            Get
                Return _scheduler
            End Get
            Set(value As SchedulerControl)
                _scheduler = value
                If value IsNot Nothing Then AddHandler value.DataChanged, Sub() Invalidate()
            End Set
        End Property
        Public Property BoldAppointmentDates As Boolean
            Get
                Return _bold
            End Get
            Set(value As Boolean)
                _bold = value : Invalidate()
            End Set
        End Property
        Public Property DateTime As Date
            Get
                Return _date
            End Get
            Set(value As Date)
                _date = value.Date : first = New Date(_date.Year, _date.Month, 1) : Invalidate()
                If _scheduler IsNot Nothing Then _scheduler.Start = _date
            End Set
        End Property
        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim g = e.Graphics, f = Font, cw = 26, rh = f.Height + 3, months = Math.Max(1, Width \ (cw * 7 + 16))
            Dim marked As New HashSet(Of Date)
            If _bold AndAlso _scheduler IsNot Nothing AndAlso _scheduler.Storage IsNot Nothing Then marked.UnionWith(_scheduler.Storage.Appointments.All.Select(Function(a) a.Start.Date))
            days.Clear()
            Using bold As New Font(f, FontStyle.Bold), center As New StringFormat With {.Alignment = StringAlignment.Center}
                For m = 0 To months - 1
                    Dim month = first.AddMonths(m), x0 = 8 + m * (cw * 7 + 16)
                    Dim title = If(m = 0, "<  ", "") & month.ToString("MMMM yyyy") & If(m = months - 1, "  >", "")
                    g.DrawString(title, bold, Brushes.Black, New RectangleF(x0, 2, cw * 7, rh), center)
                    For d = 0 To 6
                        g.DrawString(Globalization.CultureInfo.CurrentCulture.DateTimeFormat.ShortestDayNames((d + 1) Mod 7), f, Brushes.Gray, x0 + d * cw, 2 + rh)
                    Next
                    Dim day = month.AddDays(-((CInt(month.DayOfWeek) + 6) Mod 7))
                    For i = 0 To 41
                        Dim r As New Rectangle(x0 + (i Mod 7) * cw, 4 + (2 + i \ 7) * rh, cw, rh)
                        If day.Month = month.Month Then
                            If day = _date Then g.FillRectangle(Brushes.LightSteelBlue, r)
                            If day = Date.Today Then g.DrawRectangle(Pens.IndianRed, r.X, r.Y, r.Width - 1, r.Height - 1)
                            g.DrawString(day.Day.ToString(), If(marked.Contains(day), bold, f), Brushes.Black, r.X + 2, r.Y + 1)
                            days.Add(New KeyValuePair(Of Rectangle, Date)(r, day))
                        End If
                        day = day.AddDays(1)
                    Next
                Next
            End Using
        End Sub
        Protected Overrides Sub OnMouseDown(e As MouseEventArgs)
            MyBase.OnMouseDown(e)
            If e.Y < Font.Height + 3 Then
                first = first.AddMonths(If(e.X < Width \ 2, -1, 1)) : Invalidate()
                Exit Sub
            End If
            For Each d In days
                If d.Key.Contains(e.Location) Then DateTime = d.Value : Exit For
            Next
        End Sub
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace

Namespace DevExpress.XtraScheduler.UI
    ''' <summary>Image combo whose items are the labels of its storage; the value and SelectedIndex are a label's position.</summary>
    Public Class AppointmentLabelEdit
        Inherits DevExpress.XtraEditors.ImageComboBoxEdit
        Private _storage As SchedulerStorage
        Public Property Storage As SchedulerStorage
            Get
                Return _storage
            End Get
            Set(value As SchedulerStorage)
                _storage = value
                If value IsNot Nothing Then AddHandler value.Appointments.Labels.Changed, Sub() Fill(Properties, value.Appointments.Labels)
                If value IsNot Nothing Then Fill(Properties, value.Appointments.Labels)
            End Set
        End Property
        Friend Shared Sub Fill(p As DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox, marks As IEnumerable(Of AppointmentMarkBase))
            Dim images As New ImageList With {.ImageSize = New Size(16, 16)}
            p.Items.Clear()
            For Each m In marks
                images.Images.Add(m.CreateBitmap(16, 16))
                p.Items.Add(New DevExpress.XtraEditors.Controls.ImageComboBoxItem(m.DisplayName, p.Items.Count, p.Items.Count))
            Next
            p.SmallImages = images
        End Sub
    End Class
    Public Class AppointmentStatusEdit
        Inherits DevExpress.XtraEditors.ImageComboBoxEdit
        Private _storage As SchedulerStorage
        Public Property Storage As SchedulerStorage
            Get
                Return _storage
            End Get
            Set(value As SchedulerStorage)
                _storage = value
                If value IsNot Nothing Then AddHandler value.Appointments.Statuses.Changed, Sub() AppointmentLabelEdit.Fill(Properties, value.Appointments.Statuses)
                If value IsNot Nothing Then AppointmentLabelEdit.Fill(Properties, value.Appointments.Statuses)
            End Set
        End Property
    End Class
    Public Class RepositoryItemAppointmentLabel : Inherits DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox : End Class
    Public Class RepositoryItemAppointmentStatus : Inherits DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox : End Class
End Namespace
