''' <summary>
''' Wraps one Infragistics UltraWinSchedule appointment and keeps it in step with database rows that
''' share its DataKey in AppointmentData, AppointmentStaff, AppointmentClients and
''' AppointmentStatus. The constructor loads the item, staff and clients for that key. Callers then
''' change clients, staff and statuses in memory, and SaveAppointment deletes and reinserts the
''' rows, while DeleteAll and DeleteAppointment remove them. The dialog mode held in DStatus decides
''' whether saving, client removal and deletion act on a whole series or on one occurrence. A group
''' of private date helpers walks the recurrence pattern directly to find neighbouring occurrences
''' and to count sessions, and CheckIfPurchased compares those counts with a client's purchases.
''' </summary>
Public Class CAppointment

    ''' <summary>
    ''' The wrapped schedule appointment. The constructor sets it, most properties forward to it,
    ''' and its DataKey selects the rows in every SQL statement of the class.
    ''' </summary>
    Private A As Infragistics.Win.UltraWinSchedule.Appointment
    ''' <summary>
    ''' Dialog mode that SaveAppointment, DeleteAll, AddClient, RemoveClient and CheckIfPurchased
    ''' branch on; SetStatus and SetEditStatus change it after construction.
    ''' </summary>
    Private DStatus As DialogStatus
    ''' <summary>
    ''' Set by ClearStaff and AddStaff. SaveAppointment moves the appointment's OwnerKey to the
    ''' remaining staff member only when this is True and exactly one staff entry is left.
    ''' </summary>
    Private StaffChanged As Boolean = False
    ''' <summary>
    ''' Filled from the Items join in the constructor and left as Nothing when the key has no
    ''' AppointmentData row. ItemCode "C" makes IsClass true, and AttCode "A" changes what
    ''' AppointmentStatus reports for past appointments.
    ''' </summary>
    Private ItemCode, SesName, AttCode As String
    ''' <summary>
    ''' Class size limits read from the item row; they stay zero when the constructor finds no row.
    ''' </summary>
    Private MinSize, MaxSize As Short

    ''' <summary>
    ''' Clients linked through AppointmentClients. Each one carries its own AppStartDate/AppEndDate
    ''' window and status, and the window decides whether the client belongs to a given occurrence.
    ''' </summary>
    Public Clients As New CClients
    ''' <summary>
    ''' Staff read from AppointmentStaff. After a numeric key has been loaded it holds at least one
    ''' entry, because the constructor falls back to the OwnerKey.
    ''' </summary>
    Public Staffs As New CStaffs
    ''' <summary>
    ''' Item of the appointment. SaveAppointment writes it back, and it keys the fee, price and
    ''' purchase lookups.
    ''' </summary>
    Public ItemId As Short

    Public ReadOnly Property ClassMinSize() As Short
        Get
            Return MinSize
        End Get
    End Property

    Public ReadOnly Property ClassMaxSize() As Short
        Get
            Return MaxSize
        End Get
    End Property

    Public ReadOnly Property IsVisible() As Boolean
        Get
            Return A.Visible
        End Get
    End Property

    Public ReadOnly Property IsRecurringAppointment() As Boolean
        Get
            ' True both for a series root, which has a Recurrence, and for an occurrence or
            ' variance that points to a root. A stand-alone appointment has neither.
            If A.Recurrence Is Nothing And A.RecurringAppointmentRoot Is Nothing Then Return False
            Return True
        End Get
    End Property

    Public ReadOnly Property DataKey() As Long
        Get
            Return A.DataKey
        End Get
    End Property

    Public ReadOnly Property OwnerKey() As Long
        Get
            Return A.OwnerKey
        End Get
    End Property

    Public ReadOnly Property IsFirstStaff() As Boolean
        Get
            ' With several staff, only the copy whose OwnerKey equals the lowest practitioner code
            ' in Staffs reports True. A lone staff member is always first.
            If Staffs.Count = 1 Then Return True
            If Staffs.MinPractitionerCode = A.OwnerKey Then Return True
            Return False
        End Get
    End Property

    Public ReadOnly Property SessionName() As String
        Get
            Return SesName
        End Get
    End Property

    Public ReadOnly Property GetStatus() As DialogStatus
        Get
            Return DStatus
        End Get
    End Property

    Public WriteOnly Property SetStatus() As DialogStatus
        Set(ByVal Value As DialogStatus)
            DStatus = Value
        End Set
    End Property

    Public ReadOnly Property StaffCount() As Short
        Get
            Return Staffs.Count
        End Get
    End Property

    ''' <summary>
    ''' Default property, so obj(n) returns the Id of the n-th staff entry. Ord goes straight to
    ''' GetStaffbyOrd and is not checked against StaffCount.
    ''' </summary>
    Default Public ReadOnly Property GetStaffIdbyOrd(ByVal Ord As Short) As Long
        Get
            Return Staffs.GetStaffbyOrd(Ord).Id
        End Get
    End Property

    Public ReadOnly Property MultiStaff() As Boolean
        Get
            If Staffs.Count > 1 Then Return True
            Return False
        End Get
    End Property

    Public Property StartDateTime() As Date
        Get
            Return A.StartDateTime
        End Get
        Set(ByVal Value As Date)
            A.StartDateTime = Value
        End Set
    End Property

    Public Property EndDateTime() As Date
        Get
            Return A.EndDateTime
        End Get
        Set(ByVal Value As Date)
            A.EndDateTime = Value
        End Set
    End Property

    Public Property Location() As String
        Get
            Return A.Location
        End Get
        Set(ByVal Value As String)
            A.Location = Value
        End Set
    End Property

    Public Property Action() As Infragistics.Win.UltraWinSchedule.AppointmentAction
        Get
            Return A.Action
        End Get
        Set(ByVal Value As Infragistics.Win.UltraWinSchedule.AppointmentAction)
            A.Action = Value
        End Set
    End Property

    Public Property Subject() As String
        Get
            Return A.Subject
        End Get
        Set(ByVal Value As String)
            A.Subject = Value
        End Set
    End Property

    Public ReadOnly Property IsVariance() As Boolean
        Get
            Return A.IsVariance
        End Get
    End Property

    Public Property AllDayEvent() As Boolean
        Get
            Return A.AllDayEvent
        End Get
        Set(ByVal Value As Boolean)
            A.AllDayEvent = Value
        End Set
    End Property

    Public Property Description() As String
        Get
            Return A.Description
        End Get
        Set(ByVal Value As String)
            A.Description = Value
        End Set
    End Property

    Public Property Reminder() As Infragistics.Win.UltraWinSchedule.Reminder
        Get
            Return A.Reminder
        End Get
        Set(ByVal Value As Infragistics.Win.UltraWinSchedule.Reminder)
            A.Reminder = Value
        End Set
    End Property

    Public Property BarColor() As System.Drawing.Color
        Get
            Return A.BarColor
        End Get
        Set(ByVal Value As System.Drawing.Color)
            A.BarColor = Value
        End Set
    End Property

    Public ReadOnly Property RecurringAppointmentRoot() As Infragistics.Win.UltraWinSchedule.Appointment
        Get
            Return A.RecurringAppointmentRoot
        End Get
    End Property

    Public Property Recurrence() As Infragistics.Win.UltraWinSchedule.AppointmentRecurrence
        Get
            Return A.Recurrence
        End Get
        Set(ByVal Value As Infragistics.Win.UltraWinSchedule.AppointmentRecurrence)
            A.Recurrence = Value
        End Set
    End Property

    Public Property IsRemoved() As Boolean
        Get
            ' For recurring appointments the flag on the wrapped appointment is not enough. A
            ' variance at the same start that is marked removed counts as removed. A series root
            ' counts as removed unless the calendar still yields an appointment in the root's own
            ' time span that IsSameAppointment matches. The setter only writes the flag.
            Dim J As Integer, V As Infragistics.Win.UltraWinSchedule.Appointment, VA As Infragistics.Win.UltraWinSchedule.AppointmentsSubsetCollection
            Dim R As Boolean

            J = 0
            R = A.IsRemoved
            If Not A.Recurrence Is Nothing Then
                For Each V In A.Recurrence.Variances
                    ' Variances are matched to this appointment by exact StartDateTime, not by
                    ' key.
                    If V.StartDateTime = A.StartDateTime And V.IsRemoved Then
                        R = True
                        Return R
                    End If
                Next

                If A.IsRecurringAppointmentRoot Then
                    ' Asks the calendar for the owner's appointments between the root's start and
                    ' end, so the root's first occurrence should be among them if it is still
                    ' shown.
                    VA = A.CalendarInfo.GetAppointmentsInRange(A.StartDateTime, A.EndDateTime, A.Owner)
                    Do Until J = VA.Count
                        If VA(J).IsSameAppointment(A) Then
                            R = False
                            Return R
                        End If
                        J = J + 1
                    Loop
                    ' No calendar appointment matched the root, so the root is reported as removed
                    ' even though its own IsRemoved flag may be False.
                    R = True
                End If
            End If
            Return R
        End Get
        Set(ByVal Value As Boolean)
            A.IsRemoved = Value
        End Set
    End Property

    Public ReadOnly Property IsClass() As Boolean
        Get
            If ItemCode = "C" Then Return True
            Return False
        End Get
    End Property

    Public ReadOnly Property AttendanceCode() As String
        Get
            Return AttCode
        End Get
    End Property

    Public ReadOnly Property AppointmentStatus(Optional ByVal ClientId As Long = -1) As Short
        Get
            ' Returns 0 when there are no clients, or when a specific ClientId is asked for and
            ' that client is not attached. ClientId -1 means the first client in Clients.
            If Clients.Count < 1 OrElse (ClientId > -1 AndAlso Clients.GetClientFromId(ClientId) Is Nothing) Then Return 0
            ' For an attendance code of "A", a start already in the past with no stored status (0)
            ' is reported as 1. Otherwise the stored status id is returned as it is.
            If ClientId = -1 And AttCode = "A" And A.StartDateTime < Now() And Clients.GetClient(0).GetAppStatusId(A.StartDateTime, DataKey) = 0 Then Return 1
            If ClientId = -1 Then Return Clients.GetClient(0).GetAppStatusId(A.StartDateTime, DataKey)
            If AttCode = "A" And A.StartDateTime < Now() And Clients.GetClientFromId(ClientId).GetAppStatusId(A.StartDateTime, DataKey) = 0 Then Return 1
            Return Clients.GetClientFromId(ClientId).GetAppStatusId(A.StartDateTime, DataKey)
        End Get
    End Property

    Public ReadOnly Property AppointmentStatusText(Optional ByVal ClientId As Long = -1) As String
        Get
            ' The status number from AppointmentStatus is used directly as the index into
            ' StatusList.
            Return StatusList(AppointmentStatus(ClientId)).ToString
        End Get
    End Property

    Public ReadOnly Property Duration() As Long
        Get
            Dim TS As TimeSpan
            ' Whole span in minutes, converted from the Double TotalMinutes. For example, 10:00 to
            ' 11:30 gives 90.
            TS = A.EndDateTime.Subtract(A.StartDateTime)
            Return TS.TotalMinutes
        End Get
    End Property

    ''' <summary>
    ''' Loads everything for the wrapped appointment. A variance first takes the DataKey stored in
    ''' the database for its series and start time. Then, if the key is numeric, the item, staff and
    ''' client rows for that key are read. The constructor runs several queries, so it should not be
    ''' called inside tight loops without need.
    ''' </summary>
    Public Sub New(ByRef App As Infragistics.Win.UltraWinSchedule.Appointment, ByVal DStat As DialogStatus)
        Dim S As String, RS As New CADORecordset, C As CClient

        A = App
        DStatus = DStat
        ' Variance rows are found by the series RecurrenceId plus the exact start instant, because
        ' a variance may still carry a key that differs from the one saved for it.
        If A.IsVariance Then
            S = "Select DataKey from Appointments where RecurrenceId = '" & A.RecurrenceId.ToString & "' "
            ' Jet date literal with a 24-hour clock, so no regional AM/PM marker is needed to
            ' tell AM from PM.
            S = S & "and StartDateTime = " & Format(A.StartDateTime, "\#MM\/dd\/yyyy HH\:mm\:ss\#")
            RS.Open(S, DB)
            If Not RS.EOF Then
                ' A null key in the database leaves the variance's own key as it is and jumps to
                ' closing the recordset.
                If IsDBNull(RS.Fields("DataKey").value) Then GoTo Done
                If Not RS.EOF Then
                    If RS.Fields("DataKey").Value <> A.DataKey Then
                        ' A removed variance keeps its key. For a live one the database key is
                        ' adopted, and AcceptChanges on the bound row marks the new key as
                        ' unchanged rather than as a pending edit.
                        If A.IsRemoved = False Then
                            A.DataKey = RS.Fields("DataKey").Value
                            App.BindingListObject.row.acceptchanges()
                        End If
                    End If
                End If
            End If
Done:
            RS.Close()
        End If
        ' Only numeric keys are loaded. A new appointment without a numeric key keeps empty Staffs
        ' and Clients and Nothing item fields until it is saved.
        If IsNumber(A.DataKey) = True Then
            S = "Select AppointmentData.ItemId, ItemCode, Name, AttendanceCode, MinSize, MaxSize from "
            S = S & "AppointmentData, Items where DataKey = '" & A.DataKey & "' and "
            S = S & "AppointmentData.ItemId = Items.ItemId "
            RS.Open(S, DB)
            ' If the key has no matching AppointmentData/Items row, the item fields keep their
            ' defaults and IsClass is False.
            If Not RS.EOF Then
                ItemCode = RS.Fields("ItemCode").value
                ItemId = RS.Fields("ItemId").value
                SesName = RS.Fields("Name").value
                AttCode = RS.Fields("AttendanceCode").value
                MaxSize = RS.Fields("MaxSize").value
                MinSize = RS.Fields("MinSize").value
            End If
            RS.Close()

            ' Every staff row for the key is added. Duplicates in the table are not filtered here.
            S = "Select Practitioner_Code from AppointmentStaff "
            S = S & "where DataKey = '" & A.DataKey & "'"
            RS.Open(S, DB)
            Do Until RS.EOF
                Staffs.Add(RS.Fields("Practitioner_Code").value)
                RS.MoveNext()
            Loop
            RS.Close()

            ' No staff rows at all means the calendar owner is treated as the sole staff member,
            ' which IsFirstStaff and SaveAppointment rely on.
            If Staffs.Count = 0 Then
                Staffs.Add(A.OwnerKey)
            End If

            ' Distinct client rows, ordered by name. Each client keeps the StartDate/EndDate
            ' window of its row, so a client whose window ends before a later occurrence is not
            ' part of that occurrence.
            S = "Select distinct Client.ClientId, Name, AppointmentClients.StartDate, "
            S = S & "AppointmentClients.EndDate from AppointmentClients, Client where DataKey = '" & A.DataKey
            S = S & "' and Client.ClientId = AppointmentClients.ClientId order by Name"
            RS.Open(S, DB)
            Do Until RS.EOF
                C = New CClient(RS.Fields("ClientId").Value)
                ' The return value is not used here. AppointmentStatus calls GetAppStatusId again
                ' for the same start and key when a status is asked for.
                C.GetAppStatusId(A.StartDateTime, A.DataKey)
                C.AppStartDate = RS.Fields("StartDate").value
                C.AppEndDate = RS.Fields("EndDate").value
                Clients.Add(C)
                RS.MoveNext()
            Loop
            RS.Close()
        End If
    End Sub

    ''' <summary>
    ''' Checks the database rather than the in-memory Clients. The client counts only if a stored
    ''' AppointmentClients row for this key has a window covering this occurrence's start, so a row
    ''' ending one minute before the start returns False.
    ''' </summary>
    Public Function ClientIsInAppointment(ByVal ClientId As Long) As Boolean
        Dim S As String, RS As New CADORecordset

        S = "Select distinct Client.ClientId from AppointmentClients, Client where DataKey = '" & A.DataKey
        S = S & "' and Client.ClientId = " & ClientId.ToString
        S = S & " and AppointmentClients.ClientId = Client.ClientId "
        S = S & "and AppointmentClients.StartDate <= " & Format(A.StartDateTime, "\#MM\/dd\/yyyy HH\:mm\:ss\#") & " and "
        S = S & "AppointmentClients.EndDate >= " & Format(A.StartDateTime, "\#MM\/dd\/yyyy HH\:mm\:ss\#")
        RS.Open(S, DB)
        If RS.EOF Then
            RS.Close()
            Return False
        End If
        RS.Close()
        Return True

    End Function

    ''' <summary>
    ''' Returns the in-memory client with this id whose window covers the occurrence start, or
    ''' Nothing.
    ''' </summary>
    Public Function GetClient(ByVal ClientId As Long) As CClient
        Dim C As CClient = Nothing

        For Each C In Clients
            If C.ClientId = ClientId AndAlso C.AppStartDate <= A.StartDateTime AndAlso C.AppEndDate >= A.StartDateTime Then
                Exit For
            End If
            ' For Each leaves the last element in C after a full pass. Clearing it on every miss
            ' is what makes an unmatched search return Nothing.
            C = Nothing
        Next
        Return C
    End Function

    ''' <summary>
    ''' Removes database rows for this appointment. With more than one staff member on an existing
    ''' appointment, only the owner's staff row goes and the appointment stays shared. Otherwise all
    ''' four tables are cleared for the key. When AllVariances is set, the same is done for every
    ''' variance of the series.
    ''' </summary>
    Private Sub DeleteAll(ByVal AllVariances As Boolean)
        Dim S As String
        Dim I As Integer
        Dim R As Infragistics.Win.UltraWinSchedule.AppointmentRecurrence
        Dim V As Infragistics.Win.UltraWinSchedule.Appointment

        ' A NEW_DLG appointment skips this branch and is always cleared fully.
        If Staffs.Count > 1 And DStatus <> DialogStatus.NEW_DLG Then
            S = "Delete From AppointmentStaff where DataKey = '" & A.DataKey & "' "
            S = S & "and Practitioner_Code = " & A.OwnerKey
            DC.Execute(S)
            Staffs.Remove(A.OwnerKey)
            Exit Sub
        End If

        ' Clients, item, staff and status rows all hang off the same key, so all four tables are
        ' cleared together to leave no stray rows behind.
        S = "Delete From AppointmentClients where DataKey = '" & A.DataKey & "'"
        DC.Execute(S)
        S = "Delete From AppointmentData where DataKey = '" & A.DataKey & "'"
        DC.Execute(S)
        S = "Delete From AppointmentStaff where DataKey = '" & A.DataKey & "'"
        DC.Execute(S)
        S = "Delete From AppointmentStatus where DataKey = '" & A.DataKey & "'"
        DC.Execute(S)

        ' Finds the series from either the root (its own Recurrence) or an occurrence (the root's
        ' Recurrence). It stays Nothing for a stand-alone appointment.
        If A.Recurrence Is Nothing And A.RecurringAppointmentRoot Is Nothing Then
            R = Nothing
        ElseIf A.Recurrence Is Nothing Then
            R = A.RecurringAppointmentRoot.Recurrence
        Else
            R = A.Recurrence
        End If

        ' Without a series, or when only this key is wanted, the variance pass is skipped.
        If AllVariances = False Or R Is Nothing Then Exit Sub

        For I = 0 To R.Variances.Count - 1
            V = R.Variances.Item(I)
            S = "Delete From AppointmentClients where DataKey = '" & V.DataKey & "'"
            DC.Execute(S)
            S = "Delete From AppointmentData where DataKey = '" & V.DataKey & "'"
            DC.Execute(S)
            S = "Delete From AppointmentStaff where DataKey = '" & V.DataKey & "'"
            DC.Execute(S)
            S = "Delete From AppointmentStatus where DataKey = '" & V.DataKey & "'"
            DC.Execute(S)
        Next
    End Sub

    ''' <summary>
    ''' Marks the appointment as cancelled by changing its subject and look. An occurrence of a
    ''' series is first turned into a variance with ForceVariance, so the change is held by that one
    ''' occurrence.
    ''' </summary>
    Private Sub CancelAppointment()

        If IsVariance = False And IsRecurringAppointment Then
            ForceVariance()
        End If
        ' SetAppointmentStatus tests for "CANCELED" to decide whether this has already run, so
        ' repeated calls do not stack the suffix.
        A.Subject &= " (CANCELED)"
        A.Appearance.BackColor = Drawing.Color.Gray
        A.Appearance.BackColor2 = Drawing.Color.White
        A.Appearance.BackHatchStyle = 5

    End Sub

    Private Sub UnCancelAppointment()

        ' Cuts the subject at the first " (CANCELED)" and drops everything after it. Callers check
        ' Contains("CANCELED") first, because Remove needs the suffix to be present.
        A.Subject = A.Subject.Remove(A.Subject.IndexOf(" (CANCELED)"))
        A.Appearance.BackColor = Drawing.Color.White
        A.Appearance.BackColor2 = Drawing.Color.White
        A.Appearance.BackHatchStyle = 1

    End Sub

    ''' <summary>
    ''' Stores a status and fee for one client, or for all clients when ClientId is -1, then cancels
    ''' or uncancels the appointment based on the status number. For example, ClientId -1 with SId 3
    ''' gives every client status 3 and adds the cancel suffix, while SId 1 removes a suffix if one
    ''' is present.
    ''' </summary>
    Public Sub SetAppointmentStatus(ByVal ClientId As Long, ByVal SId As Short)
        Dim C As CClient

        If ClientId = -1 Then
            For Each C In Clients
                C.AppStatusId = SId
                C.SetFee(SId, ItemId)
            Next
            ' For the whole appointment, statuses 2 to 4 cancel it and every other value uncancels
            ' it.
            If SId > 1 And SId < 5 Then
                If A.Subject.Contains("CANCELED") = False Then
                    CancelAppointment()
                End If
            Else
                If A.Subject.Contains("CANCELED") Then
                    UnCancelAppointment()
                End If
            End If
        Else
            ' For a single client, UNSCHEDULED always cancels, and 3 to 5 cancel only when the
            ' item is not a class. Any other value uncancels. For a class, one client's status of
            ' 3 to 5 leaves the appointment uncancelled.
            Clients.GetClientFromId(ClientId).AppStatusId = SId
            Clients.GetClientFromId(ClientId).SetFee(SId, ItemId)
            If SId = FAppointmentStatusEnum.UNSCHEDULED Then
                If A.Subject.Contains("CANCELED") = False Then
                    CancelAppointment()
                End If
            ElseIf SId > 2 And SId < 6 And IsClass = False Then
                If A.Subject.Contains("CANCELED") = False Then
                    CancelAppointment()
                End If
            Else
                If A.Subject.Contains("CANCELED") Then
                    UnCancelAppointment()
                End If
            End If
        End If
    End Sub

    Public Sub RemoveAllClients()
        Clients.Clear()
    End Sub

    ''' <summary>
    ''' A new client's window starts at this occurrence.
    ''' </summary>
    Public Sub AddClient(ByRef C As CClient)
        C.AppStartDate = A.StartDateTime
        ' When one occurrence of a series is being edited, the end is set to the fixed far date
        ' that GetCount recognises. GetCount then counts the client's sessions with
        ' GetRecurrenceCount instead of walking occurrences.
        If DStatus = DialogStatus.EDIT_SINGLE_RECURRING_DLG Then C.AppEndDate = "1/1/2099"
        Clients.Add(C)
    End Sub

    ''' <summary>
    ''' Membership is tested by ClientId only, not by date window; IsInClass also checks the window.
    ''' </summary>
    Public Function ContainsClient(ByRef C As CClient) As Boolean
        If Clients.Contains(C.ClientId) Then Return True
        Return False
    End Function

    ''' <summary>
    ''' Also raises StaffChanged so that SaveAppointment reconsiders the owner.
    ''' </summary>
    Public Sub ClearStaff()
        Staffs.Clear()
        StaffChanged = True
    End Sub

    ''' <summary>
    ''' Adding a staff id that is already present does nothing and leaves StaffChanged unchanged.
    ''' </summary>
    Public Sub AddStaff(ByRef S As CStaff)
        If Staffs.GetStaff(S.Id) Is Nothing Then
            Staffs.Add(S)
            StaffChanged = True
        End If
    End Sub

    ''' <summary>
    ''' Picks the edit mode from the appointment's shape: a stand-alone appointment is edited alone,
    ''' anything else as one occurrence of a series.
    ''' </summary>
    Public Sub SetEditStatus()
        If Me.IsSingleAppointment Then
            DStatus = DialogStatus.EDIT_SINGLE_DLG
        Else
            DStatus = DialogStatus.EDIT_SINGLE_RECURRING_DLG
        End If
    End Sub

    ''' <summary>
    ''' Writes the in-memory item, staff, clients and statuses to the database. Editing one
    ''' undivided occurrence with an unchanged item only rewrites that day's status rows. Every
    ''' other case deletes the rows for the key and inserts them again, taking a new key when the
    ''' appointment is new or when a variance still carries its root's key. At the end, an existing
    ''' non-class appointment left without clients is deleted or, inside a series, hidden.
    ''' </summary>
    Public Sub SaveAppointment()
        Dim C As CClient, S As String = "", SD As Date, ST As New CADORecordset, Stf As CStaff

        ' Editing one occurrence that is not yet a variance. The stored item is compared first,
        ' because changing the item must split this occurrence from the series.
        If GetStatus = DialogStatus.EDIT_SINGLE_RECURRING_DLG And A.IsVariance = False And A.IsVariance = False Then
            S = "Select ItemId from AppointmentData where DataKey = '"
            S = S & A.DataKey & "' "
            ST.Open(S, DB)
            ' A different item makes this occurrence a variance and falls through to the full
            ' save. The same item takes the status-only path below.
            If ST.Fields("ItemId").value <> ItemId Then
                ForceVariance()
            Else
                For Each C In Clients
                    ' For each client, every status row of this key on the occurrence's calendar
                    ' day is deleted. Only a non-zero status is then reinserted, stamped with the
                    ' exact start, so status 0 leaves no row.
                    S = "Delete from AppointmentStatus Where DataKey = '" & A.DataKey & "' and "
                    ' On Jet, Datevalue strips the stored time so the whole day is compared. On
                    ' SQL Server the column is compared with the range from that midnight to the next.
                    If Pic.GetIni("ElteTo", "SQLServer", Application.StartupPath & "\ElteTo.ini") = "True" Then
                        ' SQL Server path: the next midnight is the upper bound here, and the
                        ' day's midnight is appended below as the lower bound.
                        S = S & "ClientId = " & C.ClientId.ToString & " and StartDateTime < "
                        S = S & Format(A.StartDateTime.Date.AddDays(1), "\#MM\/dd\/yyyy\#") & " and StartDateTime >= "
                    Else
                        S = S & "ClientId = " & C.ClientId.ToString & " and Datevalue(StartDateTime) = "
                    End If
                    S = S & Format(A.StartDateTime.Date, "\#MM\/dd\/yyyy\#")
                    DC.Execute(S)
                    If C.AppStatusId <> 0 Then
                        S = "Insert into AppointmentStatus (StartDateTime, DataKey, ClientId, StatusId) "
                        S = S & "Values (" & Format(A.StartDateTime, "\#MM\/dd\/yyyy HH\:mm\:ss\#") & ", '"
                        S = S & A.DataKey & "', " & C.ClientId.ToString
                        S = S & ", " & C.AppStatusId.ToString & ")"
                        DC.Execute(S)
                    End If
                Next
                ST.Close()
                ' Item, staff and client rows are left as they are for a single-occurrence status
                ' edit.
                GoTo Done
            End If
            ST.Close()
        End If

        ' A variance that still shares the root's key gets its key cleared. A fresh key is then
        ' generated below, and the delete branch cannot remove the series' own rows.
        If A.IsVariance AndAlso A.DataKey = A.RecurringAppointmentRoot.DataKey Then
            A.DataKey = Nothing
        Else
            ' Rows for the current key are cleared before reinsertion. Status rows are limited to
            ' this occurrence's day, so other days of the series keep their statuses.
            If Not A.DataKey Is Nothing Then
                S = "Delete from AppointmentData where DataKey = '" & A.DataKey & "'"
                DC.Execute(S)
                S = "Delete from AppointmentStaff where DataKey = '" & A.DataKey & "'"
                DC.Execute(S)
                S = "Delete from AppointmentClients where DataKey = '" & A.DataKey & "'"
                DC.Execute(S)
                ' The Format here has no time part, so both bounds are midnights. They enclose the
                ' day of the occurrence.
                If Pic.GetIni("ElteTo", "SQLServer", Application.StartupPath & "\ElteTo.ini") = "True" Then
                    S = "Delete from AppointmentStatus where StartDateTime < " & Format(A.StartDateTime.Date.AddDays(1), "\#MM\/dd\/yyyy\#")
                    S = S & " and StartDateTime >= " & Format(A.StartDateTime, "\#MM\/dd\/yyyy\#")
                Else
                    S = "Delete from AppointmentStatus where Datevalue(StartDateTime) = " & Format(A.StartDateTime, "\#MM\/dd\/yyyy\#")
                End If
                S = S & " and DataKey = '" & A.DataKey & "' "
                DC.Execute(S)
            End If
        End If

        ' A new key is the largest numeric key plus one, or "1" when AppointmentData is empty. For
        ' example, a maximum of 41 gives "42". The cast is needed because keys are stored as text.
        If GetStatus = DialogStatus.NEW_DLG Or A.DataKey = Nothing Then
            If Pic.GetIni("ElteTo", "SQLServer", Application.StartupPath & "\ElteTo.ini") = "True" Then
                S = "Select Max(CAST(DataKey as INT)) from AppointmentData"
            Else
                S = "Select Max(cint(DataKey)) from AppointmentData"
            End If
            ST.Open(S, DB)
            If IsDBNull(ST.Fields(0).Value) Then
                A.DataKey = "1"
            Else
                A.DataKey = CStr(CInt(ST.Fields(0).Value) + 1)
            End If
            ST.Close()
        End If

        ' Decides which staff rows are written. If the staff list was edited and one entry
        ' remains, the owner follows it. If the list is empty, holds one entry that is not the
        ' owner, or this is a variance, it is reset to just the owner. For example, an unedited
        ' single staff 7 with owner 9 becomes [9].
        If StaffChanged And Staffs.Count = 1 Then
            A.OwnerKey = Staffs.GetStaffbyOrd(0).Id
        ElseIf Staffs.GetStaffbyOrd(0) Is Nothing OrElse (Staffs.GetStaffbyOrd(0).Id.ToString <> A.OwnerKey And Staffs.Count = 1) Or A.IsVariance Then
            Staffs.Clear()
            Staffs.Add(A.OwnerKey)
        End If

        ' One AppointmentData row links the key to the item; the constructor joins on it to find
        ' ItemCode and the class sizes.
        S = "Insert Into AppointmentData (DataKey, ItemId) "
        S = S & "Values ('" & A.DataKey & "', " & ItemId.ToString & ") "
        DC.Execute(S)

        ' One AppointmentStaff row per staff entry.
        For Each Stf In Staffs
            S = "Insert Into AppointmentStaff (DataKey, Practitioner_Code) Values ('"
            S = S & A.DataKey & "', " & Stf.Id.ToString & ")"
            DC.Execute(S)
        Next

        ' Editing a whole series dates the client's window from the root's start; otherwise it is
        ' dated from this occurrence.
        For Each C In Clients
            If GetStatus = DialogStatus.EDIT_RECURRING_DLG And IsRecurringAppointment Then
                SD = A.RecurringAppointmentRoot.StartDateTime
            Else
                SD = A.StartDateTime
            End If
            S = "Insert Into AppointmentClients (DataKey, ClientId, StartDate, EndDate) Values ('"
            S = S & A.DataKey & "', " & C.ClientId.ToString & ", "
            ' The stored StartDate is the earlier of that date and the client's own AppStartDate.
            ' Adding a client to a whole series while viewing a later occurrence therefore extends
            ' the window back to the root's start.
            S = S & Format(IIf(SD < C.AppStartDate, SD, C.AppStartDate), "\#MM\/dd\/yyyy HH\:mm\:ss\#")
            S = S & ", " & Format(C.AppEndDate, "\#MM\/dd\/yyyy HH\:mm\:ss\#") & ") "
            DC.Execute(S)
            ' As in the status-only path, a status of 0 writes no AppointmentStatus row.
            If C.AppStatusId <> 0 Then
                S = "Insert into AppointmentStatus (StartDateTime, DataKey, ClientId, StatusId) "
                S = S & "Values (" & Format(A.StartDateTime, "\#MM\/dd\/yyyy HH\:mm\:ss\#") & ", '"
                S = S & A.DataKey & "', " & C.ClientId.ToString
                S = S & ", " & C.AppStatusId.ToString & ")"
                DC.Execute(S)
            End If
        Next

        ' An existing appointment that is not a class and has no clients left is removed. A
        ' stand-alone one loses its rows and leaves the calendar, and a series member is only
        ' marked removed.
        If Clients.Count = 0 And Not IsClass And GetStatus <> DialogStatus.NEW_DLG Then
            If IsRecurringAppointment = False Then
                DeleteAll(False)
                A.CalendarInfo.Appointments.Remove(A)
            Else
                A.IsRemoved = True
            End If
        ElseIf A.IsVariance Then
        End If

Done:
    End Sub

    ''' <summary>
    ''' True when a client with this id is listed and the passed client's own window covers this
    ''' occurrence's start.
    ''' </summary>
    Public Function IsInClass(ByRef C As CClient) As Boolean
        If Clients.Contains(C.ClientId) And C.AppStartDate <= A.StartDateTime And C.AppEndDate >= A.StartDateTime Then
            Return True
        End If
        Return False
    End Function

    ''' <summary>
    ''' Stand-alone means not a root, not linked to a root, and without a Tag. GetNextAppointment
    ''' stores the series recurrence in Tag, so the occurrences it builds count as part of a series.
    ''' </summary>
    Public Function IsSingleAppointment() As Boolean

        If A.IsRecurringAppointmentRoot = False And IsNothing(A.RecurringAppointmentRoot) And A.Tag Is Nothing Then Return True
        Return False

    End Function

    ''' <summary>
    ''' Nothing is ignored. When a whole series is being edited, the client's window is closed one
    ''' minute before this occurrence, so earlier occurrences keep the client. For example, a 10:00
    ''' start gives an end of 09:59 that day. Other modes drop the client from the list.
    ''' </summary>
    Public Sub RemoveClient(ByRef C As CClient)
        If C Is Nothing Then Exit Sub

        If GetStatus = DialogStatus.EDIT_RECURRING_DLG Then
            C.AppEndDate = A.StartDateTime.AddMinutes(-1)
        ElseIf GetStatus = DialogStatus.EDIT_SINGLE_RECURRING_DLG Then
            Clients.Remove(C)
        Else
            Clients.Remove(C)
        End If
    End Sub

    ''' <summary>
    ''' Takes the client off this and every later occurrence. Entries starting at or after this
    ''' start are removed. Earlier entries that reach past it have their end set one minute before
    ''' the start.
    ''' </summary>
    Public Sub RemoveClientFuture(ByVal ClientId As Long)
        Dim Found As Boolean = True, C As New CClient
        ' Each pass removes at most one matching entry, after the For Each has ended. Passes
        ' repeat until one finds nothing more to remove.
        Do While Found
            Found = False
            For Each C In Clients
                If C.ClientId = ClientId Then
                    If C.AppStartDate >= A.StartDateTime Then
                        Found = True
                        Exit For
                    End If
                    If C.AppEndDate >= A.StartDateTime Then
                        C.AppEndDate = A.StartDateTime.AddMinutes(-1)
                    End If
                End If
            Next
            ' After a pass with no Exit For, C holds the last element or Nothing and Found is
            ' False, so nothing is removed.
            If Not C Is Nothing Then
                If Found Then Clients.Remove(C)
            End If
        Loop
    End Sub

    ''' <summary>
    ''' Computes the occurrence before this one from the series pattern. It returns Nothing for a
    ''' stand-alone appointment, or when the result would fall before the root's start.
    ''' </summary>
    Private Function GetPrevAppointment() As CDateRange
        Dim DR As New CDateRange, D As Integer, R As Infragistics.Win.UltraWinSchedule.AppointmentRecurrence

        If A.IsRecurringAppointmentRoot Then
            R = A.Recurrence
        ElseIf A.RecurringAppointmentRoot Is Nothing Then
            Return Nothing
        Else
            R = A.RecurringAppointmentRoot.Recurrence
        End If

        ' Weekday-daily steps back to the previous weekday. For example, a Monday start looks from
        ' Sunday, GetPrevDayofWeek returns -3, and the result lands on Friday. Other daily
        ' patterns step back PatternInterval days.
        If R.PatternFrequency = Infragistics.Win.UltraWinSchedule.RecurrencePatternFrequency.Daily Then
            If R.PatternDaysOfWeek = Infragistics.Win.UltraWinSchedule.RecurrencePatternDaysOfWeek.WeekDays Then
                D = Me.GetPrevDayofWeek(CType(A.StartDateTime.AddDays(-1).DayOfWeek, DayOfWeek), R.PatternDaysOfWeek)
            Else
                D = R.PatternInterval * -1
            End If
            DR.StartDateTime = A.StartDateTime.AddDays(D)
            DR.EndDateTime = A.EndDateTime.AddDays(D)
        ElseIf R.PatternFrequency = Infragistics.Win.UltraWinSchedule.RecurrencePatternFrequency.Weekly Then

            ' The step to the previous pattern day is scaled by PatternInterval only when that day
            ' is not earlier in the same week, that is, when the step crossed into an earlier
            ' week. For example, on a Monday-only pattern every 2 weeks, -7 becomes -14.
            D = Me.GetPrevDayofWeek(CType(A.StartDateTime.AddDays(-1).DayOfWeek, DayOfWeek), R.PatternDaysOfWeek)
            If CType(A.StartDateTime.AddDays(D).DayOfWeek, Integer) >= A.StartDateTime.DayOfWeek Then
                D = D * R.PatternInterval
            End If
            DR.StartDateTime = A.StartDateTime.AddDays(D)
            DR.EndDateTime = A.EndDateTime.AddDays(D)

        ElseIf R.PatternFrequency = Infragistics.Win.UltraWinSchedule.RecurrencePatternFrequency.Monthly Then
            ' Calculated monthly: go back PatternInterval months, move to the first of that month,
            ' advance to the first matching weekday, then add 7, 14, 21 or 28 days for the Second,
            ' Third, Fourth or Last occurrence. Last falls back to +21 when +28 would leave the
            ' month.
            If R.PatternType = Infragistics.Win.UltraWinSchedule.RecurrencePatternType.Calculated Then
                DR.StartDateTime = A.StartDateTime.AddMonths(R.PatternInterval * -1)
                DR.EndDateTime = A.EndDateTime.AddMonths(R.PatternInterval * -1)
                DR.StartDateTime = DR.StartDateTime.AddDays((DR.StartDateTime.Day * -1) + 1)
                DR.EndDateTime = DR.EndDateTime.AddDays((DR.EndDateTime.Day * -1) + 1)
                D = Me.GetNextDayofWeek(DR.StartDateTime.DayOfWeek, R.PatternDaysOfWeek)
                If R.PatternOccurrenceOfDayInMonth = Infragistics.Win.UltraWinSchedule.RecurrencePatternOccurrenceOfDayInMonth.Second Then
                    D = D + 7
                ElseIf R.PatternOccurrenceOfDayInMonth = Infragistics.Win.UltraWinSchedule.RecurrencePatternOccurrenceOfDayInMonth.Third Then
                    D = D + 14
                ElseIf R.PatternOccurrenceOfDayInMonth = Infragistics.Win.UltraWinSchedule.RecurrencePatternOccurrenceOfDayInMonth.Fourth Then
                    D = D + 21
                ElseIf R.PatternOccurrenceOfDayInMonth = Infragistics.Win.UltraWinSchedule.RecurrencePatternOccurrenceOfDayInMonth.Last Then
                    If D + 28 > System.DateTime.DaysInMonth(DR.StartDateTime.Year, DR.StartDateTime.Month) Then
                        D = D + 21
                    Else
                        D = D + 28
                    End If
                End If
                DR.StartDateTime = DR.StartDateTime.AddDays(D)
                DR.EndDateTime = DR.EndDateTime.AddDays(D)
            Else
                ' Fixed day-of-month: go back PatternInterval months, move to the first of that
                ' month, then add PatternDayOfMonth days.
                DR.StartDateTime = A.StartDateTime.AddMonths(R.PatternInterval * -1)
                DR.EndDateTime = A.EndDateTime.AddMonths(R.PatternInterval * -1)
                DR.StartDateTime = DR.StartDateTime.AddDays((DR.StartDateTime.Day * -1) + 1)
                DR.EndDateTime = DR.EndDateTime.AddDays((DR.EndDateTime.Day * -1) + 1)
                DR.StartDateTime = DR.StartDateTime.AddDays(R.PatternDayOfMonth)
                DR.EndDateTime = DR.EndDateTime.AddDays(R.PatternDayOfMonth)
            End If
        ElseIf R.PatternFrequency = Infragistics.Win.UltraWinSchedule.RecurrencePatternFrequency.Yearly Then
            ' Yearly patterns use the same steps as monthly but go back one year, and the
            ' calculated case subtracts 1 from GetNextDayofWeek.
            If R.PatternType = Infragistics.Win.UltraWinSchedule.RecurrencePatternType.Calculated Then
                DR.StartDateTime = A.StartDateTime.AddYears(-1)
                DR.EndDateTime = A.EndDateTime.AddYears(-1)
                DR.StartDateTime = DR.StartDateTime.AddDays((DR.StartDateTime.Day * -1) + 1)
                DR.EndDateTime = DR.EndDateTime.AddDays((DR.EndDateTime.Day * -1) + 1)
                D = Me.GetNextDayofWeek(DR.StartDateTime.DayOfWeek, R.PatternDaysOfWeek) - 1
                If R.PatternOccurrenceOfDayInMonth = Infragistics.Win.UltraWinSchedule.RecurrencePatternOccurrenceOfDayInMonth.Second Then
                    D = D + 7
                ElseIf R.PatternOccurrenceOfDayInMonth = Infragistics.Win.UltraWinSchedule.RecurrencePatternOccurrenceOfDayInMonth.Third Then
                    D = D + 14
                ElseIf R.PatternOccurrenceOfDayInMonth = Infragistics.Win.UltraWinSchedule.RecurrencePatternOccurrenceOfDayInMonth.Fourth Then
                    D = D + 21
                ElseIf R.PatternOccurrenceOfDayInMonth = Infragistics.Win.UltraWinSchedule.RecurrencePatternOccurrenceOfDayInMonth.Last Then
                    If D + 28 > System.DateTime.DaysInMonth(DR.StartDateTime.Year, DR.StartDateTime.Month) Then
                        D = D + 21
                    Else
                        D = D + 28
                    End If
                End If
                DR.StartDateTime = DR.StartDateTime.AddDays(D)
                DR.EndDateTime = DR.EndDateTime.AddDays(D)
            Else
                DR.StartDateTime = A.StartDateTime.AddYears(-1)
                DR.EndDateTime = A.EndDateTime.AddYears(-1)
                DR.StartDateTime = DR.StartDateTime.AddDays((DR.StartDateTime.Day * -1) + 1)
                DR.EndDateTime = DR.EndDateTime.AddDays((DR.EndDateTime.Day * -1) + 1)
                DR.StartDateTime = DR.StartDateTime.AddDays(R.PatternDayOfMonth)
                DR.EndDateTime = DR.EndDateTime.AddDays(R.PatternDayOfMonth)
            End If
        End If
        ' A result before the root's start means there is no earlier occurrence.
        If R.RootAppointment.StartDateTime > DR.StartDateTime Then DR = Nothing
        Return DR
    End Function

    ''' <summary>
    ''' Returns the series root, or the appointment itself when it belongs to no series or the
    ''' series has no root.
    ''' </summary>
    Public Function GetFirstAppointment() As Infragistics.Win.UltraWinSchedule.Appointment
        Dim R As Infragistics.Win.UltraWinSchedule.AppointmentRecurrence = Nothing

        If A.Recurrence Is Nothing Then
            If Not A.RecurringAppointmentRoot Is Nothing Then
                R = A.RecurringAppointmentRoot.Recurrence
            End If
        Else
            R = A.Recurrence
        End If

        If R Is Nothing Then
            Return A
        ElseIf R.RootAppointment Is Nothing Then
            Return A
        Else
            Return R.RootAppointment
        End If
    End Function

    ''' <summary>
    ''' Returns the occurrence after this one, or Nothing when the series has ended or the next
    ''' start is after EndDate. An existing variance at that start is returned as it is, or skipped
    ''' when IgnoreVariances is set. Otherwise a new, detached Appointment is built with the series
    ''' recurrence in its Tag. Callers wrap it in a new CAppointment and call again to walk the
    ''' series.
    ''' </summary>
    Public Function GetNextAppointment(ByVal EndDate As Date, Optional ByVal IgnoreVariances As Boolean = False) As Infragistics.Win.UltraWinSchedule.Appointment
        Dim A2 As Infragistics.Win.UltraWinSchedule.Appointment, N As CDateRange
        Dim R As Infragistics.Win.UltraWinSchedule.AppointmentRecurrence = Nothing

        ' Tag comes first, because occurrences built below have neither Recurrence nor a root and
        ' carry the series only in Tag.
        If Not A.Tag Is Nothing Then
            R = CType(A.Tag, Infragistics.Win.UltraWinSchedule.AppointmentRecurrence)
        ElseIf A.Recurrence Is Nothing Then
            R = A.RecurringAppointmentRoot.Recurrence
        Else
            R = A.Recurrence
        End If

        ' Starts from this appointment's own times, or from its original start if it is a
        ' variance.
        N = GetNextAppointmentInternal(R)
        If N Is Nothing Then
            Return Nothing
        End If
        ' EndDate is an inclusive upper bound on the next start.
        If EndDate < N.StartDateTime Then Return Nothing
        ' Variances are looked up by their start instant within the series.
        A2 = R.Variances.Item(N.StartDateTime)

        ' With IgnoreVariances, existing variances are stepped over until a plain occurrence, the
        ' range end or EndDate is reached.
        If IgnoreVariances Then
            Do Until A2 Is Nothing
                N = GetNextAppointmentInternal(R, N.StartDateTime, N.EndDateTime, True)
                If N Is Nothing Then
                    Return Nothing
                End If
                If EndDate < N.StartDateTime Then Return Nothing
                A2 = R.Variances.Item(N.StartDateTime)
            Loop
        End If

        ' No variance exists at that slot, so a plain occurrence is built from the appointment's
        ' fields.
        If A2 Is Nothing Then
            A2 = New Infragistics.Win.UltraWinSchedule.Appointment(N.StartDateTime, N.EndDateTime)
            ' A variance copies its fields from the root, so its own edits are not carried into
            ' later occurrences.
            If A.IsVariance And Not IgnoreVariances Then
                A2.Subject = A.RecurringAppointmentRoot.Subject
                A2.AllDayEvent = A.RecurringAppointmentRoot.AllDayEvent
                A2.Description = A.RecurringAppointmentRoot.Description
                A2.OwnerKey = A.RecurringAppointmentRoot.OwnerKey
                A2.Reminder = A.RecurringAppointmentRoot.Reminder
                A2.BarColor = A.RecurringAppointmentRoot.BarColor
                A2.DataKey = A.RecurringAppointmentRoot.DataKey
            Else
                A2.Subject = A.Subject
                A2.AllDayEvent = A.AllDayEvent
                A2.Description = A.Description
                A2.OwnerKey = A.OwnerKey
                A2.Reminder = A.Reminder
                A2.BarColor = A.BarColor
                A2.DataKey = A.DataKey
            End If
            If A.RecurringAppointmentRoot Is Nothing Then
                If A.Recurrence Is Nothing Then
                    R = A.Tag
                Else
                    R = A.Recurrence
                End If
            Else
                R = A.RecurringAppointmentRoot.Recurrence
            End If
            A2.Tag = R
            Return A2
        Else
            Return A2
        End If
    End Function

    ''' <summary>
    ''' Steps one occurrence forward from SDate/EDate under Root's pattern, and returns Nothing past
    ''' the range end. Omitted dates are Nothing, the default Date value, and are replaced by this
    ''' appointment's times. Unless variances are ignored, a removed variance at the computed slot
    ''' is skipped by a recursive call.
    ''' </summary>
    Private Function GetNextAppointmentInternal(ByRef Root As Infragistics.Win.UltraWinSchedule.AppointmentRecurrence, Optional ByVal SDate As Date = Nothing, Optional ByVal EDate As Date = Nothing, _
                                                Optional ByVal IgnoreVariances As Boolean = False) As CDateRange
        Dim N As New CDateRange, D As Integer, A As Infragistics.Win.UltraWinSchedule.Appointment = Nothing

        ' A moved variance is stepped from its OriginalStartDateTime, so the series keeps its
        ' rhythm. The end is that original start plus the current Duration.
        If Me.A.IsVariance Then
            If SDate = Nothing Then SDate = Me.A.OriginalStartDateTime
            If EDate = Nothing Then EDate = Me.A.OriginalStartDateTime.AddMinutes(Duration)
        Else
            If SDate = Nothing Then SDate = Me.A.StartDateTime
            If EDate = Nothing Then EDate = Me.A.EndDateTime
        End If

        If Root Is Nothing Then
            Return Nothing
        End If

        If Root.PatternFrequency = Infragistics.Win.UltraWinSchedule.RecurrencePatternFrequency.Daily Then
            ' Weekday-daily looks from the next day for the first weekday. For example, from
            ' Friday, GetNextDayofWeek(Saturday, WeekDays) returns 3 and the result is Monday.
            ' Other daily patterns add PatternInterval days.
            If Root.PatternDaysOfWeek = Infragistics.Win.UltraWinSchedule.RecurrencePatternDaysOfWeek.WeekDays Then
                D = Me.GetNextDayofWeek(SDate.AddDays(1).DayOfWeek, Root.PatternDaysOfWeek)
            Else
                D = Root.PatternInterval
            End If
            N.StartDateTime = SDate.AddDays(D)
            N.EndDateTime = EDate.AddDays(D)
        ElseIf Root.PatternFrequency = Infragistics.Win.UltraWinSchedule.RecurrencePatternFrequency.Weekly Then

            ' Weekly: the step to the next pattern day, counted from tomorrow.
            D = Me.GetNextDayofWeek(SDate.AddDays(1).DayOfWeek, Root.PatternDaysOfWeek)
            ' If the step wraps past Saturday, the skipped weeks of the interval are added. For
            ' example, for every 2 weeks on Monday and Thursday from a Thursday, D is 4, 4+4 is at
            ' least 7, and D becomes 11.
            If D + CType(SDate.DayOfWeek, Integer) >= 7 Then
                D = D + ((Root.PatternInterval - 1) * 7)
            End If
            N.StartDateTime = SDate.AddDays(D)
            N.EndDateTime = EDate.AddDays(D)

        ElseIf Root.PatternFrequency = Infragistics.Win.UltraWinSchedule.RecurrencePatternFrequency.Monthly Then
            ' Calculated monthly: move PatternInterval months, go to the first of that month, find
            ' the first matching weekday, then add weeks for the occurrence.
            If Root.PatternType = Infragistics.Win.UltraWinSchedule.RecurrencePatternType.Calculated Then
                N.StartDateTime = SDate.AddMonths(Root.PatternInterval)
                N.EndDateTime = EDate.AddMonths(Root.PatternInterval)
                N.StartDateTime = N.StartDateTime.AddDays((N.StartDateTime.Day * -1) + 1)
                N.EndDateTime = N.EndDateTime.AddDays((N.EndDateTime.Day * -1) + 1)
                ' The minus 1 is there because GetNextDayofWeek counts the starting day as step 1.
                ' For example, if the first of the month is a Wednesday, Monday gives 6-1=5, which
                ' is day 6, and Second adds 7 to give day 13.
                D = Me.GetNextDayofWeek(N.StartDateTime.DayOfWeek, Root.PatternDaysOfWeek) - 1
                If Root.PatternOccurrenceOfDayInMonth = Infragistics.Win.UltraWinSchedule.RecurrencePatternOccurrenceOfDayInMonth.Second Then
                    D = D + 7
                ElseIf Root.PatternOccurrenceOfDayInMonth = Infragistics.Win.UltraWinSchedule.RecurrencePatternOccurrenceOfDayInMonth.Third Then
                    D = D + 14
                ElseIf Root.PatternOccurrenceOfDayInMonth = Infragistics.Win.UltraWinSchedule.RecurrencePatternOccurrenceOfDayInMonth.Fourth Then
                    D = D + 21
                ElseIf Root.PatternOccurrenceOfDayInMonth = Infragistics.Win.UltraWinSchedule.RecurrencePatternOccurrenceOfDayInMonth.Last Then
                    ' Last uses the fifth matching weekday only if it still falls inside the
                    ' month; otherwise it uses the fourth.
                    If D + 28 > System.DateTime.DaysInMonth(N.StartDateTime.Year, N.StartDateTime.Month) Then
                        D = D + 21
                    Else
                        D = D + 28
                    End If
                End If
                N.StartDateTime = N.StartDateTime.AddDays(D)
                N.EndDateTime = N.EndDateTime.AddDays(D)
            Else
                ' Fixed day-of-month: move PatternInterval months, go to the first of that month,
                ' then add PatternDayOfMonth days.
                N.StartDateTime = SDate.AddMonths(Root.PatternInterval)
                N.EndDateTime = EDate.AddMonths(Root.PatternInterval)
                N.StartDateTime = N.StartDateTime.AddDays((N.StartDateTime.Day * -1) + 1)
                N.EndDateTime = N.EndDateTime.AddDays((N.EndDateTime.Day * -1) + 1)
                N.StartDateTime = N.StartDateTime.AddDays(Root.PatternDayOfMonth)
                N.EndDateTime = N.EndDateTime.AddDays(Root.PatternDayOfMonth)
            End If
        ElseIf Root.PatternFrequency = Infragistics.Win.UltraWinSchedule.RecurrencePatternFrequency.Yearly Then
            ' Yearly moves one year instead of PatternInterval months and otherwise follows the
            ' monthly steps.
            If Root.PatternType = Infragistics.Win.UltraWinSchedule.RecurrencePatternType.Calculated Then
                N.StartDateTime = SDate.AddYears(1)
                N.EndDateTime = EDate.AddYears(1)
                N.StartDateTime = N.StartDateTime.AddDays((N.StartDateTime.Day * -1) + 1)
                N.EndDateTime = N.EndDateTime.AddDays((N.EndDateTime.Day * -1) + 1)
                D = Me.GetNextDayofWeek(N.StartDateTime.DayOfWeek, Root.PatternDaysOfWeek) - 1
                If Root.PatternOccurrenceOfDayInMonth = Infragistics.Win.UltraWinSchedule.RecurrencePatternOccurrenceOfDayInMonth.Second Then
                    D = D + 7
                ElseIf Root.PatternOccurrenceOfDayInMonth = Infragistics.Win.UltraWinSchedule.RecurrencePatternOccurrenceOfDayInMonth.Third Then
                    D = D + 14
                ElseIf Root.PatternOccurrenceOfDayInMonth = Infragistics.Win.UltraWinSchedule.RecurrencePatternOccurrenceOfDayInMonth.Fourth Then
                    D = D + 21
                ElseIf Root.PatternOccurrenceOfDayInMonth = Infragistics.Win.UltraWinSchedule.RecurrencePatternOccurrenceOfDayInMonth.Last Then
                    If D + 28 > System.DateTime.DaysInMonth(N.StartDateTime.Year, N.StartDateTime.Month) Then
                        D = D + 21
                    Else
                        D = D + 28
                    End If
                End If
                N.StartDateTime = N.StartDateTime.AddDays(D)
                N.EndDateTime = N.EndDateTime.AddDays(D)
            Else
                N.StartDateTime = SDate.AddYears(1)
                N.EndDateTime = EDate.AddYears(1)
                N.StartDateTime = N.StartDateTime.AddDays((N.StartDateTime.Day * -1) + 1)
                N.EndDateTime = N.EndDateTime.AddDays((N.EndDateTime.Day * -1) + 1)
                N.StartDateTime = N.StartDateTime.AddDays(Root.PatternDayOfMonth)
                N.EndDateTime = N.EndDateTime.AddDays(Root.PatternDayOfMonth)
            End If
        End If

        ' When a variance's time of day differs from the computed slot, the result is shifted back
        ' by the gap between SDate's time and the variance's original time. For example, an SDate
        ' of 10:30 with an original of 10:00 moves the result 30 minutes earlier.
        If Me.A.IsVariance And Not IgnoreVariances And (Me.A.StartDateTime.TimeOfDay <> N.StartDateTime.TimeOfDay Or Me.A.EndDateTime.TimeOfDay <> N.EndDateTime.TimeOfDay) Then
            N.StartDateTime = N.StartDateTime.Subtract(SDate.TimeOfDay.Subtract(Me.A.OriginalStartDateTime.TimeOfDay))
            N.EndDateTime = N.EndDateTime.Subtract(SDate.TimeOfDay.Subtract(Me.A.OriginalStartDateTime.TimeOfDay))
        End If

        ' Both bounded range kinds are checked against RangeEndDate by date only, so an occurrence
        ' later on the end date still counts.
        If Root.RangeLimit <> Infragistics.Win.UltraWinSchedule.RecurrenceRangeLimit.NoLimit Then
            If Root.RangeLimit = Infragistics.Win.UltraWinSchedule.RecurrenceRangeLimit.EndAfter Then
                If N.StartDateTime.Date > Root.RangeEndDate.Date Then
                    N = Nothing
                End If
            ElseIf Root.RangeLimit = Infragistics.Win.UltraWinSchedule.RecurrenceRangeLimit.EndByDate Then
                If N.StartDateTime.Date > Root.RangeEndDate Then
                    N = Nothing
                End If
            End If
        End If

        ' A removed variance on the range's last date ends the series.
        If Not N Is Nothing And Not IgnoreVariances Then
            A = Root.Variances.Item(N.StartDateTime)
            If Not A Is Nothing AndAlso A.IsRemoved Then
                If N.StartDateTime.Date = Root.RangeEndDate Then
                    N = Nothing
                    GoTo Done
                End If
            End If
            ' Any other removed variance is skipped by stepping again from its slot. Consecutive
            ' removed slots each recurse once.
            If Not A Is Nothing AndAlso A.IsRemoved Then
                N = GetNextAppointmentInternal(Root, N.StartDateTime, N.EndDateTime, False)
            End If
        End If
Done:
        Return N
    End Function

    ''' <summary>
    ''' For a bounded series, returns this appointment's start and end times of day placed on
    ''' RangeEndDate. It returns Nothing for a stand-alone appointment or an unlimited series.
    ''' HasDateInFuture uses the result.
    ''' </summary>
    Private Function GetLastAppointment() As CDateRange
        Dim DR As New CDateRange, R As Infragistics.Win.UltraWinSchedule.AppointmentRecurrence, D As Date

        If A.IsRecurringAppointmentRoot Then
            R = A.Recurrence
        ElseIf A.RecurringAppointmentRoot Is Nothing Then
            Return Nothing
        Else
            R = A.RecurringAppointmentRoot.Recurrence
        End If

        ' An unlimited series has no last occurrence, and HasDateInFuture reads Nothing as "still
        ' running".
        If R.RangeLimit = Infragistics.Win.UltraWinSchedule.RecurrenceRangeLimit.NoLimit Then Return Nothing
        DR.StartDateTime = A.StartDateTime
        DR.EndDateTime = A.EndDateTime
        D = R.RangeEndDate.Date
        ' Ticks of the time of day are added to the end date's midnight. For example, 14:00 to
        ' 15:00 becomes 14:00 to 15:00 on the range end date.
        D = D.AddTicks(DR.StartDateTime.TimeOfDay.Ticks)
        DR.StartDateTime = D

        D = R.RangeEndDate.Date
        D = D.AddTicks(DR.EndDateTime.TimeOfDay.Ticks)
        DR.EndDateTime = D

        Return DR
    End Function


    ''' <summary>
    ''' Counts from Start, which is step 1, to the first day matching P and returns 1 to 7, or 0 if
    ''' nothing in the week matches. For example, Start Wednesday with P Friday gives 3.
    ''' </summary>
    Private Function GetNextDayofWeek(ByVal Start As DayOfWeek, ByVal P As Infragistics.Win.UltraWinSchedule.RecurrencePatternDaysOfWeek) As Short
        Dim I As Integer, D As DayOfWeek

        D = Start
        For I = 1 To 7
            ' AllDays matches at once, so the result is 1.
            If P = Infragistics.Win.UltraWinSchedule.RecurrencePatternDaysOfWeek.AllDays Then
                Return I
            End If
            ' WeekDays and WeekendDays are tested as bit masks inside P, so a P that also holds
            ' other day bits still matches them.
            If (P And Infragistics.Win.UltraWinSchedule.RecurrencePatternDaysOfWeek.WeekDays) = Infragistics.Win.UltraWinSchedule.RecurrencePatternDaysOfWeek.WeekDays And D > 0 And D < 6 Then
                Return I
            End If
            If (P And Infragistics.Win.UltraWinSchedule.RecurrencePatternDaysOfWeek.WeekendDays) = Infragistics.Win.UltraWinSchedule.RecurrencePatternDaysOfWeek.WeekendDays And (D = DayOfWeek.Saturday Or D = DayOfWeek.Sunday) Then
                Return I
            End If
            If (P And Infragistics.Win.UltraWinSchedule.RecurrencePatternDaysOfWeek.Sunday) = Infragistics.Win.UltraWinSchedule.RecurrencePatternDaysOfWeek.Sunday And D = DayOfWeek.Sunday Then
                Return I
            End If
            If (P And Infragistics.Win.UltraWinSchedule.RecurrencePatternDaysOfWeek.Monday) = Infragistics.Win.UltraWinSchedule.RecurrencePatternDaysOfWeek.Monday And D = DayOfWeek.Monday Then
                Return I
            End If
            If (P And Infragistics.Win.UltraWinSchedule.RecurrencePatternDaysOfWeek.Tuesday) = Infragistics.Win.UltraWinSchedule.RecurrencePatternDaysOfWeek.Tuesday And D = DayOfWeek.Tuesday Then
                Return I
            End If
            If (P And Infragistics.Win.UltraWinSchedule.RecurrencePatternDaysOfWeek.Wednesday) = Infragistics.Win.UltraWinSchedule.RecurrencePatternDaysOfWeek.Wednesday And D = DayOfWeek.Wednesday Then
                Return I
            End If
            If (P And Infragistics.Win.UltraWinSchedule.RecurrencePatternDaysOfWeek.Thursday) = Infragistics.Win.UltraWinSchedule.RecurrencePatternDaysOfWeek.Thursday And D = DayOfWeek.Thursday Then
                Return I
            End If
            If (P And Infragistics.Win.UltraWinSchedule.RecurrencePatternDaysOfWeek.Friday) = Infragistics.Win.UltraWinSchedule.RecurrencePatternDaysOfWeek.Friday And D = DayOfWeek.Friday Then
                Return I
            End If
            If (P And Infragistics.Win.UltraWinSchedule.RecurrencePatternDaysOfWeek.Saturday) = Infragistics.Win.UltraWinSchedule.RecurrencePatternDaysOfWeek.Saturday And D = DayOfWeek.Saturday Then
                Return I
            End If
            ' Wraps from Saturday back to Sunday to scan the full week.
            If D < 6 Then
                D = D + 1
            Else
                D = DayOfWeek.Sunday
            End If
        Next
        Return 0
    End Function

    ''' <summary>
    ''' Mirror of GetNextDayofWeek going backwards, returning -1 to -7.
    ''' </summary>
    Private Function GetPrevDayofWeek(ByVal Start As DayOfWeek, ByVal P As Infragistics.Win.UltraWinSchedule.RecurrencePatternDaysOfWeek) As Short
        Dim I As Integer, D As DayOfWeek

        D = Start
        For I = -1 To -7 Step -1
            If P = Infragistics.Win.UltraWinSchedule.RecurrencePatternDaysOfWeek.AllDays Then
                Return I
            End If
            ' Here P is compared for equality rather than as a mask. A P matches only when it
            ' equals one of the listed values; otherwise the result is 0.
            If P = Infragistics.Win.UltraWinSchedule.RecurrencePatternDaysOfWeek.WeekDays And D > 0 And D < 6 Then
                Return I
            End If
            If P = Infragistics.Win.UltraWinSchedule.RecurrencePatternDaysOfWeek.WeekendDays And (D = DayOfWeek.Saturday Or D = DayOfWeek.Sunday) Then
                Return I
            End If
            If P = Infragistics.Win.UltraWinSchedule.RecurrencePatternDaysOfWeek.Sunday And D = DayOfWeek.Sunday Then
                Return I
            End If
            If P = Infragistics.Win.UltraWinSchedule.RecurrencePatternDaysOfWeek.Monday And D = DayOfWeek.Monday Then
                Return I
            End If
            If P = Infragistics.Win.UltraWinSchedule.RecurrencePatternDaysOfWeek.Tuesday And D = DayOfWeek.Tuesday Then
                Return I
            End If
            If P = Infragistics.Win.UltraWinSchedule.RecurrencePatternDaysOfWeek.Wednesday And D = DayOfWeek.Wednesday Then
                Return I
            End If
            If P = Infragistics.Win.UltraWinSchedule.RecurrencePatternDaysOfWeek.Thursday And D = DayOfWeek.Thursday Then
                Return I
            End If
            If P = Infragistics.Win.UltraWinSchedule.RecurrencePatternDaysOfWeek.Friday And D = DayOfWeek.Friday Then
                Return I
            End If
            If P = Infragistics.Win.UltraWinSchedule.RecurrencePatternDaysOfWeek.Saturday And D = DayOfWeek.Saturday Then
                Return I
            End If
            If D > 0 Then
                D = D - 1
            Else
                D = DayOfWeek.Saturday
            End If
        Next
        Return 0
    End Function

    ''' <summary>
    ''' Deletes a stand-alone appointment after confirmation. For a series, it deletes either this
    ''' one occurrence or all occurrences, and for a series already under way it can delete just the
    ''' future ones. Suppress skips every prompt and means "all occurrences".
    ''' </summary>
    Public Sub DeleteAppointment(Optional ByVal Suppress As Boolean = False)
        Dim [Single] As Boolean = True, R As Infragistics.Win.UltraWinSchedule.AppointmentRecurrence, S As String, V As Infragistics.Win.UltraWinSchedule.Appointment
        Dim P As FmMsgBox

        ' A stand-alone appointment loses its rows and leaves the calendar directly, with no
        ' occurrence choices.
        If IsSingleAppointment() Then
            If Suppress = False Then
                If MsgBox("Are you sure you want to delete this event?", MsgBoxStyle.YesNo, "Delete Event?") = MsgBoxResult.No Then Exit Sub
            End If
            DeleteAll(False)
            A.CalendarInfo.Appointments.Remove(A)
            Exit Sub
        End If

        ' Suppress chooses all occurrences without asking.
        If Suppress = True Then
            [Single] = False
        Else
            P = New FmMsgBox
            P.Button1 = "Single Occurance"
            P.Button2 = "All Occurances"
            P.Button3 = "Cancel"
            P.Title = "Delete Occurances"
            P.Question = "Delete just this occurance or all occurances of this event?"
            P.ShowDialog()
            If P.Result = P.Button1 Then
                [Single] = True
            ElseIf P.Result = P.Button2 Then
                [Single] = False
            Else
                Exit Sub
            End If
        End If

        ' Deleting one occurrence asks again when the occurrence is in the past, unless Suppress
        ' is set.
        If [Single] = True Then
            If Me.StartDateTime < Now() Then
                If Suppress = False Then
                    If MsgBox("This event took place in the past. Are you sure you want to delete it?", MsgBoxStyle.YesNo, Security.Title) = MsgBoxResult.No Then Exit Sub
                End If
            End If

            ' Only a variance has rows of its own; a plain occurrence shares the series key, whose
            ' rows must stay.
            If Me.IsVariance Then
                DeleteAll(False)
            End If
            ' The occurrence is hidden through the IsRemoved setter and its key set to -1, so it
            ' no longer carries the series' key.
            Me.IsRemoved = True
            A.DataKey = -1
        Else
            ' The series is taken from the appointment itself when it is the root, otherwise from
            ' its root.
            If Me.Recurrence Is Nothing Then
                R = RecurringAppointmentRoot.Recurrence
            Else
                R = Me.Recurrence
            End If

            ' Tests whether the series' first start, meaning the range start date plus the
            ' occurrence time of day, is already past. Only then is "future only" offered.
            If R.RangeStartDate.AddTicks(R.OccurrenceStartTime.TimeOfDay.Ticks) < Now() Then
                If Suppress Then
                    S = "All Occurances"
                Else
                    P = New FmMsgBox
                    P.Button1 = "All Future Occurances"
                    P.Button2 = "All Occurances"
                    P.Button3 = "Cancel"
                    P.Title = "Delete Occurances"
                    P.Question = "Delete all occurances or only all future occurances?"
                    P.ShowDialog()
                    S = P.Result
                End If
                If S = "All Future Occurances" Then
                    ' The series is switched to end by a date a few hours after this occurrence's
                    ' start, so this occurrence and later ones fall outside the range.
                    R.RangeLimit = Infragistics.Win.UltraWinSchedule.RecurrenceRangeLimit.EndByDate
                    R.RangeEndDate = A.StartDateTime.AddHours(5)
                    If A.Recurrence Is Nothing Then
                        A.RecurringAppointmentRoot.Recurrence = R
                    Else
                        A.Recurrence = R
                    End If
                    ' Variances at or after the new end lose their rows and are marked removed.
                    For Each V In R.Variances
                        If V.StartDateTime >= R.RangeEndDate Then
                            S = "Delete From AppointmentClients where DataKey = '" & V.DataKey & "'"
                            DC.Execute(S)
                            S = "Delete From AppointmentData where DataKey = '" & V.DataKey & "'"
                            DC.Execute(S)
                            S = "Delete From AppointmentStaff where DataKey = '" & V.DataKey & "'"
                            DC.Execute(S)
                            S = "Delete From AppointmentStatus where DataKey = '" & V.DataKey & "'"
                            DC.Execute(S)
                            V.IsRemoved = True
                        End If
                    Next
                ElseIf S = "All Occurances" Then
                    ' Removes all rows for the series and its variances, then the root. Any
                    ' exception from removing the root is ignored.
                    DeleteAll(True)
                    Try
                        A.CalendarInfo.Appointments.Remove(R.RootAppointment)
                    Catch

                    End Try
                End If
            Else
                ' A series that has not started yet is removed entirely without the future/all
                ' question.
                DeleteAll(True)
                Try
                    A.CalendarInfo.Appointments.Remove(R.RootAppointment)
                Catch

                End Try
            End If
        End If
    End Sub

    ''' <summary>
    ''' Makes an occurrence of a series into a variance by setting StartDateTime forward and back
    ''' one second and then restoring it, which leaves the time unchanged. An appointment that is
    ''' already a variance is left alone.
    ''' </summary>
    Private Sub ForceVariance()
        If A.IsVariance Then Exit Sub
        ' CalendarInfo.Tag holds "NoEvents" only while the start is being changed, and is reset to
        ' an empty string afterwards.
        A.CalendarInfo.Tag = "NoEvents"
        Dim D As Date = A.StartDateTime
        A.StartDateTime = A.StartDateTime.AddSeconds(1)
        A.StartDateTime = A.StartDateTime.AddSeconds(-1)
        A.StartDateTime = D
        A.CalendarInfo.Tag = ""
    End Sub

    ''' <summary>
    ''' Warns when a client is booked for more sessions of this item than purchased, and offers a
    ''' purchase. It returns False only if the user cancels. Unless AlwaysCheck is set, a single
    ''' client is given, or the appointment is new, it returns True without checking.
    ''' </summary>
    Public Function CheckIfPurchased(Optional ByRef SingleClient As CClient = Nothing, Optional ByVal AlwaysCheck As Boolean = False) As Boolean
        Dim S As String, RS As New CADORecordset, C As CClient, Total As Long
        Dim IC As Long = 0, Res As MsgBoxResult, FS As FmPurchase, A As Infragistics.Win.UltraWinSchedule.Appointment

        If AlwaysCheck = False And SingleClient Is Nothing And DStatus <> DialogStatus.NEW_DLG Then Return True

        ' Price for a quantity of 1. A price of 0 means there is nothing to count against, so the
        ' check passes.
        S = "Select Price from ItemPrices where Quantity = 1 and ItemId = " & ItemId.ToString
        RS.Open(S, DB)

        If RS.Fields(0).Value = 0 Then
            RS.Close()
            Return True
        End If

        RS.Close()
        ' Each client is checked in turn.
        For Each C In Clients
            ' When SingleClient is given it replaces the loop element, and the Exit For at the end
            ' makes the loop run once.
            If Not SingleClient Is Nothing Then C = SingleClient

            ' Total starts as the units purchased for this item: the purchase quantity times the
            ' price row quantity, summed. It is 0 when there is no row or the sum is null.
            S = "Select sum(Purchases.Quantity * ItemPrices.Quantity) from Purchases, ItemPrices "
            S = S & "where Purchases.ItemId = ItemPrices.ItemId and Purchases.PriceId = "
            S = S & "ItemPrices.PriceId and ClientId = " & C.ClientId.ToString & " and "
            S = S & "ItemPrices.ItemId = " & ItemId.ToString
            RS.Open(S, DB)
            If RS.EOF = True Then
                Total = 0
            ElseIf IsDBNull(RS.Fields(0).Value) Then
                Total = 0
            Else
                Total = RS.Fields(0).Value
            End If
            RS.Close()

            ' The sum on invoices with status 'V' for non-'I' items is then subtracted from Total.
            S = "Select [Name], Sum(Purchases.Quantity * ItemPrices.Quantity) as Q, Items.ItemId "
            S = S & "from Purchases, Items, Invoices, "
            S = S & "ItemPrices where Items.ItemId = Purchases.ItemId and Items.ItemId = "
            S = S & "ItemPrices.ItemId and ItemPrices.PriceId = Purchases.PriceId and ItemCode <> 'I' "
            S = S & "and Purchases.ClientId = " & C.ClientId.ToString & " and Invoices.InvoiceId = "
            S = S & "Purchases.InvoiceId and InvoiceStatus = 'V' and Purchases.ItemId = "
            S = S & ItemId.ToString
            S = S & " group by [Name], Items.ItemId order by [Name] "
            RS.Open(S, DB)
            If RS.EOF = False Then
                If IsDBNull(RS.Fields(1).Value) = False Then
                    Total = Total - RS.Fields(1).Value
                End If
            End If
            RS.Close()

            ' IC counts sessions already scheduled for this item across the client's other
            ' appointment rows.
            IC = 0
            ' Scheduled sessions are counted only when something is purchased; otherwise IC stays
            ' 0 and only this appointment is added below.
            If Total > 0 Then
                S = "Select DataKey, EndDate from AppointmentClients where ClientId = " & C.ClientId
                S = S & " and DataKey in (Select DataKey from AppointmentData Where ItemId = "
                S = S & ItemId.ToString & ") "
                RS.Open(S, DB)
                If RS.EOF Then GoTo Done
                Do Until RS.EOF
                    ' Each stored key is matched against the calendar's appointments, and GetCount
                    ' is given that row's EndDate. The scan stops early once IC reaches Total.
                    For Each A In FMain.DInfo.Appointments
                        If A.DataKey = RS.Fields("DataKey").value Then
                            IC = IC + GetCount(A, C.ClientId, RS.Fields("EndDate").value)
                            If IC >= Total Then Exit For
                        End If
                    Next
                    RS.MoveNext()
                Loop
Done:
                RS.Close()
            End If
            ' This appointment's own sessions are added only while IC is still within Total: 1 for
            ' a single appointment, or the series count. For example, Total 10 and IC 10 become
            ' 11, and the client is reported short 1 session.
            If IC <= Total Then
                If Me.A.Recurrence Is Nothing Then
                    IC = IC + 1
                Else
                    IC = IC + GetRecurrenceCount(Me.A.Recurrence)
                End If
            End If
            If IC > Total Then
                ' A gap above 500, as produced by an unlimited series counted as 9999999, gets a
                ' message without the number.
                If IC - Total > 500 Then
                    Res = MsgBox(C.Name & " is scheduled for more " & IIf(IsClass, "classes", "sessions") & " than purchased. Would the client like to purchase more " & IIf(IsClass, "classes", "sessions") & "?", MsgBoxStyle.YesNoCancel, Security.Title)
                ElseIf IC - Total = 1 Then
                    Res = MsgBox(C.Name & " is scheduled for more " & IIf(IsClass, "classes", "sessions") & _
                              " than purchased. The client is short " & CStr(IC - Total) & IIf(IsClass, " class", " session") & _
                              ". Would the client like to purchase more " & IIf(IsClass, "classes", "sessions") & "?", MsgBoxStyle.YesNoCancel, Security.Title)
                Else
                    Res = MsgBox(C.Name & " is scheduled for more " & IIf(IsClass, "classes", "sessions") & _
                              " than purchased. The client is short " & CStr(IC - Total) & IIf(IsClass, " classes", " sessions") & _
                              ". Would the client like to purchase more " & IIf(IsClass, "classes", "sessions") & "?", MsgBoxStyle.YesNoCancel, Security.Title)
                End If

                ' Cancel stops the whole check. Yes opens the purchase form for this client and
                ' item; No continues with the next client.
                If Res = MsgBoxResult.Cancel Then Return False

                If Res = MsgBoxResult.Yes Then
                    FS = New FmPurchase
                    FS.ClientId = C.ClientId
                    FS.ItemId = ItemId
                    FS.ShowDialog()
                End If
            End If
            If SingleClient IsNot Nothing Then Exit For
        Next
        Return True
    End Function

    ''' <summary>
    ''' Counts the pattern days in P from Start to EndDay inclusive, where 0 is Sunday and 6 is
    ''' Saturday. Sunday counts only when Start is 0, and Saturday only when EndDay is 6. For
    ''' example, Monday, Wednesday and Friday with Start 2 and EndDay 6 gives 2.
    ''' </summary>
    Private Function GetNumberOfDays(ByRef P As Infragistics.Win.UltraWinSchedule.RecurrencePatternDaysOfWeek, ByVal Start As Short, ByVal EndDay As Short) As Short
        Dim I As Short = 0

        If Start = 0 And (P And Infragistics.Win.UltraWinSchedule.RecurrencePatternDaysOfWeek.Sunday) = Infragistics.Win.UltraWinSchedule.RecurrencePatternDaysOfWeek.Sunday Then I = I + 1
        If Start <= 1 And EndDay >= 1 And (P And Infragistics.Win.UltraWinSchedule.RecurrencePatternDaysOfWeek.Monday) = Infragistics.Win.UltraWinSchedule.RecurrencePatternDaysOfWeek.Monday Then I = I + 1
        If Start <= 2 And EndDay >= 2 And (P And Infragistics.Win.UltraWinSchedule.RecurrencePatternDaysOfWeek.Tuesday) = Infragistics.Win.UltraWinSchedule.RecurrencePatternDaysOfWeek.Tuesday Then I = I + 1
        If Start <= 3 And EndDay >= 3 And (P And Infragistics.Win.UltraWinSchedule.RecurrencePatternDaysOfWeek.Wednesday) = Infragistics.Win.UltraWinSchedule.RecurrencePatternDaysOfWeek.Wednesday Then I = I + 1
        If Start <= 4 And EndDay >= 4 And (P And Infragistics.Win.UltraWinSchedule.RecurrencePatternDaysOfWeek.Thursday) = Infragistics.Win.UltraWinSchedule.RecurrencePatternDaysOfWeek.Thursday Then I = I + 1
        If Start <= 5 And EndDay >= 5 And (P And Infragistics.Win.UltraWinSchedule.RecurrencePatternDaysOfWeek.Friday) = Infragistics.Win.UltraWinSchedule.RecurrencePatternDaysOfWeek.Friday Then I = I + 1
        If EndDay = 6 And (P And Infragistics.Win.UltraWinSchedule.RecurrencePatternDaysOfWeek.Saturday) = Infragistics.Win.UltraWinSchedule.RecurrencePatternDaysOfWeek.Saturday Then I = I + 1

        Return I
    End Function

    ''' <summary>
    ''' Counts the occurrences of a series without walking it where possible. An unlimited series
    ''' returns 9999999, and EndAfter returns its maximum occurrences. Daily and weekly series use
    ''' arithmetic over the date range, and monthly and yearly series are stepped one by one.
    ''' </summary>
    Private Function GetRecurrenceCount(ByRef R As Infragistics.Win.UltraWinSchedule.AppointmentRecurrence) As Long
        Dim I As Long, T As Long, N As CDateRange, Eq As Boolean
        If R.RangeLimit = Infragistics.Win.UltraWinSchedule.RecurrenceRangeLimit.NoLimit Then Return 9999999
        If R.RangeLimit = Infragistics.Win.UltraWinSchedule.RecurrenceRangeLimit.EndAfter Then Return R.RangeMaxOccurrences
        If R.PatternFrequency = Infragistics.Win.UltraWinSchedule.RecurrencePatternFrequency.Daily Then
            ' Inclusive day count of the range.
            I = R.RangeEndDate.Subtract(R.RangeStartDate).Days + 1
            If R.PatternDaysOfWeek = Infragistics.Win.UltraWinSchedule.RecurrencePatternDaysOfWeek.WeekDays Then
                ' Weekday formula: trim the partial first and last weeks, remove 2 weekend days
                ' per whole week left, then add back the weekdays of the partial weeks. For
                ' example, Monday to the next Friday: 12-6-6=0, 0-0=0, +5 +5 = 10 weekdays.
                I = I - (7 - R.RangeStartDate.DayOfWeek)
                I = I - ((R.RangeEndDate.DayOfWeek) + 1)
                I = I - (I \ 7) * 2
                I = I + IIf(R.RangeStartDate.DayOfWeek = DayOfWeek.Sunday, 5, 6 - R.RangeStartDate.DayOfWeek)
                I = I + IIf(R.RangeEndDate.DayOfWeek = DayOfWeek.Saturday, 5, R.RangeEndDate.DayOfWeek)
                Return I
            Else
                ' Every-N-days series. Example: a 10-day range every 3 days gives (10 - 1) \ 3 + 1 = 4.
                Return (I - 1) \ R.PatternInterval + 1
            End If
        ElseIf R.PatternFrequency = Infragistics.Win.UltraWinSchedule.RecurrencePatternFrequency.Weekly Then

            ' The range is padded out to whole Sunday-to-Saturday weeks. For example, Monday to
            ' the next Friday gives 12+1+1 = 14 days, which is 2 weeks.
            I = R.RangeEndDate.Subtract(R.RangeStartDate).Days + 1
            I = I + R.RangeStartDate.DayOfWeek
            I = I + ((7 - R.RangeEndDate.DayOfWeek) - 1)

            ' Eq records whether the last padded week is an active week of the interval cycle, and
            ' so whether its days after the range end must be subtracted.
            If R.PatternInterval = 1 Then
                Eq = True
            ElseIf R.PatternInterval * 7 > I Then
                Eq = False
            ElseIf ((I / 7) - 1) Mod R.PatternInterval = 0 Then
                Eq = True
            Else
                Eq = False
            End If
            ' Whole weeks times pattern days per week, divided by the interval, before trimming
            ' the edges.
            I = (I \ 7) * Me.GetNumberOfDays(R.PatternDaysOfWeek, 0, 6)
            I = I \ R.PatternInterval
            If Eq Then
                I = I - (Me.GetNumberOfDays(R.PatternDaysOfWeek, 0, 6) - Me.GetNumberOfDays(R.PatternDaysOfWeek, 0, R.RangeEndDate.DayOfWeek))
            End If
            ' Pattern days before the range start in the first week are removed, and the result is
            ' clamped at 0. For example, Monday, Wednesday and Friday over Monday to the next
            ' Friday: 2*3=6, and both trims remove 0, giving 6.
            I = I - (Me.GetNumberOfDays(R.PatternDaysOfWeek, 0, 6) - Me.GetNumberOfDays(R.PatternDaysOfWeek, R.RangeStartDate.DayOfWeek, 6))
            If I < 0 Then I = 0
            Return I
        Else
            ' Monthly and yearly series are stepped from the root with variances ignored until the
            ' range ends. Removed occurrences are counted too.
            N = New CDateRange(R.RootAppointment.StartDateTime, R.RootAppointment.EndDateTime)

            Do Until N Is Nothing
                T = T + 1
                N = Me.GetNextAppointmentInternal(R, N.StartDateTime, N.EndDateTime, True)
            Loop
            Return T
        End If
    End Function

    ''' <summary>
    ''' Number of AppointmentStatus rows for this key, client and status, taken from the recordset's
    ''' RecordCount, or 0 when there are none.
    ''' </summary>
    Public Function GetScheduleStatusCount(ByVal Sid As Short, ByVal Cid As Long) As Long
        Dim RS As New CADORecordset, S As String, N As Long

        S = "Select ClientId from AppointmentStatus where DataKey = '" & A.DataKey
        S = S & "' and ClientId = " & Cid.ToString & " and StatusId = "
        S = S & Sid.ToString
        RS.Open(S, DB)
        If RS.EOF Then
            N = 0
        Else
            N = RS.RecordCount
        End If
        RS.Close()
        Return N
    End Function

    ''' <summary>
    ''' Counts App's sessions for one client up to EndDate. A stand-alone appointment counts 1. A
    ''' series is either walked up to EndDate or, for the fixed far end date, counted with
    ''' GetRecurrenceCount. Variances are adjusted, and rows with status 2, 4 or 5 for App's key are
    ''' subtracted.
    ''' </summary>
    Private Function GetCount(ByRef App As Infragistics.Win.UltraWinSchedule.Appointment, ByVal ClientId As Long, ByVal EndDate As Date) As Long
        Dim S As String, RS As New CADORecordset, I As Long, J As Long, V As Infragistics.Win.UltraWinSchedule.Appointment
        Dim R As Infragistics.Win.UltraWinSchedule.AppointmentRecurrence, A2 As CAppointment, A3 As Infragistics.Win.UltraWinSchedule.Appointment

        ' A removed stand-alone appointment, or one that starts after EndDate, counts 0 and goes
        ' straight to the status subtraction.
        If App.IsRemoved And App.Recurrence Is Nothing Then GoTo Done

        If App.StartDateTime > EndDate Then GoTo Done

        If App.Recurrence Is Nothing Then
            I = 1
        Else
            R = App.Recurrence
            ' With a real end date the series is walked from its root through GetNextAppointment,
            ' building a new CAppointment per step; each one runs the constructor's queries.
            If EndDate <> "1/1/2099" Then
                A2 = New CAppointment(App, DialogStatus.UNKNOWN)
                A3 = A2.GetFirstAppointment
                Do Until A3 Is Nothing
                    I = I + 1
                    A3 = A2.GetNextAppointment(EndDate, False)
                    If Not A3 Is Nothing Then
                        A2 = New CAppointment(A3, DialogStatus.UNKNOWN)
                    End If
                Loop
            Else
                ' An unlimited series returns 9999999 at once, without variance or status
                ' adjustment, which CheckIfPurchased treats as a very large gap.
                J = GetRecurrenceCount(R)
                I = J
                If J = 9999999 Then Return I
            End If

            ' A removed variance takes one off the count. A variance with its own key takes one
            ' off, and one more if the client is not on that variance.
            For Each V In R.Variances
                If V.IsRemoved Then
                    I = I - 1
                ElseIf V.DataKey <> App.DataKey Then
                    I = I - 1
                    S = "Select ClientId from AppointmentClients where ClientId = " & ClientId.ToString
                    S = S & " and DataKey = '" & V.DataKey & "' "
                    RS.Open(S, DB)
                    If RS.EOF Then I = I - 1
                    RS.Close()
                End If
            Next
        End If
Done:
        ' Statuses 2, 4 and 5 stored for App's key reduce the count; a null count leaves it
        ' unchanged.
        S = "Select Count(ClientId) from AppointmentStatus where DataKey = '" & App.DataKey
        S = S & "' and ClientId = " & ClientId.ToString & " and StatusId in (2,4,5) "
        RS.Open(S, DB)
        If IsDBNull(RS.Fields(0).Value) = False Then I = I - RS.Fields(0).Value
        RS.Close()

        Return I
    End Function

    ''' <summary>
    ''' True when this start is still ahead, or a bounded series' last date is still ahead, or the
    ''' series is unlimited. A past stand-alone appointment gives False.
    ''' </summary>
    Public Function HasDateInFuture() As Boolean
        Dim R As CDateRange
        If A.StartDateTime >= Now() Then Return True
        If IsSingleAppointment() Then Return False
        R = GetLastAppointment()
        If R Is Nothing Then Return True
        If R.StartDateTime >= Now() Then Return True
        Return False
    End Function

    ''' <summary>
    ''' Classes show name, days and time; other appointments show the subject.
    ''' </summary>
    Public Overrides Function ToString() As String
        If IsClass Then Return ClassNameandTime()
        Return A.Subject
    End Function

    ''' <summary>
    ''' Checks every staff member's working hours against this appointment, or against up to seven
    ''' occurrences of an undivided series. The user is asked to confirm at the first problem, and
    ''' that Yes/No answer is returned. If the "SchedulePrompt" setting is "False", the check is
    ''' skipped.
    ''' </summary>
    Public Function CheckIfWorkHour() As Boolean
        Dim RS As New CADORecordset, I As Integer, S As String, F2 As Boolean
        Dim ST(7) As Date, ET(7) As Date, SD As Date, ED As Date, Row As Short, Stf As CStaff, A2 As CAppointment
        Dim APP As Infragistics.Win.UltraWinSchedule.Appointment = Nothing

        If Module1.GetReg("SchedulePrompt", "True") = "False" Then Return True

        ' For a series root, up to seven occurrences are collected from the first one, with no end
        ' limit on the walk.
        If IsRecurringAppointment And Not IsVariance Then
            APP = GetFirstAppointment()
            For Row = 0 To 6
                ST(Row) = APP.StartDateTime
                ET(Row) = APP.EndDateTime
                A2 = New CAppointment(APP, DialogStatus.UNKNOWN)
                APP = A2.GetNextAppointment("1/1/2099")
                If APP Is Nothing Then Exit For
            Next
            ' Row becomes the number of slots filled. For example, a three-occurrence series exits
            ' at Row 2 and gives 3, and a full loop leaves Row at 7.
            If Row = 7 Then Row = 7 Else Row = Row + 1
        Else
            ' A stand-alone appointment or a variance checks only its own times.
            ST(0) = A.StartDateTime
            ET(0) = A.EndDateTime
            Row = 1
        End If

        ' Hours are looked up per staff member and per weekday of each collected occurrence.
        For Each Stf In Staffs
            For I = 0 To Row - 1
                S = "Select StartHour, EndHour from PractitionerHours where PractitionerCode = " & Stf.Id.ToString
                S = S & " and WorkDay = " & CType(ST(I).DayOfWeek, Integer).ToString
                RS.Open(S, DB)
                ' No hours row for that weekday prompts at once; the wording depends on whether
                ' one or several staff are involved.
                If RS.EOF Then
                    RS.Close()
                    If Staffs.Count > 1 Then
                        If MsgBox("At least one staff member is not scheduled to work during this appointment. Do you want to schedule it anyway?", MsgBoxStyle.YesNo, Security.Title) = MsgBoxResult.Yes Then
                            Return True
                        Else
                            Return False
                        End If
                    Else
                        If MsgBox(Stf.Name & " is not scheduled to work during this appointment. Do you want to schedule it anyway?", MsgBoxStyle.YesNo, Security.Title) = MsgBoxResult.Yes Then
                            Return True
                        Else
                            Return False
                        End If
                    End If
                Else
                    ' Only the first hours row is used. Its start must not be after the occurrence
                    ' start and its end not before the occurrence end, compared by time of day.
                    F2 = False
                    Do Until RS.EOF
                        SD = RS.Fields("StartHour").value
                        ED = RS.Fields("EndHour").value
                        ' A failing time leaves the occurrence loop with F2 False, which leads to
                        ' the prompt below.
                        If ST(I).TimeOfDay < SD.TimeOfDay Then
                            F2 = False
                            RS.Close()
                            Exit For
                        End If
                        If ET(I).TimeOfDay > ED.TimeOfDay Then
                            F2 = False
                            RS.Close()
                            Exit For
                        End If
                        F2 = True
                        Exit Do
                    Loop
                    RS.Close()
                End If
            Next
            If F2 = False Then
                If Staffs.Count > 1 Then
                    If MsgBox("At least one staff member is not scheduled to work during this appointment. Do you want to schedule it anyway?", MsgBoxStyle.YesNo, Security.Title) = MsgBoxResult.Yes Then
                        Return True
                    Else
                        Return False
                    End If
                Else
                    If MsgBox(Stf.Name & " is not scheduled to work during this appointment. Do you want to schedule it anyway?", MsgBoxStyle.YesNo, Security.Title) = MsgBoxResult.Yes Then
                        Return True
                    Else
                        Return False
                    End If
                End If
            End If
        Next

        Return True
    End Function

    ''' <summary>
    ''' Builds "Subject (days @ hh:mm AM/PM)". For example, a weekly Monday and Wednesday series at
    ''' 18:00 gives "Subject (M,W @ 06:00 PM)".
    ''' </summary>
    Public Function ClassNameandTime() As String
        Dim N As String, S As String = "", A As Infragistics.Win.UltraWinSchedule.Appointment
        Dim R As Infragistics.Win.UltraWinSchedule.AppointmentRecurrence

        N = Me.A.Subject
        If IsRecurringAppointment Then
            If Recurrence Is Nothing Then R = RecurringAppointmentRoot.Recurrence Else R = Recurrence
            ' Weekly series list their day abbreviations from the PatternDaysOfWeek bits, where 1
            ' is Sunday through 64 Saturday.
            If R.PatternFrequency = Infragistics.Win.UltraWinSchedule.RecurrencePatternFrequency.Weekly Then
                ' 127 sets all seven bits, 62 sets the Monday to Friday bits 2 to 32, and 65 sets
                ' Sunday and Saturday. Each gets a fixed list; other combinations are built bit by
                ' bit.
                If (CType(R.PatternDaysOfWeek, Short) And 127) = 127 Then
                    S = "Su,M,Tu,W,Th,F,Sa,"
                ElseIf (CType(R.PatternDaysOfWeek, Short) And 127) = 62 Then
                    S = "M,Tu,W,Th,F,"
                ElseIf (CType(R.PatternDaysOfWeek, Short) And 127) = 65 Then
                    S = "Su,Sa,"
                Else
                    If CType(R.PatternDaysOfWeek, Short) And 1 Then S = S & "Su,"
                    If CType(R.PatternDaysOfWeek, Short) And 2 Then S = S & "M,"
                    If CType(R.PatternDaysOfWeek, Short) And 4 Then S = S & "Tu,"
                    If CType(R.PatternDaysOfWeek, Short) And 8 Then S = S & "W,"
                    If CType(R.PatternDaysOfWeek, Short) And 16 Then S = S & "Th,"
                    If CType(R.PatternDaysOfWeek, Short) And 32 Then S = S & "F,"
                    If CType(R.PatternDaysOfWeek, Short) And 64 Then S = S & "Sa,"
                End If
                ' Drops the trailing comma left by the list.
                S = S.Substring(0, S.Length - 1)
            Else
                ' Other recurring patterns show the weekday name of the next occurrence.
                A = GetNextAppointment("1/1/2099")
                S = CType(A.StartDateTime.DayOfWeek, DayOfWeek).ToString
            End If
        Else
            S = CType(Me.A.StartDateTime.DayOfWeek, DayOfWeek).ToString
        End If
        ' The time shown is the wrapped appointment's own start time.
        N = N & " (" & S & " @ " & Format(Me.A.StartDateTime, "hh:mm tt") & ")"
        Return N
    End Function

    ''' <summary>
    ''' With no series, returns the fixed one-date text. Otherwise it returns this appointment's own
    ''' recurrence description if it has one, or else R's.
    ''' </summary>
    Public Function GetRecurrenceText(ByRef R As Infragistics.Win.UltraWinSchedule.AppointmentRecurrence) As String
        If R Is Nothing Then Return "This appointment only occurs on this date."
        If Recurrence Is Nothing Then
            Return R.Description
        End If
        Return Recurrence.Description
    End Function

    ''' <summary>
    ''' GetCount for this appointment, the given client and the given end date.
    ''' </summary>
    Public Function GetScheduledCount(ByVal CId As Long, ByVal EndDate As Date) As Long
        Return GetCount(A, CId, EndDate)
    End Function

    ''' <summary>
    ''' Splits a series at DDate. This series then ends on DDate, and a copy owned by NewOwnerId
    ''' starts the next day with the same clients and item, and one staff row for NewOwnerId.
    ''' </summary>
    Public Sub DivideRecurrence(ByVal DDate As Date, ByVal NewOwnerId As Long)
        ' The copy N gets NewOwnerId and a copied recurrence starting the day after DDate, and
        ' this series is cut at DDate. The database rows are then cloned under a new key.
        Dim R As Infragistics.Win.UltraWinSchedule.AppointmentRecurrence, S As String, N As Infragistics.Win.UltraWinSchedule.Appointment, NK As Long, Q As New CADORecordset
        Dim C As CAppointment

        ' Only recurring appointments are split; the series is taken from the root.
        If Not Me.IsRecurringAppointment Then Exit Sub
        R = RecurringAppointmentRoot.Recurrence
        ' An unlimited series is turned into one ending by DDate, and the copy stays unlimited.
        If R.RangeLimit = Infragistics.Win.UltraWinSchedule.RecurrenceRangeLimit.NoLimit Then
            N = CopyAppointment(A)
            N.OwnerKey = NewOwnerId
            N.Recurrence = CopyRecurrence(R)
            N.Recurrence.RangeStartDate = DDate.AddDays(1)
            R.RangeLimit = Infragistics.Win.UltraWinSchedule.RecurrenceRangeLimit.EndByDate
            R.RangeEndDate = DDate
        ElseIf R.RangeLimit = Infragistics.Win.UltraWinSchedule.RecurrenceRangeLimit.EndAfter Then
            ' For EndAfter, the copy is switched to end by date using the old R.RangeEndDate,
            ' which is read before R is changed.
            N = CopyAppointment(A)
            N.OwnerKey = NewOwnerId
            N.Recurrence = CopyRecurrence(R)
            N.Recurrence.RangeStartDate = DDate.AddDays(1)
            N.Recurrence.RangeLimit = Infragistics.Win.UltraWinSchedule.RecurrenceRangeLimit.EndByDate
            N.Recurrence.RangeEndDate = R.RangeEndDate
            R.RangeLimit = Infragistics.Win.UltraWinSchedule.RecurrenceRangeLimit.EndByDate
            R.RangeEndDate = DDate
        Else
            ' A series that already ends on or before DDate is not split.
            If R.RangeEndDate <= DDate Then Exit Sub
            N = CopyAppointment(A)
            N.OwnerKey = NewOwnerId
            N.Recurrence = CopyRecurrence(R)
            N.Recurrence.RangeEndDate = R.RangeEndDate
            N.Recurrence.RangeStartDate = DDate.AddDays(1)
            R.RangeEndDate = DDate

        End If

        ' This series is saved first, so the new key read next is past any key that the save
        ' created.
        SaveAppointment()
        If Pic.GetIni("ElteTo", "SQLServer", Application.StartupPath & "\ElteTo.ini") = "True" Then
            S = "Select Max(Cast(DataKey as INT)) from AppointmentData"
        Else
            S = "Select Max(cint(DataKey)) from AppointmentData"
        End If

        Q.Open(S, DB)
        ' New key = largest numeric key + 1.
        NK = Q.Fields(0).Value + 1
        N.DataKey = NK
        Q.Close()

        ' Clients are copied with their original windows.
        S = "Select ClientId, DataKey, StartDate, EndDate from AppointmentClients where DataKey = '" & A.DataKey.ToString & "'"
        Q.Open(S, DB)
        Do Until Q.EOF
            S = "Insert into AppointmentClients (ClientId, DataKey, StartDate, EndDate) Values ("
            S = S & Q.Fields("ClientId").Value.ToString & ", '" & NK.ToString & "', "
            S = S & Format(Q.Fields("StartDate").Value, "\#MM\/dd\/yyyy HH\:mm\:ss\#")
            S = S & ", " & Format(Q.Fields("EndDate").Value, "\#MM\/dd\/yyyy HH\:mm\:ss\#")
            S = S & ")"
            DC.Execute(S)
            Q.MoveNext()
        Loop
        Q.Close()

        ' The item row is copied under the new key.
        S = "Select DataKey, ItemId from AppointmentData where DataKey = '" & A.DataKey.ToString & "'"
        Q.Open(S, DB)
        Do Until Q.EOF
            S = "Insert into AppointmentData (DataKey, ItemId) Values ('" & NK.ToString
            S = S & "', " & Q.Fields("ItemId").Value.ToString & ")"
            DC.Execute(S)
            Q.MoveNext()
        Loop
        Q.Close()

        ' A staff row is written only if the original has at least one.
        S = "Select DataKey, Practitioner_Code from AppointmentStaff where DataKey = '" & A.DataKey.ToString & "'"
        Q.Open(S, DB)
        If Not Q.EOF Then
            ' A single staff row is written, for NewOwnerId.
            S = "Insert into AppointmentStaff (DataKey, Practitioner_Code) Values ('" & NK.ToString
            S = S & "', " & NewOwnerId.ToString & ")"
            DC.Execute(S)
        End If
        Q.Close()

        ' The copy is added to the main calendar, then wrapped in a CAppointment; its constructor
        ' reads the rows just written for the new key.
        FMain.DInfo.Appointments.Add(N)
        C = New CAppointment(N, DialogStatus.EDIT_RECURRING_DLG)
    End Sub

    ''' <summary>
    ''' Counts this key's status rows for a client and status that still match a live calendar
    ''' appointment with the same key and start. Rows whose start has no calendar appointment at all
    ''' are deleted along the way.
    ''' </summary>
    Public Function GetTotalStatus(ByVal StatusId As Short, ByVal ClientId As Long) As Long
        Dim S As String, RS As New CADORecordset, Total As Long, Appts As Infragistics.Win.UltraWinSchedule.AppointmentsSubsetCollection
        Dim A As Infragistics.Win.UltraWinSchedule.Appointment

        S = "Select StartDateTime from AppointmentStatus where DataKey = '" & DataKey.ToString
        S = S & "' and ClientId = " & ClientId.ToString & " and StatusId = "
        S = S & StatusId.ToString
        RS.Open(S, DB)
        Total = 0
        Do Until RS.EOF
            ' Start and end of the range are the same instant, so only appointments spanning that
            ' moment are returned.
            Appts = FMain.DInfo.GetAppointmentsInRange(RS.Fields(0).Value, RS.Fields(0).Value)
            If Appts.Count = 0 Then
                S = "Delete from AppointmentStatus where StartDateTime = "
                S = S & Format(RS.Fields(0).Value, "\#MM\/dd\/yyyy HH\:mm\:ss\#") & " and DataKey = '" & DataKey.ToString
                S = S & "' and ClientId = " & ClientId.ToString & " and StatusId = "
                S = S & StatusId.ToString
                DC.Execute(S)
            End If
            ' Each stored row counts at most once, and only if a non-removed appointment with this
            ' key starts exactly then.
            For Each A In Appts
                If A.DataKey = DataKey AndAlso A.StartDateTime = RS.Fields(0).Value AndAlso A.IsRemoved = False Then
                    Total = Total + 1
                    Exit For
                End If
            Next
            RS.MoveNext()
        Loop
        RS.Close()
        Return Total
    End Function

    ''' <summary>
    ''' Overwrites the wrapped appointment's key without touching the database; the next
    ''' SaveAppointment writes rows under it.
    ''' </summary>
    Public Sub SetDataKey(ByVal K As String)
        A.DataKey = K
    End Sub

End Class
