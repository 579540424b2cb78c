' Stand-in for Infragistics.Win.UltraWinSchedule.UltraCalendarInfo: the appointments and owners of
' a schedule, bound to DataTables (each appointment, series root and variance is one row), with
' series expanded into occurrences, the active day, selection and the change events.
Imports System.ComponentModel
Imports Infragistics.Shared

Namespace Infragistics.Win.UltraWinSchedule

    Public Class UltraCalendarInfo
        Inherits Component

        Private ReadOnly _appointments As AppointmentsCollection
        Private ReadOnly _owners As OwnersCollection
        Private ReadOnly _selected As SelectedAppointmentsCollection
        Private ReadOnly _days As New Dictionary(Of Date, Day)()
        Private ReadOnly _daysOfWeek As New DaysOfWeekCollection()
        Private _activeDay As Day
        Friend ReadOnly Binding As AppointmentsDataBinding
        Friend ReadOnly OwnerBinding As OwnersDataBinding
        Friend ReadOnly Series As New SeriesCache()

        Public Property Tag As Object
        Public Property AllowAllDayEvents As Boolean = True
        Public Property AllowRecurringAppointments As Boolean = True

        Public Event CalendarInfoChanged As CalendarInfoChangedEventHandler
        Public Event AfterActiveDayChanged As AfterActiveDayChangedEventHandler
        Public Event BeforeDisplayAppointmentDialog As DisplayAppointmentDialogEventHandler
        Public Event AppointmentDataError As AppointmentDataErrorEventHandler
        ''' <summary>Raised for any change the views must redraw for.</summary>
        Friend Event Redraw As EventHandler

        Public Sub New()
            _appointments = New AppointmentsCollection(Me)
            _owners = New OwnersCollection(Me)
            _selected = New SelectedAppointmentsCollection(Me)
            Binding = New AppointmentsDataBinding(Me)
            OwnerBinding = New OwnersDataBinding(Me)
        End Sub

        Public Sub New(ByVal container As IContainer)
            Me.New()
            If container IsNot Nothing Then container.Add(Me)
        End Sub

        Public ReadOnly Property Appointments As AppointmentsCollection
            Get
                Return _appointments
            End Get
        End Property

        Public ReadOnly Property Owners As OwnersCollection
            Get
                Return _owners
            End Get
        End Property

        Public ReadOnly Property SelectedAppointments As SelectedAppointmentsCollection
            Get
                Return _selected
            End Get
        End Property

        Public ReadOnly Property DataBindingsForAppointments As AppointmentsDataBinding
            Get
                Return Binding
            End Get
        End Property

        Public ReadOnly Property DataBindingsForOwners As OwnersDataBinding
            Get
                Return OwnerBinding
            End Get
        End Property

        Public ReadOnly Property DaysOfWeek As DaysOfWeekCollection
            Get
                Return _daysOfWeek
            End Get
        End Property

        Public Property ActiveDay As Day
            Get
                If _activeDay Is Nothing Then _activeDay = GetDay(Date.Today, True)
                Return _activeDay
            End Get
            Set(ByVal value As Day)
                If value Is Nothing OrElse value Is _activeDay Then Return
                _activeDay = value
                RaiseEvent AfterActiveDayChanged(Me, New AfterActiveDayChangedEventArgs(value))
                OnRedraw()
            End Set
        End Property

        Public Function GetDay(ByVal [date] As Date, ByVal create As Boolean) As Day
            Dim d As Day = Nothing
            If Not _days.TryGetValue([date].Date, d) AndAlso create Then
                d = New Day(Me, [date].Date)
                _days([date].Date) = d
            End If
            Return d
        End Function

        Friend Function SelectedDays() As List(Of Day)
            Dim l As New List(Of Day)()
            For Each d As Day In _days.Values
                If d.Selected Then l.Add(d)
            Next
            Return l
        End Function

        ''' <summary>The shown appointments (plain ones, occurrences and variances, not removed ones) that touch the range.</summary>
        Public Function GetAppointmentsInRange(ByVal startDateTime As Date, ByVal endDateTime As Date) As AppointmentsSubsetCollection
            Return GetAppointmentsInRange(startDateTime, endDateTime, Nothing)
        End Function

        Public Function GetAppointmentsInRange(ByVal startDateTime As Date, ByVal endDateTime As Date, ByVal owner As Owner) As AppointmentsSubsetCollection
            Dim result As New List(Of Appointment)()
            For Each a As Appointment In _appointments.ToList()
                If a.IsRecurringAppointmentRoot Then
                    For Each o As Appointment In Series.Occurrences(a, startDateTime, endDateTime)
                        If owner Is Nothing OrElse o.OwnerKey = owner.Key Then result.Add(o)
                    Next
                ElseIf Not a.IsRemoved AndAlso Touches(a, startDateTime, endDateTime) Then
                    If owner Is Nothing OrElse a.OwnerKey = owner.Key Then result.Add(a)
                End If
            Next
            result.Sort(Function(x, y) x.StartDateTime.CompareTo(y.StartDateTime))
            Return New AppointmentsSubsetCollection(result)
        End Function

        Friend Shared Function Touches(ByVal a As Appointment, ByVal s As Date, ByVal e As Date) As Boolean
            If a.StartDateTime >= s AndAlso a.StartDateTime <= e Then Return True
            Return a.StartDateTime < e AndAlso a.EndDateTime > s
        End Function

        ''' <summary>Raises BeforeDisplayAppointmentDialog for an existing appointment.</summary>
        Public Sub DisplayAppointmentDialog(ByVal appointment As Appointment)
            ' No dialog is shown here, and the event's Cancel is never read; only the event and a
            ' redraw happen. The library opens its appointment dialog unless a handler cancels.
            If appointment Is Nothing Then Return
            RaiseEvent BeforeDisplayAppointmentDialog(Me, New DisplayAppointmentDialogEventArgs(appointment, True))
            OnRedraw()
        End Sub

        ''' <summary>Raises BeforeDisplayAppointmentDialog for a new appointment of the owner; the handler adds it.</summary>
        Public Sub DisplayAppointmentDialog(ByVal startDateTime As Date, ByVal endDateTime As Date, ByVal allDayEvent As Boolean, Optional ByVal owner As Owner = Nothing)
            ' As with the other overload, no dialog opens here, and the new appointment is added
            ' to Appointments only if a handler adds it. The library shows its dialog for the new
            ' appointment.
            Dim a As New Appointment(startDateTime, endDateTime)
            a.AllDayEvent = allDayEvent AndAlso AllowAllDayEvents
            a.Owner = owner
            RaiseEvent BeforeDisplayAppointmentDialog(Me, New DisplayAppointmentDialogEventArgs(a, False))
            OnRedraw()
        End Sub

        Friend Sub OnAppointmentChanged(ByVal a As Appointment, ByVal id As PropertyIds)
            Dim trigger As New PropChangeInfo(a, id, Nothing)
            RaiseEvent CalendarInfoChanged(Me, New CalendarInfoChangedEventArgs(New PropChangeInfo(Me, PropertyIds.Appointments, trigger)))
            OnRedraw()
        End Sub

        Friend Function RaiseDataError(ByVal a As Appointment) As Boolean
            Dim e As New AppointmentDataErrorEventArgs(a)
            RaiseEvent AppointmentDataError(Me, e)
            Return e.ShowMessageBox
        End Function

        Friend Sub OnRedraw()
            RaiseEvent Redraw(Me, EventArgs.Empty)
        End Sub

        ''' <summary>A root lost its series (Recurrence set to Nothing or the root removed): its variances go too.</summary>
        Friend Sub DropSeries(ByVal root As Appointment, ByVal r As AppointmentRecurrence)
            For Each v As Appointment In r.Variances.ToList()
                Binding.DeleteRow(v)
                r.Variances.Remove(v)
                _selected.Remove(v)
            Next
            For Each o As Appointment In Series.Cached(root)
                _selected.Remove(o)
            Next
            Series.Invalidate(root)
        End Sub
    End Class

    ''' <summary>Keeps the occurrence objects of each series so the views and the code see the same ones.</summary>
    Friend Class SeriesCache
        Private ReadOnly _cache As New Dictionary(Of Appointment, Dictionary(Of Date, Appointment))()

        Public Sub Invalidate(ByVal root As Appointment)
            _cache.Remove(root)
        End Sub

        Public Sub Clear()
            _cache.Clear()
        End Sub

        Public Function Cached(ByVal root As Appointment) As List(Of Appointment)
            Dim d As Dictionary(Of Date, Appointment) = Nothing
            If _cache.TryGetValue(root, d) Then Return New List(Of Appointment)(d.Values)
            Return New List(Of Appointment)()
        End Function

        Public Function Occurrences(ByVal root As Appointment, ByVal s As Date, ByVal e As Date) As List(Of Appointment)
            Dim result As New List(Of Appointment)()
            Dim r As AppointmentRecurrence = root.Recurrence
            Dim known As Dictionary(Of Date, Appointment) = Nothing
            If Not _cache.TryGetValue(root, known) Then
                known = New Dictionary(Of Date, Appointment)()
                _cache(root) = known
            End If
            Dim lookBack As TimeSpan = If(r.OccurrenceDuration > TimeSpan.Zero, r.OccurrenceDuration, TimeSpan.Zero)
            For Each start As Date In r.OccurrenceDates(e)
                If start.Add(lookBack) < s AndAlso start < s Then Continue For
                If r.Variances(start) IsNot Nothing Then Continue For
                Dim o As Appointment = Nothing
                If Not known.TryGetValue(start, o) Then
                    o = Appointment.MakeOccurrence(root, start)
                    known(start) = o
                End If
                If UltraCalendarInfo.Touches(o, s, e) Then result.Add(o)
            Next
            For Each v As Appointment In r.Variances.ToList()
                If Not v.IsRemoved AndAlso UltraCalendarInfo.Touches(v, s, e) Then result.Add(v)
            Next
            Return result
        End Function
    End Class

    ' ---- collections ----------------------------------------------------------------------------

    ''' <summary>The plain appointments and series roots; adding or removing one adds or deletes its bound row.</summary>
    Public Class AppointmentsCollection
        Implements IEnumerable
        Private ReadOnly _info As UltraCalendarInfo
        Private ReadOnly _list As New List(Of Appointment)()

        Friend Sub New(ByVal info As UltraCalendarInfo)
            _info = info
        End Sub

        Public ReadOnly Property Count As Integer
            Get
                Return _list.Count
            End Get
        End Property

        Default Public ReadOnly Property Item(ByVal index As Integer) As Appointment
            Get
                Return _list(index)
            End Get
        End Property

        Public Function Add(ByVal appointment As Appointment) As Appointment
            If _list.Contains(appointment) Then Return appointment
            appointment.Info = _info
            _list.Add(appointment)
            _info.Binding.AddRow(appointment)
            _info.OnAppointmentChanged(appointment, PropertyIds.Appointment)
            Return appointment
        End Function

        Public Function Add(ByVal startDateTime As Date, ByVal endDateTime As Date, ByVal subject As String) As Appointment
            Dim a As New Appointment(startDateTime, endDateTime)
            a.Subject = subject
            Return Add(a)
        End Function

        ''' <summary>Removes a plain appointment or a whole series (its variances too); for an occurrence, removes that occurrence.</summary>
        Public Sub Remove(ByVal appointment As Appointment)
            If appointment Is Nothing Then Return
            If appointment.RecurringAppointmentRoot IsNot Nothing Then
                appointment.IsRemoved = True
                Return
            End If
            If Not _list.Remove(appointment) Then Return
            If appointment.Recurrence IsNot Nothing Then _info.DropSeries(appointment, appointment.Recurrence)
            _info.SelectedAppointments.Remove(appointment)
            _info.Binding.DeleteRow(appointment)
            _info.OnAppointmentChanged(appointment, PropertyIds.Appointment)
            appointment.Info = Nothing
        End Sub

        Public Sub Clear()
            For Each a As Appointment In _list.ToArray()
                Remove(a)
            Next
        End Sub

        Friend Sub AddLoaded(ByVal a As Appointment)
            a.Info = _info
            _list.Add(a)
        End Sub

        Friend Sub RemoveLoaded(ByVal a As Appointment)
            _list.Remove(a)
            _info.SelectedAppointments.Remove(a)
            a.Info = Nothing
        End Sub

        Friend Sub ClearLoaded()
            _list.Clear()
            _info.SelectedAppointments.Clear()
        End Sub

        Friend Function ToList() As List(Of Appointment)
            Return New List(Of Appointment)(_list)
        End Function

        Public Function GetEnumerator() As AppointmentEnumerator
            Return New AppointmentEnumerator(_list)
        End Function

        Private Function GetEnumerator1() As IEnumerator Implements IEnumerable.GetEnumerator
            Return GetEnumerator()
        End Function
    End Class

    Public Class AppointmentEnumerator
        Implements IEnumerator
        Private ReadOnly _items As List(Of Appointment)
        Private _index As Integer = -1

        Friend Sub New(ByVal items As List(Of Appointment))
            _items = New List(Of Appointment)(items)
        End Sub

        Public ReadOnly Property Current As Appointment
            Get
                Return _items(_index)
            End Get
        End Property

        Private ReadOnly Property Current1 As Object Implements IEnumerator.Current
            Get
                Return Current
            End Get
        End Property

        Public Function MoveNext() As Boolean Implements IEnumerator.MoveNext
            _index += 1
            Return _index < _items.Count
        End Function

        Public Sub Reset() Implements IEnumerator.Reset
            _index = -1
        End Sub
    End Class

    ''' <summary>A read-only list of appointments (the result of GetAppointmentsInRange).</summary>
    Public Class AppointmentsSubsetCollection
        Implements IEnumerable
        Protected ReadOnly Items As List(Of Appointment)

        Friend Sub New(ByVal items As List(Of Appointment))
            Me.Items = items
        End Sub

        Public ReadOnly Property Count As Integer
            Get
                Return Items.Count
            End Get
        End Property

        Default Public ReadOnly Property Item(ByVal index As Integer) As Appointment
            Get
                Return Items(index)
            End Get
        End Property

        Public Function GetEnumerator() As AppointmentEnumerator
            Return New AppointmentEnumerator(Items)
        End Function

        Private Function GetEnumerator1() As IEnumerator Implements IEnumerable.GetEnumerator
            Return GetEnumerator()
        End Function
    End Class

    Public Class SelectedAppointmentsCollection
        Inherits AppointmentsSubsetCollection
        Private ReadOnly _info As UltraCalendarInfo

        Friend Sub New(ByVal info As UltraCalendarInfo)
            MyBase.New(New List(Of Appointment)())
            _info = info
        End Sub

        Public Sub Add(ByVal a As Appointment)
            If a IsNot Nothing AndAlso Not Items.Contains(a) Then Items.Add(a) : _info.OnRedraw()
        End Sub

        Public Sub Remove(ByVal a As Appointment)
            If Items.Remove(a) Then _info.OnRedraw()
        End Sub

        Public Sub Clear()
            If Items.Count = 0 Then Return
            Items.Clear()
            _info.OnRedraw()
        End Sub

        Friend Function Contains(ByVal a As Appointment) As Boolean
            Return Items.Contains(a)
        End Function
    End Class

    ' ---- owners ---------------------------------------------------------------------------------

    Public Class Owner
        Private _visible As Boolean = True
        Friend Info As UltraCalendarInfo
        Friend Row As DataRow

        Public Property Key As String = ""
        Public Property Name As String = ""
        Public Property EmailAddress As String = ""

        ''' <summary>The owner's position in the Owners collection.</summary>
        Public ReadOnly Property Index As Integer
            Get
                Return Info.Owners.IndexOf(Me)
            End Get
        End Property
        Public Property Tag As Object
        Public ReadOnly Property DayAppearance As New Infragistics.Win.Appearance()
        Public ReadOnly Property WorkingHourTimeSlotAppearance As New Infragistics.Win.Appearance()
        Public ReadOnly Property NonWorkingHourTimeSlotAppearance As New Infragistics.Win.Appearance()
        Public ReadOnly Property AlternateMonthDayAppearance As New Infragistics.Win.Appearance()

        Public Sub New(ByVal key As String, ByVal name As String)
            Me.Key = key
            Me.Name = name
        End Sub

        Public Property Visible As Boolean
            Get
                Return _visible
            End Get
            Set(ByVal value As Boolean)
                If value = _visible Then Return
                _visible = value
                If Info IsNot Nothing Then Info.OnRedraw()
            End Set
        End Property

        Public ReadOnly Property BindingListObject As Object
            Get
                If Row Is Nothing OrElse Row.RowState = DataRowState.Deleted OrElse Row.RowState = DataRowState.Detached Then Return Nothing
                Dim view As DataView = Row.Table.DefaultView
                For i As Integer = 0 To view.Count - 1
                    If view(i).Row Is Row Then Return view(i)
                Next
                Return Nothing
            End Get
        End Property

        Public Overrides Function ToString() As String
            Return Name
        End Function
    End Class

    Public Class OwnersCollection
        Implements IEnumerable
        Private ReadOnly _info As UltraCalendarInfo
        Private ReadOnly _list As New List(Of Owner)()
        Private ReadOnly _unassigned As Owner

        Friend Sub New(ByVal info As UltraCalendarInfo)
            _info = info
            _unassigned = New Owner("", "(Unassigned)")
            _unassigned.Info = info
        End Sub

        Public ReadOnly Property UnassignedOwner As Owner
            Get
                Return _unassigned
            End Get
        End Property

        Public ReadOnly Property Count As Integer
            Get
                Return _list.Count
            End Get
        End Property

        Default Public ReadOnly Property Item(ByVal index As Integer) As Owner
            Get
                Return _list(index)
            End Get
        End Property

        Default Public ReadOnly Property Item(ByVal key As String) As Owner
            Get
                Dim o As Owner = Find(key)
                If o Is Nothing Then Throw New ArgumentException("No owner has the key " & key & ".")
                Return o
            End Get
        End Property

        Friend Function IndexOf(ByVal owner As Owner) As Integer
            Return _list.IndexOf(owner)
        End Function

        Friend Function Find(ByVal key As String) As Owner
            For Each o As Owner In _list
                If o.Key = key Then Return o
            Next
            Return Nothing
        End Function

        Public Function Add(ByVal key As String, ByVal name As String) As Owner
            Dim o As New Owner(key, name)
            Add(o)
            Return o
        End Function

        Friend Sub Add(ByVal o As Owner)
            o.Info = _info
            _list.Add(o)
            _info.OnRedraw()
        End Sub

        Public Sub Remove(ByVal o As Owner)
            If _list.Remove(o) Then _info.OnRedraw()
        End Sub

        Friend Sub ClearLoaded()
            _list.Clear()
        End Sub

        ''' <summary>The owners shown in the views: the visible ones, or the unassigned owner when none is.</summary>
        Friend Function Shown() As List(Of Owner)
            Dim l As New List(Of Owner)()
            For Each o As Owner In _list
                If o.Visible Then l.Add(o)
            Next
            If _unassigned.Visible OrElse l.Count = 0 Then l.Insert(0, _unassigned)
            Return l
        End Function

        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return New List(Of Owner)(_list).GetEnumerator()
        End Function
    End Class

    ' ---- days -----------------------------------------------------------------------------------

    Public Class Day
        Implements Infragistics.Shared.ISelectableItem
        Private ReadOnly _info As UltraCalendarInfo
        Private ReadOnly _date As Date
        Private _selected As Boolean

        Friend Sub New(ByVal info As UltraCalendarInfo, ByVal [date] As Date)
            _info = info
            _date = [date]
        End Sub

        Public ReadOnly Property [Date] As Date
            Get
                Return _date
            End Get
        End Property

        Public Property Selected As Boolean
            Get
                Return _selected
            End Get
            Set(ByVal value As Boolean)
                If value = _selected Then Return
                _selected = value
                _info.OnRedraw()
            End Set
        End Property

        Private ReadOnly Property IsSelected As Boolean Implements Infragistics.Shared.ISelectableItem.IsSelected
            Get
                Return _selected
            End Get
        End Property

        ''' <summary>Setting it makes this the calendar's active day.</summary>
        Public Property Activated As Boolean
            Get
                Return _info.ActiveDay Is Me
            End Get
            Set(ByVal value As Boolean)
                If value Then _info.ActiveDay = Me
            End Set
        End Property

        Public ReadOnly Property DayOfWeek As DayOfWeek
            Get
                Return _info.DaysOfWeek(_date.DayOfWeek)
            End Get
        End Property
    End Class

    Public Class DayOfWeek
        Private ReadOnly _day As System.DayOfWeek

        ' Files that import this namespace write DayOfWeek.Sunday / DayOfWeek.Monday for the
        ' System values; the file import makes the name mean this class, so it carries them.
        Public Const Sunday As System.DayOfWeek = System.DayOfWeek.Sunday
        Public Const Monday As System.DayOfWeek = System.DayOfWeek.Monday

        Friend Sub New(ByVal day As System.DayOfWeek)
            _day = day
        End Sub

        Public ReadOnly Property DayOfTheWeek As System.DayOfWeek
            Get
                Return _day
            End Get
        End Property
    End Class

    Public Class DaysOfWeekCollection
        Private ReadOnly _days(6) As DayOfWeek

        Friend Sub New()
            For i As Integer = 0 To 6
                _days(i) = New DayOfWeek(CType(i, System.DayOfWeek))
            Next
        End Sub

        Default Public ReadOnly Property Item(ByVal day As System.DayOfWeek) As DayOfWeek
            Get
                Return _days(CInt(day))
            End Get
        End Property
    End Class

    ' ---- events ---------------------------------------------------------------------------------

    Public Delegate Sub CalendarInfoChangedEventHandler(ByVal sender As Object, ByVal e As CalendarInfoChangedEventArgs)
    Public Delegate Sub AfterActiveDayChangedEventHandler(ByVal sender As Object, ByVal e As AfterActiveDayChangedEventArgs)
    Public Delegate Sub DisplayAppointmentDialogEventHandler(ByVal sender As Object, ByVal e As DisplayAppointmentDialogEventArgs)
    Public Delegate Sub AppointmentDataErrorEventHandler(ByVal sender As Object, ByVal e As AppointmentDataErrorEventArgs)

    Public Class CalendarInfoChangedEventArgs
        Inherits EventArgs
        Private ReadOnly _info As PropChangeInfo

        Public Sub New(ByVal info As PropChangeInfo)
            _info = info
        End Sub

        Public ReadOnly Property PropChangeInfo As PropChangeInfo
            Get
                Return _info
            End Get
        End Property
    End Class

    Public Class AfterActiveDayChangedEventArgs
        Inherits EventArgs
        Private ReadOnly _day As Day

        Public Sub New(ByVal day As Day)
            _day = day
        End Sub

        Public ReadOnly Property Day As Day
            Get
                Return _day
            End Get
        End Property
    End Class

    Public Class DisplayAppointmentDialogEventArgs
        Inherits CancelEventArgs
        Private ReadOnly _appointment As Appointment
        Private ReadOnly _existing As Boolean

        Public Sub New(ByVal appointment As Appointment, ByVal isExistingAppointment As Boolean)
            _appointment = appointment
            _existing = isExistingAppointment
        End Sub

        Public ReadOnly Property Appointment As Appointment
            Get
                Return _appointment
            End Get
        End Property

        Public ReadOnly Property IsExistingAppointment As Boolean
            Get
                Return _existing
            End Get
        End Property

        Public Property RecurrenceEditType As RecurrenceEditType = RecurrenceEditType.Series
    End Class

    Public Class AppointmentDataErrorEventArgs
        Inherits EventArgs
        Private ReadOnly _appointment As Appointment

        Public Sub New(ByVal appointment As Appointment)
            _appointment = appointment
        End Sub

        Public ReadOnly Property Appointment As Appointment
            Get
                Return _appointment
            End Get
        End Property

        Public Property ShowMessageBox As Boolean = True
    End Class

End Namespace

Namespace Infragistics.Shared

    ''' <summary>A change notice: what changed (Source, PropId) and the notice it came from (Trigger).</summary>
    Public Class PropChangeInfo
        Private ReadOnly _source As Object
        Private ReadOnly _propId As Object
        Private ReadOnly _trigger As PropChangeInfo

        Public Sub New(ByVal source As Object, ByVal propId As Object, ByVal trigger As PropChangeInfo)
            _source = source
            _propId = propId
            _trigger = trigger
        End Sub

        Public ReadOnly Property Source As Object
            Get
                Return _source
            End Get
        End Property

        Public ReadOnly Property PropId As Object
            Get
                Return _propId
            End Get
        End Property

        Public ReadOnly Property Trigger As PropChangeInfo
            Get
                Return _trigger
            End Get
        End Property

        ''' <summary>The first source along the chain that is of the given type.</summary>
        Public Function FindSource(ByVal type As Type) As Object
            Dim p As PropChangeInfo = Me
            While p IsNot Nothing
                If p._source IsNot Nothing AndAlso type.IsInstanceOfType(p._source) Then Return p._source
                p = p._trigger
            End While
            Return Nothing
        End Function

        ''' <summary>The notice along the chain whose source is the given object.</summary>
        Public Function FindTrigger(ByVal source As Object) As PropChangeInfo
            Dim p As PropChangeInfo = Me
            While p IsNot Nothing
                If p._source Is source Then Return p
                p = p._trigger
            End While
            Return Nothing
        End Function
    End Class

End Namespace
