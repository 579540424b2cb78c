' Stand-in for Infragistics.Win.UltraWinSchedule Appointment and AppointmentRecurrence.
' An appointment is a plain one, the root of a series (it has a Recurrence), an occurrence made
' from a root for one date, or a variance: an occurrence that was changed or removed and so has a
' row of its own. Setting a stored property of an occurrence turns it into a variance.
Imports System.Drawing

Namespace Infragistics.Win.UltraWinSchedule

    Public Class Appointment
        Private _start As Date
        Private _end As Date
        Private _subject As String = ""
        Private _description As String = ""
        Private _location As String = ""
        Private _allDay As Boolean
        Private _isRemoved As Boolean
        Private _dataKey As Object
        Private _ownerKey As String = ""
        Private _owner As Owner
        Private _reminder As Reminder
        Private _barColor As Color = Color.Empty
        Private _recurrence As AppointmentRecurrence
        Private _recurrenceId As Guid = Guid.Empty
        Private _originalStart As Date
        Private _appearance As Infragistics.Win.Appearance
        Private ReadOnly _action As New AppointmentAction()

        Friend Root As Appointment            ' set for occurrences and variances
        Friend Variance As Boolean
        Friend Row As DataRow
        Friend Info As UltraCalendarInfo

        Public Property Tag As Object

        Public Sub New()
            Me.New(Date.Now, Date.Now.AddMinutes(30))
        End Sub

        Public Sub New(ByVal startDateTime As Date, ByVal endDateTime As Date)
            _start = startDateTime
            _end = endDateTime
        End Sub

        ' ---- values ---------------------------------------------------------------------------

        Public Property StartDateTime As Date
            Get
                Return _start
            End Get
            Set(ByVal value As Date)
                If value = _start Then Return
                BeforeChange()
                _start = value
                AfterChange(PropertyIds.StartDateTime)
            End Set
        End Property

        Public Property EndDateTime As Date
            Get
                Return _end
            End Get
            Set(ByVal value As Date)
                If value = _end Then Return
                BeforeChange()
                _end = value
                AfterChange(PropertyIds.EndDateTime)
            End Set
        End Property

        Public Property Subject As String
            Get
                Return _subject
            End Get
            Set(ByVal value As String)
                If value Is Nothing Then value = ""
                If value = _subject Then Return
                BeforeChange()
                _subject = value
                AfterChange(PropertyIds.Subject)
            End Set
        End Property

        Public Property Description As String
            Get
                Return _description
            End Get
            Set(ByVal value As String)
                If value Is Nothing Then value = ""
                If value = _description Then Return
                BeforeChange()
                _description = value
                AfterChange(PropertyIds.Description)
            End Set
        End Property

        Public Property Location As String
            Get
                Return _location
            End Get
            Set(ByVal value As String)
                If value Is Nothing Then value = ""
                If value = _location Then Return
                BeforeChange()
                _location = value
                AfterChange(PropertyIds.Location)
            End Set
        End Property

        Public Property AllDayEvent As Boolean
            Get
                Return _allDay
            End Get
            Set(ByVal value As Boolean)
                If value = _allDay Then Return
                BeforeChange()
                _allDay = value
                AfterChange(PropertyIds.AllDayEvent)
            End Set
        End Property

        ''' <summary>A removed occurrence stays as a removed variance; it is no longer shown.</summary>
        Public Property IsRemoved As Boolean
            Get
                Return _isRemoved
            End Get
            Set(ByVal value As Boolean)
                If value = _isRemoved Then Return
                BeforeChange()
                _isRemoved = value
                If value AndAlso Info IsNot Nothing Then Info.SelectedAppointments.Remove(Me)
                AfterChange(PropertyIds.IsRemoved)
            End Set
        End Property

        Public Property DataKey As Object
            Get
                Return _dataKey
            End Get
            Set(ByVal value As Object)
                If Object.Equals(value, _dataKey) Then Return
                BeforeChange()
                _dataKey = value
                AfterChange(PropertyIds.DataKey)
            End Set
        End Property

        Public Property OwnerKey As String
            Get
                Return _ownerKey
            End Get
            Set(ByVal value As String)
                If value Is Nothing Then value = ""
                If value = _ownerKey Then Return
                BeforeChange()
                _ownerKey = value
                _owner = Nothing
                AfterChange(PropertyIds.OwnerKey)
            End Set
        End Property

        ''' <summary>The owner whose key is OwnerKey; the unassigned owner when none has it.</summary>
        Public Property Owner As Owner
            Get
                Dim ci As UltraCalendarInfo = CalendarInfo
                If ci IsNot Nothing Then
                    Dim o As Owner = ci.Owners.Find(_ownerKey)
                    If o IsNot Nothing Then Return o
                    If _owner Is Nothing Then Return ci.Owners.UnassignedOwner
                End If
                Return _owner
            End Get
            Set(ByVal value As Owner)
                OwnerKey = If(value Is Nothing, "", value.Key)
                _owner = value
            End Set
        End Property

        Public Property Reminder As Reminder
            Get
                Return _reminder
            End Get
            Set(ByVal value As Reminder)
                If value Is _reminder Then Return
                BeforeChange()
                _reminder = value
                AfterChange(PropertyIds.Reminder)
            End Set
        End Property

        Public Property BarColor As Color
            Get
                Return _barColor
            End Get
            Set(ByVal value As Color)
                If value = _barColor Then Return
                BeforeChange()
                _barColor = value
                AfterChange(PropertyIds.BarColor)
            End Set
        End Property

        Public ReadOnly Property Appearance As Infragistics.Win.Appearance
            Get
                If _appearance Is Nothing Then _appearance = New Infragistics.Win.Appearance()
                Return _appearance
            End Get
        End Property

        Friend ReadOnly Property HasAppearance As Boolean
            Get
                Return _appearance IsNot Nothing
            End Get
        End Property

        Public Property Action As AppointmentAction
            Get
                Return _action
            End Get
            Set(ByVal value As AppointmentAction)
                If value IsNot Nothing Then _action.Enabled = value.Enabled
            End Set
        End Property

        ' ---- series ---------------------------------------------------------------------------

        ''' <summary>Setting it on a plain appointment makes it the root of a series; Nothing ends the series.</summary>
        Public Property Recurrence As AppointmentRecurrence
            Get
                Return _recurrence
            End Get
            Set(ByVal value As AppointmentRecurrence)
                If value Is _recurrence Then
                    If value IsNot Nothing Then value.Changed()
                    Return
                End If
                If Root IsNot Nothing Then Return
                Dim old As AppointmentRecurrence = _recurrence
                If old IsNot Nothing Then
                    old.Root = Nothing
                    If Info IsNot Nothing Then Info.DropSeries(Me, old)
                End If
                _recurrence = value
                If value IsNot Nothing Then
                    If value.Root IsNot Nothing AndAlso value.Root IsNot Me Then value = value.Clone()
                    _recurrence = value
                    value.Root = Me
                    If _recurrenceId = Guid.Empty Then _recurrenceId = Guid.NewGuid()
                Else
                    _recurrenceId = Guid.Empty
                End If
                AfterChange(PropertyIds.Recurrence)
            End Set
        End Property

        Public ReadOnly Property RecurrenceId As Guid
            Get
                If Root IsNot Nothing Then Return Root._recurrenceId
                Return _recurrenceId
            End Get
        End Property

        Public ReadOnly Property IsRecurringAppointmentRoot As Boolean
            Get
                Return _recurrence IsNot Nothing
            End Get
        End Property

        Public ReadOnly Property RecurringAppointmentRoot As Appointment
            Get
                Return Root
            End Get
        End Property

        Public ReadOnly Property IsVariance As Boolean
            Get
                Return Variance
            End Get
        End Property

        Public ReadOnly Property IsOccurrence As Boolean
            Get
                Return Root IsNot Nothing
            End Get
        End Property

        ''' <summary>For an occurrence or variance, the start the series gave it.</summary>
        Public ReadOnly Property OriginalStartDateTime As Date
            Get
                If Root Is Nothing Then Return _start
                Return _originalStart
            End Get
        End Property

        Public ReadOnly Property CalendarInfo As UltraCalendarInfo
            Get
                If Info Is Nothing AndAlso Root IsNot Nothing Then Return Root.Info
                Return Info
            End Get
        End Property

        ''' <summary>The bound row's DataRowView (Nothing when the appointment has no row).</summary>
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

        ''' <summary>True for the same object, or for two forms of one occurrence (a root counts as its first occurrence).</summary>
        Public Function IsSameAppointment(ByVal other As Appointment) As Boolean
            If other Is Nothing Then Return False
            If other Is Me Then Return True
            Dim r1 As Appointment = If(Root, Me), r2 As Appointment = If(other.Root, other)
            If r1 IsNot r2 Then Return False
            Return OriginalStartDateTime = other.OriginalStartDateTime
        End Function

        Public ReadOnly Property Visible As Boolean
            Get
                If _isRemoved Then Return False
                Dim o As Owner = Owner
                Return o Is Nothing OrElse o.Visible
            End Get
        End Property

        ' ---- inner workings ---------------------------------------------------------------------

        Friend Shared Function MakeOccurrence(ByVal root As Appointment, ByVal start As Date) As Appointment
            Dim r As AppointmentRecurrence = root._recurrence
            Dim a As New Appointment(start, start.Add(r.OccurrenceDuration))
            a.Root = root
            a._originalStart = start
            a.CopyValuesFrom(root)
            Return a
        End Function

        Friend Sub CopyValuesFrom(ByVal src As Appointment)
            _subject = src._subject
            _description = src._description
            _location = src._location
            _allDay = src._allDay
            _dataKey = src._dataKey
            _ownerKey = src._ownerKey
            _reminder = src._reminder
            _barColor = src._barColor
            If src._appearance IsNot Nothing Then
                Appearance.BackColor = src._appearance.BackColor
                Appearance.BackColor2 = src._appearance.BackColor2
                Appearance.BackHatchStyle = src._appearance.BackHatchStyle
            End If
        End Sub

        Private Sub BeforeChange()
            ' The first change of an occurrence makes it a variance with a row of its own.
            If Root IsNot Nothing AndAlso Not Variance Then
                Variance = True
                Root._recurrence.Variances.Add(Me)
                Dim ci As UltraCalendarInfo = CalendarInfo
                If ci IsNot Nothing Then ci.Binding.AddRow(Me)
            End If
        End Sub

        Private Sub AfterChange(ByVal id As PropertyIds)
            Dim ci As UltraCalendarInfo = CalendarInfo
            If ci Is Nothing Then Return
            If Root Is Nothing Then ci.Series.Invalidate(Me)
            ci.Binding.WriteRow(Me)
            ci.OnAppointmentChanged(Me, id)
        End Sub

        ''' <summary>Sets start and end and reports one change (a drag).</summary>
        Friend Sub MoveTo(ByVal start As Date, ByVal [end] As Date, ByVal ownerKey As String)
            If start = _start AndAlso [end] = _end AndAlso ownerKey = _ownerKey Then Return
            BeforeChange()
            Dim id As PropertyIds = If(start <> _start, PropertyIds.StartDateTime, PropertyIds.EndDateTime)
            If ownerKey <> _ownerKey Then id = PropertyIds.OwnerKey
            _start = start
            _end = [end]
            _ownerKey = ownerKey
            _owner = Nothing
            AfterChange(id)
        End Sub

        ''' <summary>Fills the values from a bound row (no change is reported).</summary>
        Friend Sub Load(ByVal row As DataRow, ByVal b As AppointmentsDataBinding)
            Me.Row = row
            _subject = b.Text(row, b.SubjectMember)
            _description = b.Text(row, b.DescriptionMember)
            _start = b.DateOf(row, b.StartDateTimeMember, _start)
            _end = b.DateOf(row, b.EndDateTimeMember, _end)
            _allDay = b.Bool(row, b.AllDayEventMember)
            _ownerKey = b.Text(row, b.OwnerKeyMember)
            _owner = Nothing
            Dim k As Object = b.Value(row, b.DataKeyMember)
            _dataKey = If(k Is Nothing, Nothing, CObj(k.ToString()))
            If b.Bool(row, b.ReminderEnabledMember) Then
                _reminder = New Reminder()
                _reminder.Enabled = True
                _reminder.DisplayInterval = CInt(Val(b.Text(row, b.ReminderIntervalMember)))
                _reminder.DisplayIntervalUnits = CInt(Val(b.Text(row, b.ReminderUnitsMember)))
            Else
                _reminder = Nothing
            End If
            Dim id As String = b.Text(row, b.RecurrenceIdMember)
            If id <> "" Then _recurrenceId = New Guid(id) Else _recurrenceId = Guid.Empty
            _originalStart = b.DateOf(row, b.OriginalStartDateTimeMember, _start)
            Dim rec As String = b.Blob(row, b.RecurrenceMember)
            If rec = "" Then
                If Root Is Nothing Then _recurrence = Nothing
            ElseIf _recurrence Is Nothing Then
                _recurrence = AppointmentRecurrence.Parse(rec)
                _recurrence.Root = Me
            Else
                ' the same series read again (its row was saved): keep the object and its variances
                _recurrence.CopyFrom(AppointmentRecurrence.Parse(rec))
            End If
            For Each pair As KeyValuePair(Of String, String) In PropertyText.Split(b.Blob(row, b.AllPropertiesMember))
                Select Case pair.Key
                    Case "Location" : _location = pair.Value
                    Case "BarColor" : _barColor = Color.FromArgb(CInt(pair.Value))
                    Case "IsRemoved" : _isRemoved = (pair.Value = "True")
                    Case "BackColor" : Appearance.BackColor = Color.FromArgb(CInt(pair.Value))
                    Case "BackColor2" : Appearance.BackColor2 = Color.FromArgb(CInt(pair.Value))
                    Case "BackHatchStyle" : Appearance.BackHatchStyle = CType(CInt(pair.Value), Infragistics.Win.BackHatchStyle)
                End Select
            Next
        End Sub

        ''' <summary>The values kept in the AllProperties column (empty when there are none).</summary>
        Friend Function AllPropertiesText() As String
            Dim p As New List(Of KeyValuePair(Of String, String))()
            If _location <> "" Then p.Add(New KeyValuePair(Of String, String)("Location", _location))
            If Not _barColor.IsEmpty Then p.Add(New KeyValuePair(Of String, String)("BarColor", _barColor.ToArgb().ToString()))
            If _isRemoved Then p.Add(New KeyValuePair(Of String, String)("IsRemoved", "True"))
            If _appearance IsNot Nothing Then
                If Not _appearance.BackColor.IsEmpty Then p.Add(New KeyValuePair(Of String, String)("BackColor", _appearance.BackColor.ToArgb().ToString()))
                If Not _appearance.BackColor2.IsEmpty Then p.Add(New KeyValuePair(Of String, String)("BackColor2", _appearance.BackColor2.ToArgb().ToString()))
                If CInt(_appearance.BackHatchStyle) <> 0 Then p.Add(New KeyValuePair(Of String, String)("BackHatchStyle", CInt(_appearance.BackHatchStyle).ToString()))
            End If
            Return PropertyText.Join(p)
        End Function

        Friend ReadOnly Property OriginalStart As Date
            Get
                Return _originalStart
            End Get
        End Property

        Friend Sub SetRecurrenceId(ByVal id As Guid)
            _recurrenceId = id
        End Sub

        Friend Sub DetachRecurrence()
            _recurrence = Nothing
            _recurrenceId = Guid.Empty
        End Sub

        Public Overrides Function ToString() As String
            Return _subject
        End Function
    End Class

    Public Class AppointmentAction
        Public Property Enabled As Boolean = True
    End Class

    Public Class Reminder
        Public Property Enabled As Boolean = True
        Public Property DisplayInterval As Integer = 15
        Public Property DisplayIntervalUnits As Integer
    End Class

    ''' <summary>"name=value" lines, the stand-in's own form for the Recurrence and AllProperties columns.</summary>
    Friend NotInheritable Class PropertyText
        Public Shared Function Join(ByVal pairs As IEnumerable(Of KeyValuePair(Of String, String))) As String
            Dim sb As New System.Text.StringBuilder()
            For Each p As KeyValuePair(Of String, String) In pairs
                sb.Append(p.Key).Append("="c).Append(p.Value.Replace("\", "\\").Replace(vbLf, "\n").Replace(vbCr, "\r")).Append(vbLf)
            Next
            Return sb.ToString()
        End Function

        Public Shared Function Split(ByVal text As String) As List(Of KeyValuePair(Of String, String))
            Dim list As New List(Of KeyValuePair(Of String, String))()
            If String.IsNullOrEmpty(text) Then Return list
            For Each line As String In text.Split(ChrW(10))
                Dim i As Integer = line.IndexOf("="c)
                If i <= 0 Then Continue For
                Dim v As String = line.Substring(i + 1).Replace("\r", vbCr).Replace("\n", vbLf).Replace("\\", "\")
                list.Add(New KeyValuePair(Of String, String)(line.Substring(0, i), v))
            Next
            Return list
        End Function
    End Class

    ''' <summary>The pattern and range of a series; occurrences are worked out from them.</summary>
    Public Class AppointmentRecurrence
        Private _variances As New AppointmentVariancesCollection()
        Private _frequency As RecurrencePatternFrequency = RecurrencePatternFrequency.Daily
        Private _daysOfWeek As RecurrencePatternDaysOfWeek = RecurrencePatternDaysOfWeek.None
        Private _type As RecurrencePatternType = RecurrencePatternType.Explicit
        Private _occurrenceOfDay As RecurrencePatternOccurrenceOfDayInMonth = RecurrencePatternOccurrenceOfDayInMonth.First
        Private _interval As Integer = 1
        Private _dayOfMonth As Integer = 1
        Private _monthOfYear As Integer = 1
        Private _limit As RecurrenceRangeLimit = RecurrenceRangeLimit.NoLimit
        Private _rangeStart As Date = Date.Today
        Private _rangeEnd As Date = Date.Today
        Private _maxOccurrences As Integer = 10
        Private _occurrenceStart As Date = Date.Today.AddHours(8)
        Private _duration As TimeSpan = TimeSpan.FromMinutes(30)

        Friend Root As Appointment
        Public Property Tag As Object

        Public ReadOnly Property RootAppointment As Appointment
            Get
                Return Root
            End Get
        End Property

        Public ReadOnly Property Variances As AppointmentVariancesCollection
            Get
                Return _variances
            End Get
        End Property

        Public Property PatternFrequency As RecurrencePatternFrequency
            Get
                Return _frequency
            End Get
            Set(ByVal value As RecurrencePatternFrequency)
                _frequency = value : Changed()
            End Set
        End Property

        Public Property PatternDaysOfWeek As RecurrencePatternDaysOfWeek
            Get
                Return _daysOfWeek
            End Get
            Set(ByVal value As RecurrencePatternDaysOfWeek)
                _daysOfWeek = value : Changed()
            End Set
        End Property

        Public Property PatternType As RecurrencePatternType
            Get
                Return _type
            End Get
            Set(ByVal value As RecurrencePatternType)
                _type = value : Changed()
            End Set
        End Property

        Public Property PatternOccurrenceOfDayInMonth As RecurrencePatternOccurrenceOfDayInMonth
            Get
                Return _occurrenceOfDay
            End Get
            Set(ByVal value As RecurrencePatternOccurrenceOfDayInMonth)
                _occurrenceOfDay = value : Changed()
            End Set
        End Property

        Public Property PatternInterval As Integer
            Get
                Return _interval
            End Get
            Set(ByVal value As Integer)
                _interval = value : Changed()
            End Set
        End Property

        Public Property PatternDayOfMonth As Integer
            Get
                Return _dayOfMonth
            End Get
            Set(ByVal value As Integer)
                _dayOfMonth = value : Changed()
            End Set
        End Property

        Public Property PatternMonthOfYear As Integer
            Get
                Return _monthOfYear
            End Get
            Set(ByVal value As Integer)
                _monthOfYear = value : Changed()
            End Set
        End Property

        Public Property RangeLimit As RecurrenceRangeLimit
            Get
                Return _limit
            End Get
            Set(ByVal value As RecurrenceRangeLimit)
                _limit = value : Changed()
            End Set
        End Property

        Public Property RangeStartDate As Date
            Get
                Return _rangeStart
            End Get
            Set(ByVal value As Date)
                _rangeStart = value.Date : Changed()
            End Set
        End Property

        Public Property RangeEndDate As Date
            Get
                Return _rangeEnd
            End Get
            Set(ByVal value As Date)
                _rangeEnd = value : Changed()
            End Set
        End Property

        Public Property RangeMaxOccurrences As Integer
            Get
                Return _maxOccurrences
            End Get
            Set(ByVal value As Integer)
                _maxOccurrences = value : Changed()
            End Set
        End Property

        Public Property OccurrenceStartTime As Date
            Get
                Return _occurrenceStart
            End Get
            Set(ByVal value As Date)
                _occurrenceStart = value : Changed()
            End Set
        End Property

        Public Property OccurrenceDuration As TimeSpan
            Get
                Return _duration
            End Get
            Set(ByVal value As TimeSpan)
                _duration = value : Changed()
            End Set
        End Property

        ''' <summary>Copies the pattern and range of another recurrence (and its variances when asked).</summary>
        Public Sub InitializeFrom(ByVal source As AppointmentRecurrence, ByVal copyVariances As Boolean)
            If source Is Nothing Then Return
            ' In this stub copyVariances is ignored and the variances are never copied, only the
            ' pattern, the range and Tag; in Infragistics a True copyVariances also copies the
            ' source's variances.
            CopyFrom(source)
            Tag = source.Tag
            Changed()
        End Sub

        Friend Sub CopyFrom(ByVal source As AppointmentRecurrence)
            _frequency = source._frequency
            _daysOfWeek = source._daysOfWeek
            _type = source._type
            _occurrenceOfDay = source._occurrenceOfDay
            _interval = source._interval
            _dayOfMonth = source._dayOfMonth
            _monthOfYear = source._monthOfYear
            _limit = source._limit
            _rangeStart = source._rangeStart
            _rangeEnd = source._rangeEnd
            _maxOccurrences = source._maxOccurrences
            _occurrenceStart = source._occurrenceStart
            _duration = source._duration
        End Sub

        Friend Function Clone() As AppointmentRecurrence
            Dim r As New AppointmentRecurrence()
            r.InitializeFrom(Me, False)
            Return r
        End Function

        ''' <summary>A pattern or range change: the root's row and its shown occurrences follow.</summary>
        Friend Sub Changed()
            If Root IsNot Nothing AndAlso Root.Info IsNot Nothing Then
                Root.Info.Series.Invalidate(Root)
                Root.Info.Binding.WriteRow(Root)
                Root.Info.OnAppointmentChanged(Root, PropertyIds.Recurrence)
            End If
        End Sub

        ''' <summary>Text such as "Occurs every Monday, Wednesday effective 3/2/2009 from 9:00 AM to 9:30 AM".</summary>
        Public ReadOnly Property Description As String
            Get
                Dim s As String = "Occurs "
                Dim every As String = If(_interval > 1, "every " & _interval.ToString() & " ", "every ")
                Select Case _frequency
                    Case RecurrencePatternFrequency.Daily
                        If IsSomeDays(_daysOfWeek) Then s &= "every " & DaysText(_daysOfWeek) Else s &= every & If(_interval > 1, "days", "day")
                    Case RecurrencePatternFrequency.Weekly
                        s &= every & If(_interval > 1, "weeks", "week") & " on " & DaysText(_daysOfWeek)
                    Case RecurrencePatternFrequency.Monthly
                        If _type = RecurrencePatternType.Explicit Then
                            s &= "day " & _dayOfMonth.ToString() & " of " & every & If(_interval > 1, "months", "month")
                        Else
                            s &= "the " & _occurrenceOfDay.ToString().ToLower() & " " & DaysText(_daysOfWeek) & " of " & every & If(_interval > 1, "months", "month")
                        End If
                    Case Else
                        Dim month As String = Globalization.CultureInfo.CurrentCulture.DateTimeFormat.GetMonthName(Math.Max(1, Math.Min(12, _monthOfYear)))
                        If _type = RecurrencePatternType.Explicit Then
                            s &= "every " & month & " " & _dayOfMonth.ToString()
                        Else
                            s &= "the " & _occurrenceOfDay.ToString().ToLower() & " " & DaysText(_daysOfWeek) & " of " & month
                        End If
                End Select
                s &= " effective " & _rangeStart.ToShortDateString()
                If _limit = RecurrenceRangeLimit.LimitByDate Then s &= " until " & _rangeEnd.ToShortDateString()
                If _limit = RecurrenceRangeLimit.LimitByNumberOfOccurrences Then s &= " for " & _maxOccurrences.ToString() & " occurrences"
                s &= " from " & _occurrenceStart.ToShortTimeString() & " to " & _occurrenceStart.Add(_duration).ToShortTimeString()
                Return s
            End Get
        End Property

        Private Shared Function DaysText(ByVal d As RecurrencePatternDaysOfWeek) As String
            If d = RecurrencePatternDaysOfWeek.AllDays Then Return "day"
            If d = RecurrencePatternDaysOfWeek.WeekDays Then Return "weekday"
            If d = RecurrencePatternDaysOfWeek.WeekendDays Then Return "weekend day"
            Dim names As New List(Of String)()
            For i As Integer = 0 To 6
                If (CInt(d) And (1 << i)) <> 0 Then names.Add(Globalization.CultureInfo.CurrentCulture.DateTimeFormat.GetDayName(CType(i, System.DayOfWeek)))
            Next
            Return String.Join(", ", names)
        End Function

        Private Shared Function IsSomeDays(ByVal d As RecurrencePatternDaysOfWeek) As Boolean
            Dim v As Integer = CInt(d) And 127
            Return v <> 0 AndAlso v <> 127
        End Function

        Private Shared Function HasDay(ByVal mask As RecurrencePatternDaysOfWeek, ByVal d As Date) As Boolean
            Return (CInt(mask) And (1 << CInt(d.DayOfWeek))) <> 0
        End Function

        ''' <summary>The Nth (or last) day of the month that fits the mask (day, weekday, weekend day or one day).</summary>
        Private Function NthDayInMonth(ByVal year As Integer, ByVal month As Integer) As Date
            Dim mask As RecurrencePatternDaysOfWeek = If((CInt(_daysOfWeek) And 127) = 0, RecurrencePatternDaysOfWeek.AllDays, _daysOfWeek)
            Dim days As New List(Of Date)()
            For d As Integer = 1 To Date.DaysInMonth(year, month)
                Dim dt As New Date(year, month, d)
                If HasDay(mask, dt) Then days.Add(dt)
            Next
            If _occurrenceOfDay = RecurrencePatternOccurrenceOfDayInMonth.Last Then Return days(days.Count - 1)
            Return days(Math.Min(CInt(_occurrenceOfDay), days.Count) - 1)
        End Function

        ''' <summary>The dates the pattern gives, in order, from the range start on (range limits applied).</summary>
        Friend Iterator Function OccurrenceDates(ByVal upTo As Date) As IEnumerable(Of Date)
            Dim start As Date = _rangeStart.Date
            Dim interval As Integer = Math.Max(1, _interval)
            Dim count As Integer = 0
            Dim d As Date
            Dim candidates As New List(Of Date)()
            Dim period As Integer = 0
            Do
                candidates.Clear()
                Select Case _frequency
                    Case RecurrencePatternFrequency.Daily
                        If IsSomeDays(_daysOfWeek) Then
                            d = start.AddDays(period)
                            If HasDay(_daysOfWeek, d) Then candidates.Add(d)
                        Else
                            candidates.Add(start.AddDays(period * interval))
                        End If
                    Case RecurrencePatternFrequency.Weekly
                        Dim weekStart As Date = start.AddDays(-CInt(start.DayOfWeek)).AddDays(7 * period * interval)
                        Dim mask As RecurrencePatternDaysOfWeek = If((CInt(_daysOfWeek) And 127) = 0, CType(1 << CInt(start.DayOfWeek), RecurrencePatternDaysOfWeek), _daysOfWeek)
                        For i As Integer = 0 To 6
                            d = weekStart.AddDays(i)
                            If HasDay(mask, d) Then candidates.Add(d)
                        Next
                    Case RecurrencePatternFrequency.Monthly
                        Dim m As Date = New Date(start.Year, start.Month, 1).AddMonths(period * interval)
                        If _type = RecurrencePatternType.Explicit Then
                            candidates.Add(New Date(m.Year, m.Month, Math.Min(Math.Max(1, _dayOfMonth), Date.DaysInMonth(m.Year, m.Month))))
                        Else
                            candidates.Add(NthDayInMonth(m.Year, m.Month))
                        End If
                    Case Else
                        Dim y As Integer = start.Year + period * interval
                        If y > 9998 Then Exit Function
                        Dim month As Integer = Math.Max(1, Math.Min(12, _monthOfYear))
                        If _type = RecurrencePatternType.Explicit Then
                            candidates.Add(New Date(y, month, Math.Min(Math.Max(1, _dayOfMonth), Date.DaysInMonth(y, month))))
                        Else
                            candidates.Add(NthDayInMonth(y, month))
                        End If
                End Select
                For Each c As Date In candidates
                    If c < start Then Continue For
                    If c > upTo Then Exit Function
                    If _limit = RecurrenceRangeLimit.LimitByDate AndAlso c > _rangeEnd.Date Then Exit Function
                    count += 1
                    If _limit = RecurrenceRangeLimit.LimitByNumberOfOccurrences AndAlso count > _maxOccurrences Then Exit Function
                    Yield c.Add(_occurrenceStart.TimeOfDay)
                Next
                period += 1
                If period > 200000 Then Exit Function
            Loop
        End Function

        Friend Function ToText() As String
            Dim p As New List(Of KeyValuePair(Of String, String))()
            Dim inv As Globalization.CultureInfo = Globalization.CultureInfo.InvariantCulture
            p.Add(New KeyValuePair(Of String, String)("Frequency", CInt(_frequency).ToString()))
            p.Add(New KeyValuePair(Of String, String)("DaysOfWeek", CInt(_daysOfWeek).ToString()))
            p.Add(New KeyValuePair(Of String, String)("Type", CInt(_type).ToString()))
            p.Add(New KeyValuePair(Of String, String)("OccurrenceOfDayInMonth", CInt(_occurrenceOfDay).ToString()))
            p.Add(New KeyValuePair(Of String, String)("Interval", _interval.ToString()))
            p.Add(New KeyValuePair(Of String, String)("DayOfMonth", _dayOfMonth.ToString()))
            p.Add(New KeyValuePair(Of String, String)("MonthOfYear", _monthOfYear.ToString()))
            p.Add(New KeyValuePair(Of String, String)("RangeLimit", CInt(_limit).ToString()))
            p.Add(New KeyValuePair(Of String, String)("RangeStartDate", _rangeStart.ToString("s", inv)))
            p.Add(New KeyValuePair(Of String, String)("RangeEndDate", _rangeEnd.ToString("s", inv)))
            p.Add(New KeyValuePair(Of String, String)("MaxOccurrences", _maxOccurrences.ToString()))
            p.Add(New KeyValuePair(Of String, String)("OccurrenceStartTime", _occurrenceStart.ToString("s", inv)))
            p.Add(New KeyValuePair(Of String, String)("OccurrenceDuration", _duration.Ticks.ToString()))
            Return PropertyText.Join(p)
        End Function

        Friend Shared Function Parse(ByVal text As String) As AppointmentRecurrence
            Dim r As New AppointmentRecurrence()
            Dim inv As Globalization.CultureInfo = Globalization.CultureInfo.InvariantCulture
            For Each pair As KeyValuePair(Of String, String) In PropertyText.Split(text)
                Dim v As String = pair.Value
                Select Case pair.Key
                    Case "Frequency" : r._frequency = CType(CInt(v), RecurrencePatternFrequency)
                    Case "DaysOfWeek" : r._daysOfWeek = CType(CInt(v), RecurrencePatternDaysOfWeek)
                    Case "Type" : r._type = CType(CInt(v), RecurrencePatternType)
                    Case "OccurrenceOfDayInMonth" : r._occurrenceOfDay = CType(CInt(v), RecurrencePatternOccurrenceOfDayInMonth)
                    Case "Interval" : r._interval = CInt(v)
                    Case "DayOfMonth" : r._dayOfMonth = CInt(v)
                    Case "MonthOfYear" : r._monthOfYear = CInt(v)
                    Case "RangeLimit" : r._limit = CType(CInt(v), RecurrenceRangeLimit)
                    Case "RangeStartDate" : r._rangeStart = Date.Parse(v, inv)
                    Case "RangeEndDate" : r._rangeEnd = Date.Parse(v, inv)
                    Case "MaxOccurrences" : r._maxOccurrences = CInt(v)
                    Case "OccurrenceStartTime" : r._occurrenceStart = Date.Parse(v, inv)
                    Case "OccurrenceDuration" : r._duration = New TimeSpan(CLng(v))
                End Select
            Next
            Return r
        End Function
    End Class

    ''' <summary>The changed or removed occurrences of a series, by index or by their original start.</summary>
    Public Class AppointmentVariancesCollection
        Implements IEnumerable
        Private ReadOnly _list As New List(Of Appointment)()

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

        ''' <summary>The variance of the occurrence the series gave this start (Nothing if none).</summary>
        Default Public ReadOnly Property Item(ByVal originalStart As Date) As Appointment
            Get
                For Each a As Appointment In _list
                    If a.OriginalStart = originalStart Then Return a
                Next
                Return Nothing
            End Get
        End Property

        Friend Sub Add(ByVal a As Appointment)
            If Not _list.Contains(a) Then _list.Add(a)
        End Sub

        Friend Sub Remove(ByVal a As Appointment)
            _list.Remove(a)
        End Sub

        Friend Function ToList() As List(Of Appointment)
            Return New List(Of Appointment)(_list)
        End Function

        Public Function GetEnumerator() As VariancesEnumerator
            Return New VariancesEnumerator(_list)
        End Function

        Private Function GetEnumerator1() As IEnumerator Implements IEnumerable.GetEnumerator
            Return GetEnumerator()
        End Function
    End Class

    Public Class VariancesEnumerator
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

End Namespace
