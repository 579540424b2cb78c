' Stand-in for the Infragistics.Win.UltraWinSchedule views: UltraDayView (time slots per owner),
' UltraWeekView (the seven days of the active week), UltraMonthViewSingle (the active month) and
' UltraMonthViewMulti (small month calendars that pick the active day), plus UltraCalendarLook.
' Each view builds a tree of UI elements (the creation filter sees it) and draws it (the draw filter
' sees it); a click selects, a double-click raises the appointment dialog, dragging moves or resizes
' an appointment, Delete removes the selected ones unless a KeyDown handler took the key.
Imports System.ComponentModel
Imports Infragistics.Win

Namespace Infragistics.Win.UltraWinSchedule

    Public Class UltraCalendarLook
        Inherits Component

        Public Sub New()
        End Sub

        Public Sub New(ByVal container As IContainer)
            If container IsNot Nothing Then container.Add(Me)
        End Sub

        Public Property DayHeaderAppearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Public Property SelectedDayAppearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Public Property ViewStyle As ViewStyle = ViewStyle.Standard
    End Class

    Public Class CancelableAppointmentEventArgs
        Inherits CancelEventArgs
        Private ReadOnly _appointment As Appointment

        Public Sub New(ByVal appointment As Appointment)
            _appointment = appointment
        End Sub

        Public ReadOnly Property Appointment As Appointment
            Get
                Return _appointment
            End Get
        End Property
    End Class

    Public Class BeforeAppointmentEditEventArgs
        Inherits CancelableAppointmentEventArgs

        Public Sub New(ByVal appointment As Appointment)
            MyBase.New(appointment)
        End Sub
    End Class

    Public Delegate Sub CancelableAppointmentEventHandler(ByVal sender As Object, ByVal e As CancelableAppointmentEventArgs)
    Public Delegate Sub BeforeAppointmentEditEventHandler(ByVal sender As Object, ByVal e As BeforeAppointmentEditEventArgs)

    ''' <summary>One time slot of a day view (StartTime and EndTime carry the time of day).</summary>
    Public Class TimeSlot
        Private ReadOnly _view As UltraDayView
        Private ReadOnly _index As Integer

        Friend Sub New(ByVal view As UltraDayView, ByVal index As Integer)
            _view = view
            _index = index
        End Sub

        Public ReadOnly Property DayView As UltraDayView
            Get
                Return _view
            End Get
        End Property

        Public ReadOnly Property Index As Integer
            Get
                Return _index
            End Get
        End Property

        Public ReadOnly Property StartTime As Date
            Get
                Return Date.MinValue.AddMinutes(_index * _view.SlotMinutes)
            End Get
        End Property

        Public ReadOnly Property EndTime As Date
            Get
                Return Date.MinValue.AddMinutes((_index + 1) * _view.SlotMinutes)
            End Get
        End Property
    End Class

    Public Class TimeSlotsCollection
        Private ReadOnly _view As UltraDayView
        Private _slots As New List(Of TimeSlot)()

        Friend Sub New(ByVal view As UltraDayView)
            _view = view
        End Sub

        Friend Sub Build()
            _slots = New List(Of TimeSlot)()
            For i As Integer = 0 To (24 * 60 \ _view.SlotMinutes) - 1
                _slots.Add(New TimeSlot(_view, i))
            Next
        End Sub

        Public ReadOnly Property Count As Integer
            Get
                Return _slots.Count
            End Get
        End Property

        Default Public ReadOnly Property Item(ByVal index As Integer) As TimeSlot
            Get
                Return _slots(index)
            End Get
        End Property
    End Class

    ''' <summary>A context that marks an element as selected (its SelectableItem).</summary>
    Friend Class SelectedMark
        Implements Infragistics.Shared.ISelectableItem
        Public Shared ReadOnly Instance As New SelectedMark()
        Public ReadOnly Property IsSelected As Boolean Implements Infragistics.Shared.ISelectableItem.IsSelected
            Get
                Return True
            End Get
        End Property
    End Class

    ''' <summary>An element with colours of its own (the draw filter may still change them).</summary>
    Public Class ScheduleUIElement
        Inherits UIElement
        Friend Back As Color = Color.Empty
        Friend Back2 As Color = Color.Empty
        Friend Fore As Color = Color.Empty
        Friend Border As Color = Color.Empty
        Friend Hatch As BackHatchStyle = BackHatchStyle.Default

        Public Sub New(ByVal parent As UIElement, ParamArray contexts() As Object)
            MyBase.New(parent, contexts)
        End Sub

        Protected Overrides Sub InitAppearance(ByRef appData As AppearanceData)
            appData.BackColor = Back
            appData.BackColor2 = Back2
            appData.ForeColor = Fore
            appData.BorderColor = Border
            appData.BackHatchStyle = Hatch
        End Sub

        Friend Function AddText(ByVal text As String, ByVal r As Rectangle) As TextUIElement
            Dim t As New ScheduleText(Me, text)
            t.Rect = r
            Add(t)
            Return t
        End Function

        ' The children are made with the element; they are put back each time the tree is rebuilt.
        Private ReadOnly _kids As New List(Of UIElement)()

        Friend Sub Add(ByVal child As UIElement)
            _kids.Add(child)
            ChildElements.Add(child)
        End Sub

        Protected Overrides Sub PositionChildElements()
            For Each k As UIElement In _kids
                ChildElements.Add(k)
            Next
        End Sub
    End Class

    ''' <summary>An appointment drawn in a view; its context is the appointment.</summary>
    Public Class AppointmentUIElementBase
        Inherits ScheduleUIElement

        Public Sub New(ByVal parent As UIElement, ByVal appointment As Appointment)
            MyBase.New(parent, appointment)
            Dim sel As Boolean = appointment.CalendarInfo IsNot Nothing AndAlso appointment.CalendarInfo.SelectedAppointments.Contains(appointment)
            Back = Color.White
            If appointment.HasAppearance Then
                If Not appointment.Appearance.BackColor.IsEmpty Then Back = appointment.Appearance.BackColor
                Back2 = appointment.Appearance.BackColor2
                Hatch = appointment.Appearance.BackHatchStyle
            End If
            Border = If(sel, Color.Black, Color.DimGray)
        End Sub

        Public ReadOnly Property Appointment As Appointment
            Get
                Return CType(GetContext(GetType(Appointment), False), Appointment)
            End Get
        End Property

        Protected Overrides Sub DrawBorders(ByRef p As UIElementDrawParams)
            Dim a As Appointment = Appointment
            If a IsNot Nothing AndAlso Not a.BarColor.IsEmpty AndAlso Rect.Width > 6 Then
                Using b As New SolidBrush(a.BarColor)
                    p.Graphics.FillRectangle(b, Rect.X, Rect.Y, 5, Rect.Height)
                End Using
            End If
            MyBase.DrawBorders(p)
            If Border = Color.Black Then
                Using pen As New Pen(Color.Black, 2)
                    p.Graphics.DrawRectangle(pen, Rect.X + 1, Rect.Y + 1, Rect.Width - 2, Rect.Height - 2)
                End Using
            End If
        End Sub

        Friend Sub Build(ByVal text As String)
            AddText(text, New Rectangle(Rect.X + 7, Rect.Y + 1, Math.Max(0, Rect.Width - 9), Math.Max(0, Rect.Height - 2)))
        End Sub
    End Class

    ''' <summary>The element that fills a view; it lays out the view's elements.</summary>
    Friend Class ViewRootElement
        Inherits ControlUIElementBase
        Private ReadOnly _view As UltraScheduleControlBase
        Private ReadOnly _rect As Rectangle

        Public Sub New(ByVal view As UltraScheduleControlBase, ByVal rect As Rectangle)
            MyBase.New(view)
            _view = view
            _rect = rect
        End Sub

        Public Overrides Property Rect As Rectangle
            Get
                Return _rect
            End Get
            Set(ByVal value As Rectangle)
            End Set
        End Property

        Protected Overrides Sub InitAppearance(ByRef appData As AppearanceData)
            appData.BackColor = _view.BackColor
        End Sub

        Protected Overrides Sub PositionChildElements()
            _view.LayoutElements(Me, _rect)
        End Sub
    End Class

    ''' <summary>What the schedule views share: the calendar, the filters, painting, selection and dragging.</summary>
    Public MustInherit Class UltraScheduleControlBase
        Inherits Control
        Implements ISupportInitialize

        Private _info As UltraCalendarInfo
        Private _root As ViewRootElement
        Private _dragAppt As Appointment
        Private _dragMode As Integer            ' 0 none, 1 move, 2 resize end, 3 resize start
        Private _dragFrom As Point
        Private _dragging As Boolean
        ''' <summary>Dates a print page shows instead of the active ones (Nothing on screen).</summary>
        Friend PrintDates As List(Of Date)
        ''' <summary>The scale a print page draws texts at (see UltraSchedulePrintDocument.OnPrintPage).</summary>
        Friend TextScale As Single = 1
        ''' <summary>The one owner a print page shows (Nothing: the shown owners).</summary>
        Friend PrintOwner As Owner

        Public Property CalendarLook As UltraCalendarLook
        Public Property DrawFilter As IUIElementDrawFilter
        Public Property CreationFilter As IUIElementCreationFilter

        Protected Sub New()
            SetStyle(ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.ResizeRedraw Or ControlStyles.UserPaint Or ControlStyles.Selectable, True)
            BackColor = SystemColors.Window
        End Sub

        Public Property CalendarInfo As UltraCalendarInfo
            Get
                Return _info
            End Get
            Set(ByVal value As UltraCalendarInfo)
                If _info IsNot Nothing Then RemoveHandler _info.Redraw, AddressOf OnInfoRedraw
                _info = value
                If _info IsNot Nothing Then AddHandler _info.Redraw, AddressOf OnInfoRedraw
                Invalidate()
            End Set
        End Property

        Private Sub OnInfoRedraw(ByVal sender As Object, ByVal e As EventArgs)
            _root = Nothing
            If IsHandleCreated Then Invalidate()
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub

        ''' <summary>Makes the children of the view's root element.</summary>
        Friend MustOverride Sub LayoutElements(ByVal root As UIElement, ByVal r As Rectangle)

        ''' <summary>The dates the view shows.</summary>
        Friend MustOverride Function ShownDates() As List(Of Date)

        Friend Function ActiveDate() As Date
            If PrintDates IsNot Nothing AndAlso PrintDates.Count > 0 Then Return PrintDates(0)
            If _info Is Nothing Then Return Date.Today
            Return _info.ActiveDay.Date
        End Function

        Friend Function ShownOwners() As List(Of Owner)
            If _info Is Nothing Then Return New List(Of Owner)()
            If PrintOwner IsNot Nothing Then Return New List(Of Owner) From {PrintOwner}
            Return _info.Owners.Shown()
        End Function

        ''' <summary>The appointments of the shown owners in the range.</summary>
        Friend Function AppointmentsIn(ByVal s As Date, ByVal e As Date, ByVal owner As Owner) As List(Of Appointment)
            Dim l As New List(Of Appointment)()
            If _info Is Nothing Then Return l
            Dim owners As List(Of Owner) = ShownOwners()
            For Each a As Appointment In _info.GetAppointmentsInRange(s, e)
                Dim o As Owner = a.Owner
                If owner IsNot Nothing Then
                    If o Is owner Then l.Add(a)
                ElseIf o Is Nothing OrElse owners.Contains(o) Then
                    l.Add(a)
                End If
            Next
            Return l
        End Function

        Friend Function BuildRoot(ByVal r As Rectangle) As UIElement
            Dim root As New ViewRootElement(Me, r)
            root.VerifyChildElements(CreationFilter)
            Return root
        End Function

        ''' <summary>Draws the view into a rectangle of a page (used by the print document).</summary>
        Friend Sub Render(ByVal g As Graphics, ByVal r As Rectangle, ByVal drawFilter As IUIElementDrawFilter)
            BuildRoot(r).Draw(g, Font, drawFilter)
        End Sub

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            _root = CType(BuildRoot(ClientRectangle), ViewRootElement)
            _root.Draw(e.Graphics, Font, DrawFilter)
            If _dragging AndAlso _dragAppt IsNot Nothing Then
                Dim ghost As Rectangle = DragGhost(PointToClient(Control.MousePosition))
                If Not ghost.IsEmpty Then
                    Using pen As New Pen(Color.Black, 2) With {.DashStyle = Drawing2D.DashStyle.Dash}
                        e.Graphics.DrawRectangle(pen, ghost)
                    End Using
                End If
            End If
        End Sub

        Friend Function ElementAt(ByVal pt As Point) As UIElement
            If _root Is Nothing Then _root = CType(BuildRoot(ClientRectangle), ViewRootElement)
            Return _root.ElementFromPoint(pt)
        End Function

        Private Function ElementRect(ByVal a As Appointment) As Rectangle
            If _root Is Nothing Then Return Rectangle.Empty
            Return FindRect(_root, a)
        End Function

        Private Shared Function FindRect(ByVal el As UIElement, ByVal a As Appointment) As Rectangle
            If TypeOf el Is AppointmentUIElementBase AndAlso CType(el, AppointmentUIElementBase).Appointment Is a Then Return el.Rect
            For i As Integer = 0 To el.ChildElements.Count - 1
                Dim r As Rectangle = FindRect(el.ChildElements(i), a)
                If Not r.IsEmpty Then Return r
            Next
            Return Rectangle.Empty
        End Function

        Public Function GetAppointmentFromPoint(ByVal pt As Point) As Appointment
            Dim el As UIElement = ElementAt(pt)
            If el Is Nothing Then Return Nothing
            Return CType(el.GetContext(GetType(Appointment), True), Appointment)
        End Function

        Public Function GetAppointmentFromPoint(ByVal x As Integer, ByVal y As Integer) As Appointment
            Return GetAppointmentFromPoint(New Point(x, y))
        End Function

        Public Function GetDayFromPoint(ByVal pt As Point) As Day
            Dim el As UIElement = ElementAt(pt)
            If el Is Nothing OrElse _info Is Nothing Then Return Nothing
            Dim d As Object = el.GetContext(GetType(Date), True)
            If d Is Nothing Then Return Nothing
            Return _info.GetDay(CDate(d), True)
        End Function

        Public Function GetOwnerFromPoint(ByVal pt As Point) As Owner
            Dim el As UIElement = ElementAt(pt)
            If el Is Nothing Then Return Nothing
            Return CType(el.GetContext(GetType(Owner), True), Owner)
        End Function

        ''' <summary>Where a new appointment made at the point starts and ends (day views use the slot).</summary>
        Friend Overridable Function NewRangeAt(ByVal pt As Point, ByRef s As Date, ByRef e As Date) As Boolean
            Dim d As Day = GetDayFromPoint(pt)
            If d Is Nothing Then Return False
            s = d.Date.AddHours(12)
            e = d.Date.AddHours(12.5)
            Return True
        End Function

        Friend Function DefaultOwner() As Owner
            For Each o As Owner In ShownOwners()
                If o IsNot _info.Owners.UnassignedOwner Then Return o
            Next
            Return Nothing
        End Function

        ' ---- mouse and keys ----

        Protected Overrides Sub OnMouseDown(ByVal e As MouseEventArgs)
            MyBase.OnMouseDown(e)
            Focus()
            If _info Is Nothing Then Return
            Dim el As UIElement = ElementAt(e.Location)
            If el Is Nothing Then Return
            If e.Button = MouseButtons.Left AndAlso el.OnClick() Then Return
            Dim a As Appointment = CType(el.GetContext(GetType(Appointment), True), Appointment)
            If a IsNot Nothing Then
                ' Where the appointment is drawn, read before a change of selection redraws the view.
                Dim r As Rectangle = ElementRect(a)
                If Not _info.SelectedAppointments.Contains(a) Then
                    If (ModifierKeys And Keys.Control) = 0 Then _info.SelectedAppointments.Clear()
                    _info.SelectedAppointments.Add(a)
                End If
                If e.Button = MouseButtons.Left Then
                    _dragAppt = a
                    _dragFrom = e.Location
                    _dragMode = 1
                    If SupportsResize AndAlso Not r.IsEmpty Then
                        If e.Y >= r.Bottom - 5 Then _dragMode = 2 Else If e.Y <= r.Top + 4 Then _dragMode = 3
                    End If
                End If
            Else
                _info.SelectedAppointments.Clear()
                OnEmptyClick(el, e.Location)
            End If
        End Sub

        ''' <summary>A click on an empty place (a day or time slot).</summary>
        Friend Overridable Sub OnEmptyClick(ByVal el As UIElement, ByVal pt As Point)
            Dim d As Day = GetDayFromPoint(pt)
            If d Is Nothing Then Return
            For Each old As Day In _info.SelectedDays()
                If old IsNot d Then old.Selected = False
            Next
            d.Selected = True
            d.Activated = True
        End Sub

        Friend Overridable ReadOnly Property SupportsResize As Boolean
            Get
                Return False
            End Get
        End Property

        Protected Overrides Sub OnMouseMove(ByVal e As MouseEventArgs)
            MyBase.OnMouseMove(e)
            If _dragAppt IsNot Nothing AndAlso e.Button = MouseButtons.Left Then
                If Not _dragging AndAlso (Math.Abs(e.X - _dragFrom.X) > 4 OrElse Math.Abs(e.Y - _dragFrom.Y) > 4) Then _dragging = True
                If _dragging Then Invalidate()
            ElseIf SupportsResize Then
                Dim a As Appointment = GetAppointmentFromPoint(e.Location)
                Dim r As Rectangle = If(a Is Nothing, Rectangle.Empty, ElementRect(a))
                Cursor = If(Not r.IsEmpty AndAlso (e.Y >= r.Bottom - 5 OrElse e.Y <= r.Top + 4), Cursors.SizeNS, Cursors.Default)
            End If
        End Sub

        Protected Overrides Sub OnMouseUp(ByVal e As MouseEventArgs)
            MyBase.OnMouseUp(e)
            Dim a As Appointment = _dragAppt
            Dim wasDragging As Boolean = _dragging
            _dragAppt = Nothing
            _dragging = False
            If a Is Nothing OrElse Not wasDragging Then Return
            Dim s As Date, en As Date, ownerKey As String = a.OwnerKey
            If DropTarget(a, e.Location, s, en, ownerKey) Then a.MoveTo(s, en, ownerKey)
            Invalidate()
        End Sub

        ''' <summary>Where a drag with the given mode would put the appointment.</summary>
        Friend Overridable Function DropTarget(ByVal a As Appointment, ByVal pt As Point, ByRef s As Date, ByRef e As Date, ByRef ownerKey As String) As Boolean
            Dim from As Day = GetDayFromPoint(_dragFrom), [to] As Day = GetDayFromPoint(pt)
            If from Is Nothing OrElse [to] Is Nothing Then Return False
            Dim shift As TimeSpan = [to].Date - from.Date
            s = a.StartDateTime.Add(shift)
            e = a.EndDateTime.Add(shift)
            Return True
        End Function

        Friend ReadOnly Property DragMode As Integer
            Get
                Return _dragMode
            End Get
        End Property

        Friend ReadOnly Property DragStart As Point
            Get
                Return _dragFrom
            End Get
        End Property

        Friend Overridable Function DragGhost(ByVal pt As Point) As Rectangle
            Dim r As Rectangle = ElementRect(_dragAppt)
            If r.IsEmpty Then Return r
            r.Offset(pt.X - _dragFrom.X, pt.Y - _dragFrom.Y)
            Return r
        End Function

        Protected Overrides Sub OnDoubleClick(ByVal e As EventArgs)
            MyBase.OnDoubleClick(e)
            If _info Is Nothing Then Return
            _dragAppt = Nothing
            _dragging = False
            Dim pt As Point = PointToClient(Control.MousePosition)
            Dim a As Appointment = GetAppointmentFromPoint(pt)
            If a IsNot Nothing Then
                _info.DisplayAppointmentDialog(a)
            Else
                Dim s As Date, en As Date
                If NewRangeAt(pt, s, en) Then
                    Dim o As Owner = GetOwnerFromPoint(pt)
                    If o Is Nothing OrElse o Is _info.Owners.UnassignedOwner Then o = DefaultOwner()
                    _info.DisplayAppointmentDialog(s, en, False, o)
                End If
            End If
        End Sub

        Protected Overrides Function IsInputKey(ByVal keyData As Keys) As Boolean
            If keyData = Keys.Delete OrElse keyData = Keys.Up OrElse keyData = Keys.Down OrElse keyData = Keys.Left OrElse keyData = Keys.Right Then Return True
            Return MyBase.IsInputKey(keyData)
        End Function

        Protected Overrides Sub OnKeyDown(ByVal e As KeyEventArgs)
            MyBase.OnKeyDown(e)
            If e.Handled OrElse _info Is Nothing Then Return
            If e.KeyCode = Keys.Delete Then
                For Each a As Appointment In New List(Of Appointment)(_info.SelectedAppointments.Cast(Of Appointment)())
                    _info.Appointments.Remove(a)
                Next
                e.Handled = True
            End If
        End Sub

        Protected Overrides Sub OnMouseWheel(ByVal e As MouseEventArgs)
            MyBase.OnMouseWheel(e)
            Scroll(If(e.Delta > 0, -1, 1))
        End Sub

        Friend Overridable Sub Scroll(ByVal steps As Integer)
        End Sub

        Protected Shared Function LongDate(ByVal d As Date) As String
            Return d.ToString("dddd, MMMM d")
        End Function
    End Class

    ' =============================================================================================

    Public Class UltraDayView
        Inherits UltraScheduleControlBase

        Private _interval As TimeSlotInterval = TimeSlotInterval.ThirtyMinutes
        Private ReadOnly _slots As TimeSlotsCollection
        Private _first As Integer = 16
        Private _selStart As Integer = -1, _selEnd As Integer = -1
        Private _selDate As Date, _selOwner As Owner
        Private Const RulerWidth As Integer = 52, HeadHeight As Integer = 24, OwnerHeight As Integer = 20, SlotHeight As Integer = 20

        Public Event BeforeAppointmentEdited As CancelableAppointmentEventHandler

        Public Sub New()
            _slots = New TimeSlotsCollection(Me)
            _slots.Build()
        End Sub

        Public Property GroupingStyle As DayViewGroupingStyle = DayViewGroupingStyle.OwnerWithinDate
        Public Property MaximumVisibleDays As Integer = 7

        Public Property TimeSlotInterval As TimeSlotInterval
            Get
                Return _interval
            End Get
            Set(ByVal value As TimeSlotInterval)
                _interval = value
                _slots.Build()
                _first = Math.Min(_first, _slots.Count - 1)
                Invalidate()
            End Set
        End Property

        Friend ReadOnly Property SlotMinutes As Integer
            Get
                Return CInt(_interval)
            End Get
        End Property

        Public ReadOnly Property TimeSlots As TimeSlotsCollection
            Get
                Return _slots
            End Get
        End Property

        Public Property FirstVisibleTimeSlot As TimeSlot
            Get
                Return _slots(_first)
            End Get
            Set(ByVal value As TimeSlot)
                If value IsNot Nothing Then _first = Math.Max(0, Math.Min(value.Index, _slots.Count - 1)) : Invalidate()
            End Set
        End Property

        Friend Overrides ReadOnly Property SupportsResize As Boolean
            Get
                Return True
            End Get
        End Property

        Friend Overrides Function ShownDates() As List(Of Date)
            If PrintDates IsNot Nothing Then Return PrintDates
            Dim l As New List(Of Date)()
            Dim d0 As Date = ActiveDate()
            If CalendarInfo IsNot Nothing Then
                For Each d As Day In CalendarInfo.SelectedDays()
                    If Not l.Contains(d.Date) Then l.Add(d.Date)
                Next
            End If
            If Not l.Contains(d0) Then l.Clear() : l.Add(d0)
            l.Sort()
            While l.Count > Math.Max(1, MaximumVisibleDays)
                l.RemoveAt(l.Count - 1)
            End While
            Return l
        End Function

        Private Function Columns() As List(Of KeyValuePair(Of Date, Owner))
            Dim cols As New List(Of KeyValuePair(Of Date, Owner))()
            Dim owners As List(Of Owner) = ShownOwners()
            If owners.Count = 0 Then owners.Add(Nothing)
            If GroupingStyle = DayViewGroupingStyle.OwnerWithinDate Then
                For Each d As Date In ShownDates()
                    For Each o As Owner In owners
                        cols.Add(New KeyValuePair(Of Date, Owner)(d, o))
                    Next
                Next
            Else
                For Each o As Owner In owners
                    For Each d As Date In ShownDates()
                        cols.Add(New KeyValuePair(Of Date, Owner)(d, o))
                    Next
                Next
            End If
            Return cols
        End Function

        Private Function VisibleSlotCount(ByVal r As Rectangle) As Integer
            Return Math.Max(1, (r.Height - HeadHeight - OwnerHeight) \ SlotHeight + 1)
        End Function

        Friend Overrides Sub LayoutElements(ByVal root As UIElement, ByVal r As Rectangle)
            Dim printing As Boolean = PrintDates IsNot Nothing
            Dim first As Integer = _first
            Dim visible As Integer = VisibleSlotCount(r)
            If printing Then
                first = 0
                visible = _slots.Count
                If PrintSlots IsNot Nothing Then first = PrintSlots.Item1 : visible = PrintSlots.Item2 - PrintSlots.Item1
            End If
            Dim slotH As Integer = If(printing, Math.Max(6, (r.Height - HeadHeight - OwnerHeight) \ Math.Max(1, visible)), SlotHeight)
            If first + visible > _slots.Count Then visible = _slots.Count - first

            Dim dates As List(Of Date) = ShownDates()
            Dim head As New DayView.HeadingAreaUIElement(root, dates(0))
            head.Rect = New Rectangle(r.X, r.Y, r.Width, HeadHeight)
            head.Back = Color.FromArgb(221, 231, 245)
            head.Border = Color.SteelBlue
            root.ChildElements.Add(head)
            Dim caption As String = LongDate(dates(0))
            If dates.Count > 1 Then caption &= " - " & LongDate(dates(dates.Count - 1))
            If PrintOwner IsNot Nothing Then caption = PrintOwner.Name & ": " & caption
            head.Add(New CenterText(head, caption, New Rectangle(r.X + 90, r.Y, Math.Max(0, r.Width - 180), HeadHeight), True))

            Dim cols As List(Of KeyValuePair(Of Date, Owner)) = Columns()
            Dim gridTop As Integer = r.Y + HeadHeight + OwnerHeight
            Dim colW As Double = (r.Width - RulerWidth) / Math.Max(1, cols.Count)

            ' the time ruler
            Dim ruler As New ScheduleUIElement(root)
            ruler.Rect = New Rectangle(r.X, gridTop, RulerWidth, r.Bottom - gridTop)
            ruler.Back = Color.FromArgb(235, 235, 235)
            ruler.Border = Color.Gray
            root.ChildElements.Add(ruler)
            For i As Integer = 0 To visible - 1
                Dim s As TimeSlot = _slots(first + i)
                If s.StartTime.Minute = 0 OrElse slotH >= 14 Then
                    Dim t As New ScheduleText(ruler, s.StartTime.ToString(If(s.StartTime.Minute = 0, "h tt", "h:mm")))
                    t.Rect = New Rectangle(r.X + 2, gridTop + i * slotH, RulerWidth - 4, slotH)
                    ruler.Add(t)
                End If
            Next

            For c As Integer = 0 To cols.Count - 1
                Dim d As Date = cols(c).Key, o As Owner = cols(c).Value
                Dim x As Integer = r.X + RulerWidth + CInt(c * colW), w As Integer = CInt((c + 1) * colW) - CInt(c * colW)
                Dim oh As New ScheduleUIElement(root, d, o)
                oh.Rect = New Rectangle(x, r.Y + HeadHeight, w, OwnerHeight)
                oh.Back = Color.FromArgb(235, 235, 235)
                oh.Border = Color.Gray
                root.ChildElements.Add(oh)
                Dim label As String = If(o Is Nothing, "", o.Name)
                If dates.Count > 1 Then label = d.ToString("ddd d") & If(label = "" OrElse PrintOwner IsNot Nothing, "", " - " & label)
                oh.Add(New CenterText(oh, label, oh.Rect, False))

                Dim col As New ScheduleUIElement(root, d, o, CalendarInfoDay(d))
                col.Rect = New Rectangle(x, gridTop, w, r.Bottom - gridTop)
                root.ChildElements.Add(col)
                For i As Integer = 0 To visible - 1
                    Dim s As TimeSlot = _slots(first + i)
                    Dim selected As Boolean = Not printing AndAlso _selStart >= 0 AndAlso d = _selDate AndAlso o Is _selOwner AndAlso s.Index >= Math.Min(_selStart, _selEnd) AndAlso s.Index <= Math.Max(_selStart, _selEnd)
                    Dim el As DayView.TimeSlotUIElement
                    If selected Then el = New DayView.TimeSlotUIElement(col, s, SelectedMark.Instance) Else el = New DayView.TimeSlotUIElement(col, s)
                    el.Rect = New Rectangle(x, gridTop + i * slotH, w, slotH)
                    ' Working hours are fixed here at 8:00 to 17:00 for every day and owner. The
                    ' library reads them from the working-hour settings of the calendar info and
                    ' the owners instead.
                    Dim working As Boolean = s.StartTime.Hour >= 8 AndAlso s.StartTime.Hour < 17
                    If selected Then
                        el.Back = SystemColors.Highlight
                    ElseIf working Then
                        el.Back = If(o IsNot Nothing AndAlso Not o.WorkingHourTimeSlotAppearance.BackColor.IsEmpty, o.WorkingHourTimeSlotAppearance.BackColor, Color.FromArgb(255, 255, 213))
                    Else
                        el.Back = If(o IsNot Nothing AndAlso Not o.NonWorkingHourTimeSlotAppearance.BackColor.IsEmpty, o.NonWorkingHourTimeSlotAppearance.BackColor, Color.FromArgb(255, 244, 188))
                    End If
                    el.Border = Color.FromArgb(200, 200, 200)
                    col.Add(el)
                Next

                ' the appointments of the column, side by side where they overlap
                Dim dayStart As Date = d.AddMinutes(first * SlotMinutes)
                Dim dayEnd As Date = d.AddMinutes((first + visible) * SlotMinutes)
                Dim appts As List(Of Appointment) = AppointmentsIn(d, d.AddDays(1).AddTicks(-1), o)
                Dim laneOf As List(Of Integer) = Lanes(appts)
                Dim laneCount As Integer = 1
                For Each l As Integer In laneOf
                    laneCount = Math.Max(laneCount, l + 1)
                Next
                For k As Integer = 0 To appts.Count - 1
                    Dim a As Appointment = appts(k)
                    Dim s As Date = If(a.StartDateTime < d, d, a.StartDateTime), en As Date = If(a.EndDateTime > d.AddDays(1), d.AddDays(1), a.EndDateTime)
                    If en <= dayStart OrElse s >= dayEnd Then Continue For
                    If en <= s Then en = s.AddMinutes(SlotMinutes)
                    Dim y1 As Integer = gridTop + CInt((s - dayStart).TotalMinutes / SlotMinutes * slotH)
                    Dim y2 As Integer = gridTop + CInt((en - dayStart).TotalMinutes / SlotMinutes * slotH)
                    Dim lw As Integer = Math.Max(8, (w - 10) \ laneCount)
                    Dim ae As New DayView.AppointmentUIElement(col, a)
                    ae.Rect = New Rectangle(x + 2 + laneOf(k) * lw, Math.Max(gridTop, y1), lw - 2, Math.Max(6, Math.Min(r.Bottom, y2) - Math.Max(gridTop, y1)))
                    col.Add(ae)
                    ae.Build(a.Subject)
                Next
            Next
        End Sub

        Friend PrintSlots As Tuple(Of Integer, Integer)

        Private Function CalendarInfoDay(ByVal d As Date) As Object
            If CalendarInfo Is Nothing Then Return Nothing
            Return CalendarInfo.GetDay(d, True)
        End Function

        Private Shared Function Lanes(ByVal appts As List(Of Appointment)) As List(Of Integer)
            Dim result As New List(Of Integer)()
            For i As Integer = 0 To appts.Count - 1
                Dim lane As Integer = 0
                Dim taken As Boolean = True
                While taken
                    taken = False
                    For j As Integer = 0 To i - 1
                        If result(j) = lane AndAlso appts(j).StartDateTime < appts(i).EndDateTime AndAlso appts(i).StartDateTime < appts(j).EndDateTime Then taken = True : lane += 1 : Exit For
                    Next
                End While
                result.Add(lane)
            Next
            Return result
        End Function

        ''' <summary>The time slot at the point, also beneath an appointment drawn over it.</summary>
        Public Function GetTimeSlotFromPoint(ByVal pt As Point) As TimeSlot
            Dim el As UIElement = ElementAt(pt)
            If el Is Nothing Then Return Nothing
            Dim slot As TimeSlot = CType(el.GetContext(GetType(TimeSlot), True), TimeSlot)
            While slot Is Nothing AndAlso el IsNot Nothing
                For i As Integer = 0 To el.ChildElements.Count - 1
                    If TypeOf el.ChildElements(i) Is DayView.TimeSlotUIElement AndAlso el.ChildElements(i).Rect.Contains(pt) Then Return CType(el.ChildElements(i).GetContext(GetType(TimeSlot), False), TimeSlot)
                Next
                el = el.Parent
            End While
            Return slot
        End Function

        Public Function GetVisibleDayFromPoint(ByVal pt As Point) As Day
            Return GetDayFromPoint(pt)
        End Function

        Friend Overrides Function NewRangeAt(ByVal pt As Point, ByRef s As Date, ByRef e As Date) As Boolean
            Dim d As Day = GetDayFromPoint(pt), slot As TimeSlot = GetTimeSlotFromPoint(pt)
            If d Is Nothing OrElse slot Is Nothing Then Return False
            If _selStart >= 0 AndAlso d.Date = _selDate AndAlso slot.Index >= Math.Min(_selStart, _selEnd) AndAlso slot.Index <= Math.Max(_selStart, _selEnd) Then
                s = d.Date.AddMinutes(Math.Min(_selStart, _selEnd) * SlotMinutes)
                e = d.Date.AddMinutes((Math.Max(_selStart, _selEnd) + 1) * SlotMinutes)
            Else
                s = d.Date.Add(slot.StartTime.TimeOfDay)
                e = d.Date.AddMinutes((slot.Index + 1) * SlotMinutes)
            End If
            Return True
        End Function

        Friend Overrides Sub OnEmptyClick(ByVal el As UIElement, ByVal pt As Point)
            Dim slot As TimeSlot = GetTimeSlotFromPoint(pt), d As Day = GetDayFromPoint(pt)
            If slot Is Nothing OrElse d Is Nothing Then Return
            If (ModifierKeys And Keys.Shift) <> 0 AndAlso _selStart >= 0 AndAlso d.Date = _selDate Then
                _selEnd = slot.Index
            Else
                _selStart = slot.Index : _selEnd = slot.Index
            End If
            _selDate = d.Date
            _selOwner = GetOwnerFromPoint(pt)
            Invalidate()
        End Sub

        Friend Overrides Function DropTarget(ByVal a As Appointment, ByVal pt As Point, ByRef s As Date, ByRef e As Date, ByRef ownerKey As String) As Boolean
            Dim d As Day = GetDayFromPoint(pt), slot As TimeSlot = GetTimeSlotFromPoint(pt)
            Dim d0 As Day = GetDayFromPoint(DragStart), slot0 As TimeSlot = GetTimeSlotFromPoint(DragStart)
            If d Is Nothing OrElse slot Is Nothing OrElse d0 Is Nothing OrElse slot0 Is Nothing Then Return False
            Dim target As Date = d.Date.Add(slot.StartTime.TimeOfDay), origin As Date = d0.Date.Add(slot0.StartTime.TimeOfDay)
            s = a.StartDateTime : e = a.EndDateTime
            Select Case DragMode
                Case 2
                    e = d.Date.AddMinutes((slot.Index + 1) * SlotMinutes)
                    If e <= s Then e = s.AddMinutes(SlotMinutes)
                Case 3
                    s = target
                    If s >= e Then s = e.AddMinutes(-SlotMinutes)
                Case Else
                    s = a.StartDateTime.Add(target - origin)
                    e = a.EndDateTime.Add(target - origin)
                    Dim o As Owner = GetOwnerFromPoint(pt)
                    If o IsNot Nothing AndAlso o IsNot CalendarInfo.Owners.UnassignedOwner Then ownerKey = o.Key
            End Select
            Return True
        End Function

        Friend Overrides Function DragGhost(ByVal pt As Point) As Rectangle
            Dim slot As TimeSlot = GetTimeSlotFromPoint(pt)
            Dim col As UIElement = ElementAt(pt)
            If slot Is Nothing OrElse col Is Nothing Then Return Rectangle.Empty
            Return col.Rect
        End Function

        Friend Overrides Sub Scroll(ByVal steps As Integer)
            _first = Math.Max(0, Math.Min(_slots.Count - VisibleSlotCount(ClientRectangle) + 1, _first + steps * 2))
            _first = Math.Max(0, _first)
            Invalidate()
        End Sub

        Protected Overrides Sub OnKeyDown(ByVal e As KeyEventArgs)
            If e.KeyCode = Keys.Up Then Scroll(-1) : Return
            If e.KeyCode = Keys.Down Then Scroll(1) : Return
            MyBase.OnKeyDown(e)
        End Sub
    End Class

    ' =============================================================================================

    Public Class UltraWeekView
        Inherits UltraScheduleControlBase

        Public Event BeforeAppointmentEdit As BeforeAppointmentEditEventHandler

        Friend Overrides Function ShownDates() As List(Of Date)
            If PrintDates IsNot Nothing Then Return PrintDates
            Dim d As Date = ActiveDate()
            ' The shown week always starts on a Monday, whatever the calendar info's
            ' FirstDayOfWeek says. The library uses that setting.
            Dim monday As Date = d.AddDays(-((CInt(d.DayOfWeek) + 6) Mod 7))
            Dim l As New List(Of Date)()
            For i As Integer = 0 To 6
                l.Add(monday.AddDays(i))
            Next
            Return l
        End Function

        ''' <summary>Monday to Wednesday on the left, Thursday, Friday and the weekend on the right.</summary>
        Friend Overrides Sub LayoutElements(ByVal root As UIElement, ByVal r As Rectangle)
            Dim dates As List(Of Date) = ShownDates()
            Dim halfW As Integer = r.Width \ 2, rowH As Integer = r.Height \ 3
            For i As Integer = 0 To Math.Min(6, dates.Count - 1)
                Dim cell As Rectangle
                Select Case i
                    Case 0, 1, 2 : cell = New Rectangle(r.X, r.Y + i * rowH, halfW, rowH)
                    Case 3, 4 : cell = New Rectangle(r.X + halfW, r.Y + (i - 3) * rowH, r.Width - halfW, rowH)
                    Case 5 : cell = New Rectangle(r.X + halfW, r.Y + 2 * rowH, r.Width - halfW, rowH \ 2)
                    Case Else : cell = New Rectangle(r.X + halfW, r.Y + 2 * rowH + rowH \ 2, r.Width - halfW, r.Height - 2 * rowH - rowH \ 2)
                End Select
                Dim d As Date = dates(i)
                Dim de As New WeekView.DayUIElement(root, d, CalendarInfo.GetDay(d, True))
                de.Rect = cell
                de.Back = Color.White
                de.Border = Color.Gray
                root.ChildElements.Add(de)
                Dim num As New WeekView.DayNumberUIElement(de)
                num.Rect = New Rectangle(cell.X, cell.Y, cell.Width, 18)
                num.Back = Color.FromArgb(221, 231, 245)
                num.Border = Color.Gray
                de.Add(num)
                num.Add(New CenterText(num, d.ToString("dddd, MMMM dd"), num.Rect, False, ContentAlignment.MiddleRight))
                Dim y As Integer = cell.Y + 20
                For Each a As Appointment In AppointmentsIn(d, d.AddDays(1).AddTicks(-1), Nothing)
                    If y + 16 > cell.Bottom Then Exit For
                    Dim ae As New WeekView.AppointmentUIElement(de, a)
                    ae.Rect = New Rectangle(cell.X + 2, y, cell.Width - 4, 16)
                    de.Add(ae)
                    ae.Build(a.StartDateTime.ToShortTimeString() & " " & a.Subject)
                    y += 17
                Next
            Next
        End Sub
    End Class

    ' =============================================================================================

    Public Class UltraMonthViewSingle
        Inherits UltraScheduleControlBase

        Private _offsetWeeks As Integer

        Public Event BeforeAppointmentEdit As BeforeAppointmentEditEventHandler
        Public Property WeekendDisplayStyle As WeekendDisplayStyleEnum = WeekendDisplayStyleEnum.Full

        Friend Overrides Function ShownDates() As List(Of Date)
            If PrintDates IsNot Nothing Then Return PrintDates
            Dim d As Date = ActiveDate()
            Dim first As Date = New Date(d.Year, d.Month, 1)
            ' The month grid always starts on a Sunday, whatever first day of the week the
            ' calendar info sets.
            first = first.AddDays(-CInt(first.DayOfWeek)).AddDays(7 * _offsetWeeks)
            Dim l As New List(Of Date)()
            For i As Integer = 0 To 41
                l.Add(first.AddDays(i))
            Next
            Return l
        End Function

        Friend Overrides Sub LayoutElements(ByVal root As UIElement, ByVal r As Rectangle)
            Dim dates As List(Of Date) = ShownDates()
            Dim weeks As Integer = Math.Max(1, (dates.Count + 6) \ 7)
            Dim headH As Integer = 18
            Dim cw As Double = r.Width / 7.0, rh As Double = (r.Height - headH) / weeks
            Dim month As Integer = dates(Math.Min(dates.Count - 1, 10)).Month
            For c As Integer = 0 To 6
                Dim h As New ScheduleUIElement(root)
                h.Rect = New Rectangle(r.X + CInt(c * cw), r.Y, CInt((c + 1) * cw) - CInt(c * cw), headH)
                h.Back = Color.FromArgb(221, 231, 245)
                h.Border = Color.Gray
                root.ChildElements.Add(h)
                h.Add(New CenterText(h, dates(c).ToString("dddd"), h.Rect, True))
            Next
            For i As Integer = 0 To dates.Count - 1
                Dim d As Date = dates(i)
                Dim row As Integer = i \ 7, c As Integer = i Mod 7
                Dim cell As New Rectangle(r.X + CInt(c * cw), r.Y + headH + CInt(row * rh), CInt((c + 1) * cw) - CInt(c * cw), CInt((row + 1) * rh) - CInt(row * rh))
                Dim de As New MonthViewSingle.DayUIElement(root, d, CalendarInfo.GetDay(d, True))
                de.Rect = cell
                de.Back = If(d.Month = month, Color.White, Color.FromArgb(240, 240, 240))
                de.Border = Color.Gray
                root.ChildElements.Add(de)
                Dim num As New MonthViewSingle.DayNumberUIElement(de)
                num.Rect = New Rectangle(cell.X + 1, cell.Y + 1, cell.Width - 2, 16)
                de.Add(num)
                num.Add(New CenterText(num, If(d.Day = 1 OrElse i = 0, d.ToString("MMM d"), d.Day.ToString()), num.Rect, d = Date.Today, ContentAlignment.MiddleRight))
                Dim y As Integer = cell.Y + 18
                ' On a printed page each appointment's text has up to four lines, as the day has room.
                Dim appts As List(Of Appointment) = AppointmentsIn(d, d.AddDays(1).AddTicks(-1), Nothing)
                Dim h As Integer = If(PrintDates Is Nothing, 15, Math.Max(15, Math.Min(60, (cell.Height - 20) \ Math.Max(1, appts.Count) - 1)))
                For Each a As Appointment In appts
                    If y + h > cell.Bottom Then Exit For
                    Dim ae As New MonthViewSingle.SingleDayAppointmentUIElement(de, a)
                    ae.Rect = New Rectangle(cell.X + 2, y, cell.Width - 4, h)
                    de.Add(ae)
                    ae.Build(a.StartDateTime.ToShortTimeString() & " " & a.Subject)
                    y += h + 1
                Next
            Next
        End Sub

        Friend Overrides Sub Scroll(ByVal steps As Integer)
            _offsetWeeks += steps
            Invalidate()
        End Sub
    End Class

    ' =============================================================================================

    Public Class UltraMonthViewMulti
        Inherits UltraScheduleControlBase

        Private _firstMonth As Date = Date.MinValue

        Public Property MonthDimensions As Size = New Size(1, 1)

        Private Function FirstMonth() As Date
            Dim d As Date = ActiveDate()
            Dim m As New Date(d.Year, d.Month, 1)
            Dim months As Integer = Math.Max(1, MonthDimensions.Width * MonthDimensions.Height)
            If _firstMonth = Date.MinValue OrElse m < _firstMonth OrElse m >= _firstMonth.AddMonths(months) Then _firstMonth = m
            Return _firstMonth
        End Function

        Friend Overrides Function ShownDates() As List(Of Date)
            Dim l As New List(Of Date)()
            Dim f As Date = FirstMonth()
            For Each m As Integer In Enumerable.Range(0, Math.Max(1, MonthDimensions.Width * MonthDimensions.Height))
                Dim s As Date = f.AddMonths(m)
                For i As Integer = 0 To Date.DaysInMonth(s.Year, s.Month) - 1
                    l.Add(s.AddDays(i))
                Next
            Next
            Return l
        End Function

        Friend Overrides Sub LayoutElements(ByVal root As UIElement, ByVal r As Rectangle)
            Dim cols As Integer = Math.Max(1, MonthDimensions.Width), rows As Integer = Math.Max(1, MonthDimensions.Height)
            Dim mw As Integer = r.Width \ cols, mh As Integer = r.Height \ rows
            Dim f As Date = FirstMonth()
            For k As Integer = 0 To cols * rows - 1
                Dim m As Date = f.AddMonths(k)
                Dim box As New Rectangle(r.X + (k Mod cols) * mw, r.Y + (k \ cols) * mh, mw, mh)
                Dim title As New ScheduleUIElement(root)
                title.Rect = New Rectangle(box.X, box.Y, box.Width, 18)
                title.Back = Color.FromArgb(221, 231, 245)
                root.ChildElements.Add(title)
                title.Add(New CenterText(title, m.ToString("MMMM yyyy"), title.Rect, True))
                If k = 0 Then
                    Dim prev As New MonthStepButton(title, Me, -1)
                    prev.Rect = New Rectangle(box.X + 2, box.Y + 1, 16, 16)
                    title.Add(prev)
                End If
                If k = cols * rows - 1 Then
                    Dim nxt As New MonthStepButton(title, Me, 1)
                    nxt.Rect = New Rectangle(box.Right - 18, box.Y + 1, 16, 16)
                    title.Add(nxt)
                End If
                Dim cw As Integer = box.Width \ 7, ch As Integer = Math.Max(10, (box.Height - 36) \ 6)
                ' Each small month also starts on a Sunday, regardless of the calendar info's
                ' first-day-of-week setting.
                Dim first As Date = m.AddDays(-CInt(m.DayOfWeek))
                For c As Integer = 0 To 6
                    Dim h As New CenterText(root, first.AddDays(c).ToString("ddd").Substring(0, 1), New Rectangle(box.X + c * cw, box.Y + 18, cw, 16), False)
                    root.ChildElements.Add(h)
                Next
                For i As Integer = 0 To 41
                    Dim d As Date = first.AddDays(i)
                    If d.Month <> m.Month Then Continue For
                    Dim de As New MonthViewMulti.DayUIElement(root, d, CalendarInfo.GetDay(d, True))
                    de.Rect = New Rectangle(box.X + (i Mod 7) * cw, box.Y + 34 + (i \ 7) * ch, cw, ch)
                    If CalendarInfo.GetDay(d, True).Selected OrElse d = ActiveDate() Then de.Back = SystemColors.Highlight : de.Fore = SystemColors.HighlightText
                    root.ChildElements.Add(de)
                    Dim bold As Boolean = AppointmentsIn(d, d.AddDays(1).AddTicks(-1), Nothing).Count > 0
                    de.Add(New CenterText(de, d.Day.ToString(), de.Rect, bold))
                Next
            Next
        End Sub

        Friend Sub StepMonth(ByVal months As Integer)
            _firstMonth = FirstMonth().AddMonths(months)
            Dim d As Date = ActiveDate().AddMonths(months)
            SelectDate(d)
        End Sub

        Friend Sub SelectDate(ByVal d As Date)
            If CalendarInfo Is Nothing Then Return
            Dim day As Day = CalendarInfo.GetDay(d, True)
            For Each old As Day In CalendarInfo.SelectedDays()
                If old IsNot day Then old.Selected = False
            Next
            day.Selected = True
            day.Activated = True
            Invalidate()
        End Sub

        ''' <summary>Moves the active day (a week or a day back or on).</summary>
        Public Sub PerformAction(ByVal action As MonthViewMulti.MonthViewMultiAction)
            Select Case action
                Case MonthViewMulti.MonthViewMultiAction.PreviousWeek : SelectDate(ActiveDate().AddDays(-7))
                Case MonthViewMulti.MonthViewMultiAction.NextWeek : SelectDate(ActiveDate().AddDays(7))
            End Select
        End Sub

        Protected Overrides Sub OnMouseDown(ByVal e As MouseEventArgs)
            Focus()
            Dim el As UIElement = ElementAt(e.Location)
            If el IsNot Nothing AndAlso el.OnClick() Then Return
            Dim d As Object = If(el Is Nothing, Nothing, el.GetContext(GetType(Date), True))
            If d IsNot Nothing Then SelectDate(CDate(d))
        End Sub

        Protected Overrides Sub OnDoubleClick(ByVal e As EventArgs)
        End Sub
    End Class

    Friend Class MonthStepButton
        Inherits UIElement
        Private ReadOnly _view As UltraMonthViewMulti
        Private ReadOnly _step As Integer

        Public Sub New(ByVal parent As UIElement, ByVal view As UltraMonthViewMulti, ByVal [step] As Integer)
            MyBase.New(parent)
            _view = view
            _step = [step]
        End Sub

        Protected Overrides Sub DrawForeground(ByRef p As UIElementDrawParams)
            Dim r As Rectangle = Rect
            Dim cx As Integer = r.X + r.Width \ 2, cy As Integer = r.Y + r.Height \ 2
            Dim pts() As Point
            If _step < 0 Then pts = {New Point(cx + 3, cy - 5), New Point(cx + 3, cy + 5), New Point(cx - 3, cy)} Else pts = {New Point(cx - 3, cy - 5), New Point(cx - 3, cy + 5), New Point(cx + 3, cy)}
            p.Graphics.FillPolygon(Brushes.Black, pts)
        End Sub

        Public Overrides Function OnClick() As Boolean
            _view.StepMonth(_step)
            Return True
        End Function
    End Class

    ''' <summary>Centered (or aligned) text, bold when asked.</summary>
    Friend Class CenterText
        Inherits UIElement
        Private ReadOnly _text As String
        Private ReadOnly _bold As Boolean
        Private ReadOnly _align As ContentAlignment

        Public Sub New(ByVal parent As UIElement, ByVal text As String, ByVal r As Rectangle, ByVal bold As Boolean, Optional ByVal align As ContentAlignment = ContentAlignment.MiddleCenter)
            MyBase.New(parent)
            _text = text
            _bold = bold
            _align = align
            Rect = r
        End Sub

        Protected Overrides Sub DrawForeground(ByRef p As UIElementDrawParams)
            Dim fore As Color = SystemColors.ControlText
            Dim parentEl As ScheduleUIElement = TryCast(Parent, ScheduleUIElement)
            If parentEl IsNot Nothing AndAlso Not parentEl.Fore.IsEmpty Then fore = parentEl.Fore
            DrawLabel(p, _text, _bold, Rect, fore, If(_align = ContentAlignment.MiddleRight, StringAlignment.Far, StringAlignment.Center))
        End Sub

        ''' <summary>Text vertically centred in r, on one line cut with an ellipsis unless r holds
        ''' more lines. Drawn with Graphics.DrawString: TextRenderer writes nothing on a printer's
        ''' Graphics.</summary>
        Friend Shared Sub DrawLabel(ByRef p As UIElementDrawParams, ByVal text As String, ByVal bold As Boolean, ByVal r As Rectangle, ByVal fore As Color, ByVal align As StringAlignment)
            Dim f As Font = If(p.Font, System.Windows.Forms.Control.DefaultFont)
            Dim view As UltraScheduleControlBase = TryCast(p.Element.Control, UltraScheduleControlBase)
            Dim g As Graphics = p.Graphics
            Dim saved As Drawing2D.GraphicsState = g.Save()
            g.IntersectClip(r)
            If view IsNot Nothing AndAlso view.TextScale <> 1 Then g.ScaleTransform(view.TextScale, view.TextScale)
            Using bf As New Font(f, If(bold, FontStyle.Bold, f.Style)), b As New SolidBrush(fore),
                  sf As New StringFormat With {.Alignment = align, .LineAlignment = StringAlignment.Center, .Trimming = StringTrimming.EllipsisCharacter,
                                               .FormatFlags = If(r.Height < 2 * bf.Height, StringFormatFlags.NoWrap, 0) Or StringFormatFlags.NoClip}
                g.DrawString(text, bf, b, r, sf)
            End Using
            g.Restore(saved)
        End Sub
    End Class

    ''' <summary>A text element of the schedule (the creation filter sees a TextUIElement).</summary>
    Friend Class ScheduleText
        Inherits TextUIElement

        Public Sub New(ByVal parent As UIElement, ByVal text As String)
            MyBase.New(parent, text)
        End Sub

        Protected Overrides Sub DrawForeground(ByRef p As UIElementDrawParams)
            Dim fore As Color = If(p.AppearanceData.ForeColor.IsEmpty, SystemColors.ControlText, p.AppearanceData.ForeColor)
            CenterText.DrawLabel(p, Text, p.AppearanceData.FontBold, Rect, fore, StringAlignment.Near)
        End Sub
    End Class

End Namespace

' ---- the element classes the filters test for, by view ----

Namespace Infragistics.Win.UltraWinSchedule.DayView
    Public Class HeadingAreaUIElement
        Inherits ScheduleUIElement
        Public Sub New(ByVal parent As UIElement, ByVal [date] As Date)
            MyBase.New(parent, [date])
        End Sub
    End Class

    Public Class TimeSlotUIElement
        Inherits ScheduleUIElement
        Public Sub New(ByVal parent As UIElement, ParamArray contexts() As Object)
            MyBase.New(parent, contexts)
        End Sub
    End Class

    Public Class AppointmentUIElement
        Inherits AppointmentUIElementBase
        Public Sub New(ByVal parent As UIElement, ByVal appointment As Appointment)
            MyBase.New(parent, appointment)
        End Sub
    End Class
End Namespace

Namespace Infragistics.Win.UltraWinSchedule.WeekView
    Public Class DayUIElement
        Inherits ScheduleUIElement
        Public Sub New(ByVal parent As UIElement, ByVal [date] As Date, ByVal day As Day)
            MyBase.New(parent, [date], day)
        End Sub
        Public ReadOnly Property [Date] As Date
            Get
                Return CDate(GetContext(GetType(Date), False))
            End Get
        End Property
    End Class

    Public Class DayNumberUIElement
        Inherits ScheduleUIElement
        Public Sub New(ByVal parent As UIElement)
            MyBase.New(parent)
        End Sub
    End Class

    Public Class AppointmentUIElement
        Inherits AppointmentUIElementBase
        Public Sub New(ByVal parent As UIElement, ByVal appointment As Appointment)
            MyBase.New(parent, appointment)
        End Sub
    End Class
End Namespace

Namespace Infragistics.Win.UltraWinSchedule.MonthViewSingle
    Public Class DayUIElement
        Inherits ScheduleUIElement
        Public Sub New(ByVal parent As UIElement, ByVal [date] As Date, ByVal day As Day)
            MyBase.New(parent, [date], day)
        End Sub
        Public ReadOnly Property [Date] As Date
            Get
                Return CDate(GetContext(GetType(Date), False))
            End Get
        End Property
    End Class

    Public Class DayNumberUIElement
        Inherits ScheduleUIElement
        Public Sub New(ByVal parent As UIElement)
            MyBase.New(parent)
        End Sub
    End Class

    Public Class AppointmentUIElement
        Inherits AppointmentUIElementBase
        Public Sub New(ByVal parent As UIElement, ByVal appointment As Appointment)
            MyBase.New(parent, appointment)
        End Sub
    End Class

    Public Class SingleDayAppointmentUIElement
        Inherits AppointmentUIElement
        Public Sub New(ByVal parent As UIElement, ByVal appointment As Appointment)
            MyBase.New(parent, appointment)
        End Sub
    End Class
End Namespace

Namespace Infragistics.Win.UltraWinSchedule.MonthViewMulti
    Public Class DayUIElement
        Inherits ScheduleUIElement
        Public Sub New(ByVal parent As UIElement, ByVal [date] As Date, ByVal day As Day)
            MyBase.New(parent, [date], day)
        End Sub
        Public ReadOnly Property [Date] As Date
            Get
                Return CDate(GetContext(GetType(Date), False))
            End Get
        End Property
    End Class
End Namespace
