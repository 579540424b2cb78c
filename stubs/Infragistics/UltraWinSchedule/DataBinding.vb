' Stand-in for the DataBindingsForAppointments / DataBindingsForOwners objects of
' Infragistics.Win.UltraWinSchedule.UltraCalendarInfo: they tie appointments and owners to the rows
' of a DataTable. Each appointment writes its values into its row as they change; rows that others
' add, change or delete in the table are taken over. The Recurrence and AllProperties columns hold
' "name=value" lines (UTF-8 bytes in a binary column), the stand-in's own form.
Imports System.Drawing

Namespace Infragistics.Win.UltraWinSchedule

    Public MustInherit Class CalendarDataBinding
        Protected ReadOnly Info As UltraCalendarInfo
        Private _source As Object
        Private _member As String = ""
        Protected Table As DataTable

        ''' <summary>
        ''' In this stub, BindingContextControl and BindingContext are stored but never read. The
        ''' table is taken straight from the data source, whereas the Infragistics binding resolves
        ''' its list through a binding context.
        ''' </summary>
        Public Property BindingContextControl As Control
        Public Property BindingContext As BindingContext

        Friend Sub New(ByVal info As UltraCalendarInfo)
            Me.Info = info
        End Sub

        Public Property DataSource As Object
            Get
                Return _source
            End Get
            Set(ByVal value As Object)
                SetDataBinding(value, _member)
            End Set
        End Property

        Public Property DataMember As String
            Get
                Return _member
            End Get
            Set(ByVal value As String)
                SetDataBinding(_source, value)
            End Set
        End Property

        Public Sub SetDataBinding(ByVal dataSource As Object, ByVal dataMember As String)
            _source = dataSource
            _member = If(dataMember, "")
            Dim t As DataTable = Nothing
            ' In this stub, only a DataSet, DataTable or DataView yields rows. Any other data
            ' source, such as a plain list or a BindingSource, leaves the binding with no table
            ' and so with no appointments or owners. The Infragistics binding accepts other .NET
            ' list sources as well.
            If TypeOf dataSource Is DataSet Then
                Dim ds As DataSet = CType(dataSource, DataSet)
                If _member <> "" AndAlso ds.Tables.Contains(_member) Then t = ds.Tables(_member) Else If ds.Tables.Count > 0 AndAlso _member = "" Then t = ds.Tables(0)
            ElseIf TypeOf dataSource Is DataTable Then
                t = CType(dataSource, DataTable)
            ElseIf TypeOf dataSource Is DataView Then
                t = CType(dataSource, DataView).Table
            End If
            If Table IsNot Nothing Then Unhook(Table)
            Table = t
            If Table IsNot Nothing Then Hook(Table)
            Reload()
        End Sub

        ''' <summary>A member name changed: the rows are read again.</summary>
        Protected Sub MemberChanged()
            If Table IsNot Nothing Then Reload()
        End Sub

        Protected MustOverride Sub Hook(ByVal t As DataTable)
        Protected MustOverride Sub Unhook(ByVal t As DataTable)
        Friend MustOverride Sub Reload()

        ' ---- reading and writing fields (tolerant of the column types the provider gives) ----

        Friend Function Value(ByVal row As DataRow, ByVal member As String) As Object
            If String.IsNullOrEmpty(member) OrElse Not row.Table.Columns.Contains(member) Then Return Nothing
            Dim v As Object = row(member)
            If v Is DBNull.Value Then Return Nothing
            Return v
        End Function

        Friend Function Text(ByVal row As DataRow, ByVal member As String) As String
            Dim v As Object = Value(row, member)
            If v Is Nothing Then Return ""
            If TypeOf v Is Byte() Then Return System.Text.Encoding.UTF8.GetString(CType(v, Byte()))
            Return v.ToString()
        End Function

        Friend Function Blob(ByVal row As DataRow, ByVal member As String) As String
            Return Text(row, member)
        End Function

        Friend Function Bool(ByVal row As DataRow, ByVal member As String) As Boolean
            Dim v As Object = Value(row, member)
            If v Is Nothing Then Return False
            If TypeOf v Is Boolean Then Return CBool(v)
            Dim s As String = v.ToString()
            If s.Equals("True", StringComparison.OrdinalIgnoreCase) Then Return True
            Return Val(s) <> 0
        End Function

        Friend Function DateOf(ByVal row As DataRow, ByVal member As String, ByVal fallback As Date) As Date
            Dim v As Object = Value(row, member)
            If v Is Nothing Then Return fallback
            If TypeOf v Is Date Then Return CDate(v)
            Dim d As Date
            If Date.TryParse(v.ToString(), Globalization.CultureInfo.InvariantCulture, Globalization.DateTimeStyles.None, d) Then Return d
            If Date.TryParse(v.ToString(), d) Then Return d
            Return fallback
        End Function

        ''' <summary>Stores a value in the column as the column's own type wants it.</summary>
        Friend Shared Sub Put(ByVal row As DataRow, ByVal member As String, ByVal v As Object)
            If String.IsNullOrEmpty(member) OrElse Not row.Table.Columns.Contains(member) Then Return
            Dim col As DataColumn = row.Table.Columns(member)
            Dim nv As Object
            If v Is Nothing Then
                nv = DBNull.Value
            ElseIf col.DataType Is GetType(Byte()) Then
                nv = If(TypeOf v Is String, CObj(System.Text.Encoding.UTF8.GetBytes(CStr(v))), v)
            ElseIf col.DataType Is GetType(String) Then
                nv = If(TypeOf v Is Date, CDate(v).ToString("yyyy-MM-dd HH:mm:ss", Globalization.CultureInfo.InvariantCulture), v.ToString())
            ElseIf col.DataType Is GetType(Object) Then
                nv = v
            ElseIf col.DataType Is GetType(Guid) Then
                nv = If(TypeOf v Is Guid, v, New Guid(v.ToString()))
            Else
                nv = Convert.ChangeType(If(TypeOf v Is Guid, v.ToString(), v), col.DataType, Globalization.CultureInfo.InvariantCulture)
            End If
            If Not Object.Equals(row(member), nv) AndAlso Not SameBytes(row(member), nv) Then row(member) = nv
        End Sub

        Private Shared Function SameBytes(ByVal a As Object, ByVal b As Object) As Boolean
            Dim x As Byte() = TryCast(a, Byte()), y As Byte() = TryCast(b, Byte())
            If x Is Nothing OrElse y Is Nothing OrElse x.Length <> y.Length Then Return False
            For i As Integer = 0 To x.Length - 1
                If x(i) <> y(i) Then Return False
            Next
            Return True
        End Function
    End Class

    Public Class AppointmentsDataBinding
        Inherits CalendarDataBinding

        Private _busy As Boolean
        Private _subject, _description, _start, _end, _allDay, _remEnabled, _remInterval, _remUnits,
                _ownerKey, _recurrenceId, _recurrence, _originalStart, _allProperties, _dataKey As String

        Friend Sub New(ByVal info As UltraCalendarInfo)
            MyBase.New(info)
        End Sub

        Public Property SubjectMember As String
            Get
                Return _subject
            End Get
            Set(ByVal value As String)
                _subject = value : MemberChanged()
            End Set
        End Property

        Public Property DescriptionMember As String
            Get
                Return _description
            End Get
            Set(ByVal value As String)
                _description = value : MemberChanged()
            End Set
        End Property

        Public Property StartDateTimeMember As String
            Get
                Return _start
            End Get
            Set(ByVal value As String)
                _start = value : MemberChanged()
            End Set
        End Property

        Public Property EndDateTimeMember As String
            Get
                Return _end
            End Get
            Set(ByVal value As String)
                _end = value : MemberChanged()
            End Set
        End Property

        Public Property AllDayEventMember As String
            Get
                Return _allDay
            End Get
            Set(ByVal value As String)
                _allDay = value : MemberChanged()
            End Set
        End Property

        Public Property ReminderEnabledMember As String
            Get
                Return _remEnabled
            End Get
            Set(ByVal value As String)
                _remEnabled = value : MemberChanged()
            End Set
        End Property

        Public Property ReminderIntervalMember As String
            Get
                Return _remInterval
            End Get
            Set(ByVal value As String)
                _remInterval = value : MemberChanged()
            End Set
        End Property

        Public Property ReminderUnitsMember As String
            Get
                Return _remUnits
            End Get
            Set(ByVal value As String)
                _remUnits = value : MemberChanged()
            End Set
        End Property

        Public Property OwnerKeyMember As String
            Get
                Return _ownerKey
            End Get
            Set(ByVal value As String)
                _ownerKey = value : MemberChanged()
            End Set
        End Property

        Public Property RecurrenceIdMember As String
            Get
                Return _recurrenceId
            End Get
            Set(ByVal value As String)
                _recurrenceId = value : MemberChanged()
            End Set
        End Property

        Public Property RecurrenceMember As String
            Get
                Return _recurrence
            End Get
            Set(ByVal value As String)
                _recurrence = value : MemberChanged()
            End Set
        End Property

        Public Property OriginalStartDateTimeMember As String
            Get
                Return _originalStart
            End Get
            Set(ByVal value As String)
                _originalStart = value : MemberChanged()
            End Set
        End Property

        Public Property AllPropertiesMember As String
            Get
                Return _allProperties
            End Get
            Set(ByVal value As String)
                _allProperties = value : MemberChanged()
            End Set
        End Property

        Public Property DataKeyMember As String
            Get
                Return _dataKey
            End Get
            Set(ByVal value As String)
                _dataKey = value : MemberChanged()
            End Set
        End Property

        Protected Overrides Sub Hook(ByVal t As DataTable)
            AddHandler t.RowChanged, AddressOf OnRowChanged
            AddHandler t.RowDeleting, AddressOf OnRowDeleting
        End Sub

        Protected Overrides Sub Unhook(ByVal t As DataTable)
            RemoveHandler t.RowChanged, AddressOf OnRowChanged
            RemoveHandler t.RowDeleting, AddressOf OnRowDeleting
        End Sub

        ''' <summary>Builds the appointments from the rows: plain ones and roots first, then the variances of each root.</summary>
        Friend Overrides Sub Reload()
            Info.Appointments.ClearLoaded()
            Info.Series.Clear()
            If Table Is Nothing OrElse String.IsNullOrEmpty(_start) Then Info.OnRedraw() : Return
            Dim variances As New List(Of DataRow)()
            For Each row As DataRow In Table.Rows
                If row.RowState = DataRowState.Deleted Then Continue For
                If IsVarianceRow(row) Then variances.Add(row) Else Info.Appointments.AddLoaded(FromRow(row))
            Next
            For Each row As DataRow In variances
                AttachVariance(row)
            Next
            Info.OnRedraw()
        End Sub

        Private Function IsVarianceRow(ByVal row As DataRow) As Boolean
            Return Value(row, _originalStart) IsNot Nothing AndAlso Text(row, _recurrenceId) <> "" AndAlso Blob(row, _recurrence) = ""
        End Function

        Private Function FromRow(ByVal row As DataRow) As Appointment
            Dim a As New Appointment()
            a.Load(row, Me)
            If a.EndDateTime < a.StartDateTime Then Info.RaiseDataError(a)
            Return a
        End Function

        Private Sub AttachVariance(ByVal row As DataRow)
            Dim id As String = Text(row, _recurrenceId)
            For Each root As Appointment In Info.Appointments.ToList()
                If root.IsRecurringAppointmentRoot AndAlso root.RecurrenceId.ToString().Equals(id, StringComparison.OrdinalIgnoreCase) Then
                    Dim v As New Appointment()
                    v.Root = root
                    v.Variance = True
                    v.Load(row, Me)
                    root.Recurrence.Variances.Add(v)
                    Info.Series.Invalidate(root)
                    Return
                End If
            Next
        End Sub

        ' ---- rows the appointments own ----

        Friend Sub AddRow(ByVal a As Appointment)
            If Table Is Nothing OrElse String.IsNullOrEmpty(_start) Then Return
            _busy = True
            Try
                Dim row As DataRow = Table.NewRow()
                a.Row = row
                Fill(a, row)
                Table.Rows.Add(row)
            Finally
                _busy = False
            End Try
        End Sub

        Friend Sub WriteRow(ByVal a As Appointment)
            If a.Row Is Nothing OrElse a.Row.RowState = DataRowState.Deleted OrElse a.Row.RowState = DataRowState.Detached Then Return
            _busy = True
            Try
                Fill(a, a.Row)
            Finally
                _busy = False
            End Try
        End Sub

        Friend Sub DeleteRow(ByVal a As Appointment)
            If a.Row Is Nothing Then Return
            _busy = True
            Try
                If a.Row.RowState <> DataRowState.Deleted AndAlso a.Row.RowState <> DataRowState.Detached Then a.Row.Delete()
            Finally
                _busy = False
                a.Row = Nothing
            End Try
        End Sub

        Private Sub Fill(ByVal a As Appointment, ByVal row As DataRow)
            Put(row, _subject, a.Subject)
            Put(row, _description, a.Description)
            Put(row, _start, a.StartDateTime)
            Put(row, _end, a.EndDateTime)
            Put(row, _allDay, a.AllDayEvent)
            Put(row, _ownerKey, a.OwnerKey)
            Put(row, _dataKey, If(a.DataKey Is Nothing, Nothing, a.DataKey.ToString()))
            Put(row, _remEnabled, a.Reminder IsNot Nothing AndAlso a.Reminder.Enabled)
            Put(row, _remInterval, If(a.Reminder Is Nothing, Nothing, CObj(a.Reminder.DisplayInterval)))
            Put(row, _remUnits, If(a.Reminder Is Nothing, Nothing, CObj(a.Reminder.DisplayIntervalUnits)))
            If a.RecurrenceId = Guid.Empty Then Put(row, _recurrenceId, Nothing) Else Put(row, _recurrenceId, a.RecurrenceId)
            Put(row, _recurrence, If(a.Recurrence Is Nothing, Nothing, System.Text.Encoding.UTF8.GetBytes(a.Recurrence.ToText())))
            Put(row, _originalStart, If(a.RecurringAppointmentRoot Is Nothing, Nothing, CObj(a.OriginalStart)))
            Dim all As String = a.AllPropertiesText()
            Put(row, _allProperties, If(all = "", Nothing, System.Text.Encoding.UTF8.GetBytes(all)))
        End Sub

        ' ---- rows others change ----

        Private Function Find(ByVal row As DataRow) As Appointment
            For Each a As Appointment In Info.Appointments.ToList()
                If a.Row Is row Then Return a
                If a.Recurrence IsNot Nothing Then
                    For Each v As Appointment In a.Recurrence.Variances.ToList()
                        If v.Row Is row Then Return v
                    Next
                End If
            Next
            Return Nothing
        End Function

        Private Sub OnRowChanged(ByVal sender As Object, ByVal e As DataRowChangeEventArgs)
            If _busy OrElse String.IsNullOrEmpty(_start) Then Return
            If e.Action = DataRowAction.Add Then
                If Find(e.Row) IsNot Nothing Then Return
                If IsVarianceRow(e.Row) Then AttachVariance(e.Row) Else Info.Appointments.AddLoaded(FromRow(e.Row))
                Info.OnRedraw()
            ElseIf e.Action = DataRowAction.Change Then
                Dim a As Appointment = Find(e.Row)
                If a Is Nothing Then Return
                a.Load(e.Row, Me)
                Dim root As Appointment = If(a.RecurringAppointmentRoot, a)
                Info.Series.Invalidate(root)
                Info.OnRedraw()
            End If
        End Sub

        Private Sub OnRowDeleting(ByVal sender As Object, ByVal e As DataRowChangeEventArgs)
            If _busy Then Return
            Dim a As Appointment = Find(e.Row)
            If a Is Nothing Then Return
            a.Row = Nothing
            If a.RecurringAppointmentRoot IsNot Nothing Then
                a.RecurringAppointmentRoot.Recurrence.Variances.Remove(a)
                Info.Series.Invalidate(a.RecurringAppointmentRoot)
            Else
                Info.Appointments.RemoveLoaded(a)
                Info.Series.Invalidate(a)
            End If
            Info.OnRedraw()
        End Sub
    End Class

    Public Class OwnersDataBinding
        Inherits CalendarDataBinding

        Private _key, _name, _email, _visible, _allProperties As String

        Friend Sub New(ByVal info As UltraCalendarInfo)
            MyBase.New(info)
        End Sub

        Public Property KeyMember As String
            Get
                Return _key
            End Get
            Set(ByVal value As String)
                _key = value : MemberChanged()
            End Set
        End Property

        Public Property NameMember As String
            Get
                Return _name
            End Get
            Set(ByVal value As String)
                _name = value : MemberChanged()
            End Set
        End Property

        Public Property EmailAddressMember As String
            Get
                Return _email
            End Get
            Set(ByVal value As String)
                _email = value : MemberChanged()
            End Set
        End Property

        Public Property VisibleMember As String
            Get
                Return _visible
            End Get
            Set(ByVal value As String)
                _visible = value : MemberChanged()
            End Set
        End Property

        Public Property AllPropertiesMember As String
            Get
                Return _allProperties
            End Get
            Set(ByVal value As String)
                _allProperties = value : MemberChanged()
            End Set
        End Property

        ''' <summary>
        ''' Hook and Unhook are empty for owners in this stub. Rows added, changed or deleted in the
        ''' owners table after binding reach the owners only when Reload runs again, which happens
        ''' when the data source or a member is set. The Infragistics binding follows changes in its
        ''' data source as they happen.
        ''' </summary>
        Protected Overrides Sub Hook(ByVal t As DataTable)
        End Sub

        Protected Overrides Sub Unhook(ByVal t As DataTable)
        End Sub

        ''' <summary>One owner per row, in row order.</summary>
        Friend Overrides Sub Reload()
            Info.Owners.ClearLoaded()
            If Table IsNot Nothing AndAlso Not String.IsNullOrEmpty(_key) Then
                For Each row As DataRow In Table.Rows
                    If row.RowState = DataRowState.Deleted Then Continue For
                    Dim o As New Owner(Text(row, _key), Text(row, _name))
                    o.EmailAddress = Text(row, _email)
                    If Not String.IsNullOrEmpty(_visible) AndAlso Value(row, _visible) IsNot Nothing Then o.Visible = Bool(row, _visible)
                    o.Row = row
                    Info.Owners.Add(o)
                Next
            End If
            Info.OnRedraw()
        End Sub
    End Class

End Namespace
