' Dialog form for adding or editing one scheduled session or class appointment: item, staff,
' status, client, date, start time, duration, notes and recurrence. The constructor keeps the
' caller's appointment and recurrence and fills the staff list, and Load fills the other controls
' from the appointment. OK runs ValidSchedule, then Save writes the controls back into the
' appointment and recurrence, then runs the purchase and work-hour checks before closing with OK.
' While the staff list is changed in code, CmStaff.Tag is set to "IGNORE" so that
' CmStaff_SelectedValueChanged does not rewrite the appointment's staff.
Option Explicit On 
Imports Infragistics.Win.UltraWinSchedule
Imports Infragistics.Win.UltraWinEditors

Public Class FmSchedule

    ''' <summary>
    ''' Throws ArgumentNullException when appointment is Nothing; recurrence may be Nothing, meaning
    ''' no recurrence. Owner is matched by staff name to preselect a staff member and add it to the
    ''' appointment.
    ''' </summary>
    Public Sub New(ByVal appointment As CAppointment, ByVal recurrence As AppointmentRecurrence, ByRef dinfo As UltraCalendarInfo, ByVal Owner As String)
        MyBase.New()

        If appointment Is Nothing Then
            Throw New ArgumentNullException
        End If

        isInitializing = True
        Me.appointment = appointment
        Me.recurrence = recurrence

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call

        allowNoEndDate = allowNoEndDate
        Dim index As Int16 = 0
        Dim staff As CStaff
        ' With the tag set, setting SelectedIndex below does not run the staff handler, so the
        ' owner is added once and directly by AddStaff.
        CmStaff.Tag = "IGNORE"
        ' Front-office staff are left out of the list unless they own the appointment.
        For Each staff In Staffs
            If Not staff.FrontOfficeFlag Or staff.Name = Owner Then CmStaff.Items.Add(staff)
            ' If several staff share the Owner name, each is added to the appointment and the last
            ' one stays selected.
            If staff.Name = Owner Then
                CmStaff.SelectedIndex = CmStaff.Items.Count - 1
                appointment.AddStaff(staff)
            End If
        Next
        CmStaff.Tag = ""

        ' For one occurrence of a series, the recurrence group is hidden so the series rule cannot
        ' be changed from here.
        If appointment.GetStatus = DialogStatus.EDIT_SINGLE_RECURRING_DLG Then
            GRecurrence.Visible = False
        End If

    End Sub

    Private allowNoEndDate As Boolean = True
    ''' <summary>
    ''' Caller's appointment; Save changes it in place, and the caller reads it after the dialog
    ''' closes.
    ''' </summary>
    Private appointment As CAppointment = Nothing
    ''' <summary>
    ''' Working recurrence edited through FmRecurrence; Nothing means no recurrence. Save copies it
    ''' onto the appointment only for new or single-edit appointments.
    ''' </summary>
    Private recurrence As Infragistics.Win.UltraWinSchedule.AppointmentRecurrence = Nothing

    ''' <summary>
    ''' True from the start of the constructor until the end of Load.
    ''' </summary>
    Private isInitializing As Boolean = False

#Region " Flicker Elimination "

    ''' <summary>
    ''' Returned by Result; it starts as Cancel.
    ''' </summary>
    Private _result As RecurrenceDialogResult = RecurrenceDialogResult.Cancel
    Const DIALOG_WIDTH As Integer = 468, DIALOG_HEIGHT As Integer = 351
    Const PANEL_WIDTH As Integer = 350, PANEL_HEIGHT As Integer = 96
    Const PANEL_LEFT As Integer = 80, PANEL_TOP As Integer = 16
    ''' <summary>
    ''' Placeholder put at index 0 of CmStaff when more than one staff member is assigned; the staff
    ''' handler looks for it with Contains.
    ''' </summary>
    Const CstMultiple As String = "<Multiple Staff>"

    ReadOnly Property Result() As RecurrenceDialogResult
        Get
            Return _result
        End Get
    End Property


#End Region

    ''' <summary>
    ''' Items with code "I" and hidden items are left out. Selecting the appointment's item here
    ''' also runs CmItems_SelectedIndexChanged, which sets the layout, the enabled controls and a
    ''' default duration.
    ''' </summary>
    Private Sub FmSchedule_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim client As CClient
        Dim clients As New CClients
        Dim item As CItem
        Dim index As Integer
        Dim status As Int16

        clients.GetAllClients()
        If appointment.GetStatus <> DialogStatus.NEW_DLG Then
            'This is for existing appointments -   Get rid of the multistaff select button
            PBMulti.Enabled = False
        End If

        For Each item In Items
            If item.ItemCode <> "I" And item.VisibleFlag Then
                CmItems.Items.Add(item)
                If item.ItemId = appointment.ItemId Then
                    CmItems.SelectedIndex = CmItems.Items.Count - 1
                    LMinimum.Text = item.MinSize.ToString
                    LMaximum.Text = item.MaxSize.ToString
                    If item.IsClass Then
                        Me.Text = "Add/Edit Class Schedule"
                    Else
                        Me.Text = "Add/Edit Session Schedule"
                    End If
                End If
            End If
        Next

        ' No matching item means no class section, so the notes and buttons move up.
        If CmItems.SelectedIndex = -1 Then HideClass(True)

        ' The -1 argument matches the one SetAppointmentStatus gets in Save. If the status is not
        ' in StatusList, the first entry is used.
        status = appointment.AppointmentStatus(-1)
        For index = 0 To StatusList.Length - 1
            CmStatus.Items.Add(StatusList(index))
            If StatusList(index).Value = status Then CmStatus.SelectedIndex = CmStatus.Items.Count - 1
        Next
        If CmStatus.SelectedIndex = -1 Then CmStatus.SelectedIndex = 0

        For Each client In clients
            CmClients.Items.Add(client)
            ' When the appointment holds several clients, the last one found in the list is the
            ' one selected.
            If appointment.ContainsClient(client) Then CmClients.SelectedIndex = CmClients.Items.Count - 1
        Next

        CmDate.Value = appointment.StartDateTime.Date
        ' A midnight start counts as no time set, so CmTime is left empty and ValidSchedule will
        ' ask for a time.
        If appointment.StartDateTime.Hour = 0 And appointment.StartDateTime.Minute = 0 Then
            CmTime.Value = Nothing
        Else
            CmTime.Value = appointment.StartDateTime
        End If
        ' Runs after the item was selected, so it replaces the item's default duration with the
        ' real one, for example 9:00 to 10:30 gives 90 minutes.
        EnDuration.Value = appointment.EndDateTime.Subtract(appointment.StartDateTime).TotalMinutes

        EnNotes.Text = appointment.Description

        PopulateClients()

        LApptText.Text = appointment.GetRecurrenceText(recurrence)

        ' The same image and enabled rule is applied again after the recurrence dialog and the
        ' delete button.
        If recurrence Is Nothing Then
            PBEditRecurrence.Image = My.Resources.ManageRes._82X39_add_recurrence
            PBDeleteRecurrence.Enabled = False
        Else
            PBEditRecurrence.Image = My.Resources.ManageRes._82X39_edit_recurrence
            PBDeleteRecurrence.Enabled = True
        End If

        isInitializing = False
    End Sub

    Private Sub PBCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PBCancel.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Moves the notes label up to the class group's place when it is hidden, or to 424 when it is
    ''' shown, then stacks the notes, the buttons and the form height below it. For example, an OK
    ''' button with Top 500 and Height 25 gives a form height of 560.
    ''' </summary>
    Private Sub HideClass(ByVal Hide As Boolean)
        If Hide Then
            GClass.Visible = False
            LNotes.Top = GClass.Top
        Else
            GClass.Visible = True
            LNotes.Top = 424
        End If
        EnNotes.Top = LNotes.Top + LNotes.Height + 3
        PBOk.Top = EnNotes.Top + EnNotes.Height + 3
        PBCancel.Top = PBOk.Top
        PBHelp.Top = PBOk.Top
        Me.Height = PBOk.Top + PBOk.Height + 35
    End Sub

    ''' <summary>
    ''' Class items disable the single client and status combos, because class clients are kept in
    ''' the LBClients list instead. Any item change resets the duration to the item's default.
    ''' </summary>
    Private Sub CmItems_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmItems.SelectedIndexChanged
        Dim item As CItem = CType(CmItems.SelectedItem, CItem)

        If item.IsClass Then
            CmClients.Enabled = False
            CmStatus.Enabled = False
            HideClass(False)
            LMinimum.Text = item.MinSize.ToString
            LMaximum.Text = item.MaxSize.ToString
        Else
            CmClients.Enabled = True
            CmStatus.Enabled = True
            HideClass(True)
        End If

        EnDuration.Value = item.Duration

    End Sub

    ''' <summary>
    ''' Builds the start from the date part of CmDate plus the time of day of CmTime, so a date with
    ''' 14:30 in CmTime gives that day at 14:30. The caller must have run ValidSchedule first, since
    ''' an empty CmTime would fail here.
    ''' </summary>
    Private Function Save() As Boolean
        Dim dt As Date

        EnNotes.Text = DeQuote(EnNotes.Text, False)
        dt = CmDate.Value
        dt = dt.Date
        dt = dt.AddTicks(CType(CmTime.Value.timeofday, TimeSpan).Ticks)

        ' When editing a whole series with changed occurrences, the user must confirm. Answering
        ' No cancels, closes the form and returns False.
        If appointment.GetStatus = DialogStatus.EDIT_RECURRING_DLG Then
            If recurrence IsNot Nothing Then
                If recurrence.Variances.Count > 0 Then
                    If MsgBox("This recurring appointment has had individual days changed. Changing the whole series will cause these changes to be lost. Do you still want to change the series?", vbYesNo, security.title) = MsgBoxResult.No Then
                        Me.DialogResult = Windows.Forms.DialogResult.Cancel
                        Save = False
                        Me.Close()
                        Exit Function
                    End If
                End If
                ' Only the time of day changes on the series start; its date stays. For example,
                ' 9:00 on its first day becomes 14:30 on that same day.
                recurrence.OccurrenceStartTime = recurrence.OccurrenceStartTime.Date.AddTicks(dt.TimeOfDay.Ticks)
                recurrence.OccurrenceDuration = TimeSpan.FromMinutes(EnDuration.Value)
                If Not appointment.IsVariance Then
                    appointment.StartDateTime = dt
                    appointment.EndDateTime = DateAdd(DateInterval.Minute, EnDuration.Value, dt)
                    appointment.AllDayEvent = False
                End If
            End If
        Else
            ' Outside series edits, any recurrence on the appointment is dropped first. The block
            ' below attaches it again for new or single-edit appointments.
            appointment.Recurrence = Nothing
            appointment.StartDateTime = dt
            appointment.EndDateTime = dt.AddMinutes(EnDuration.Value)
            appointment.AllDayEvent = False
        End If

        ' Items other than "C" get a subject of "client - item"; "C" items use only the item name.
        If CmItems.SelectedItem.ItemCode <> "C" Then
            appointment.Subject = CmClients.SelectedItem.Name & " - " & CmItems.SelectedItem.Name
        Else
            appointment.Subject = CmItems.SelectedItem.Name
        End If
        appointment.Location = ""
        appointment.Description = EnNotes.Text
        appointment.Reminder = Nothing
        appointment.BarColor = CmItems.SelectedItem.CalendarColor

        ' When there is no series root, the working recurrence is anchored at dt with the
        ' appointment's length, then copied into a new AppointmentRecurrence on the appointment.
        If recurrence IsNot Nothing And (appointment.GetStatus = DialogStatus.NEW_DLG Or appointment.GetStatus = DialogStatus.EDIT_SINGLE_DLG) Then
            ' Initialize the occurence start time and the range start date.
            If appointment.RecurringAppointmentRoot Is Nothing Then
                recurrence.RangeStartDate = dt
                recurrence.OccurrenceStartTime = dt
                recurrence.OccurrenceDuration = appointment.EndDateTime.Subtract(appointment.StartDateTime)
                appointment.Recurrence = New AppointmentRecurrence
                appointment.Recurrence.InitializeFrom(recurrence, False)
            End If
        ElseIf recurrence Is Nothing And appointment.GetStatus = DialogStatus.EDIT_RECURRING_DLG Then
            'Delete recurrence from root appointment
            appointment.RecurringAppointmentRoot.Recurrence = Nothing
        End If

        ' Only when the client combo is enabled (non-class items) does its single client replace
        ' all clients. For classes, the clients added through FmAddClients are kept.
        If CmClients.Enabled Then
            appointment.RemoveAllClients()
            appointment.AddClient(CmClients.SelectedItem)
        End If
        appointment.ItemId = CmItems.SelectedItem.ItemId
        appointment.Action.Enabled = False
        appointment.SetAppointmentStatus(-1, CmStatus.SelectedItem.Value)
        Save = True
    End Function

    ''' <summary>
    ''' Save runs before the purchase and work-hour checks, so if a check fails the form stays open
    ''' but the appointment already holds the edited values. The purchase check runs only for new
    ''' appointments.
    ''' </summary>
    Private Sub PBOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PBOk.Click

        If Not ValidSchedule() Then Exit Sub

        If Not Save() Then Exit Sub

        Dim newAppt As Boolean = appointment.GetStatus = DialogStatus.NEW_DLG
        If newAppt And Not appointment.CheckIfPurchased(Nothing, False) Then
            Exit Sub
        End If

        If Not appointment.CheckIfWorkHour() Then
            Exit Sub
        End If

        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()

    End Sub

    ''' <summary>
    ''' Checks in a fixed order; the first failure shows its message and returns False. A client is
    ''' required only while the client combo is enabled.
    ''' </summary>
    Private Function ValidSchedule() As Boolean
        If CmItems.SelectedItem Is Nothing Then
            MsgBox("An Session or Class must be selected.", vbOKOnly, security.title)
            ValidSchedule = False
        ElseIf CmStaff.SelectedItem Is Nothing Then
            MsgBox("A Staff Member must be selected.", vbOKOnly, security.title)
            ValidSchedule = False
        ElseIf CmStatus.SelectedItem Is Nothing Then
            MsgBox("A Status must be selected.", vbOKOnly, security.title)
            ValidSchedule = False
        ElseIf EnDuration.Value < 1 Then
            MsgBox("Duration must be at least 1 minute.", vbOKOnly, security.title)
            ValidSchedule = False
        ElseIf CmClients.SelectedItem Is Nothing And CmClients.Enabled Then
            MsgBox("A Client must be selected.", vbOKOnly, security.title)
            ValidSchedule = False
        ElseIf CmTime.Value Is Nothing Then
            MsgBox("A valid time must be entered.", vbOKOnly, security.title)
            ValidSchedule = False
        Else
            ValidSchedule = True
        End If
    End Function

    ''' <summary>
    ''' Before FmMultiStaff opens, the staff selected in the combo is added to the appointment, or
    ''' the first list entry if none is selected; the placeholder adds nothing. After OK, the
    ''' dialog's list replaces the appointment's staff.
    ''' </summary>
    Private Sub PBMulti_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PBMulti.Click
        Dim Form As New FmMultiStaff
        Dim rs As New CADORecordset
        Form = New FmMultiStaff

        If CmStaff.SelectedItem Is Nothing Then
            appointment.AddStaff(CmStaff.Items(0))
        ElseIf CmStaff.SelectedItem.ToString = CstMultiple Then
        Else
            appointment.AddStaff(CmStaff.SelectedItem)
        End If

        Form.MStaff = appointment.Staffs
        Form.ShowDialog(Me)
        If Form.DialogResult = DialogResult.Cancel Then Exit Sub
        appointment.Staffs = Form.MStaff
        ' If multiple Staffs then place Multiple staff into combo box
        If appointment.StaffCount > 1 Then
            ' The placeholder is inserted once and selected with the handler muted, so choosing it
            ' does not clear the staff just set.
            CmStaff.Tag = "IGNORE"
            If Not CmStaff.Items.Contains(CstMultiple) Then
                CmStaff.Items.Insert(0, CstMultiple)
            End If
            CmStaff.SelectedIndex = 0
            CmStaff.Tag = ""
        ElseIf appointment.StaffCount = 1 Then
            ' With exactly one staff member, the selection runs the handler, which replaces the
            ' first staff entry with that same person.
            CmStaff.SelectedItem = appointment.Staffs.GetStaffbyOrd(0)
        Else
            CmStaff.SelectedItem = Staffs.GetStaffbyOrd(0)
        End If

    End Sub


    ''' <summary>
    ''' Leaving the placeholder removes it and clears all staff. Otherwise the first staff entry is
    ''' replaced, so staff [A] with B chosen becomes [B]; the new selection is then added.
    ''' </summary>
    Private Sub CmStaff_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmStaff.SelectedValueChanged
        If CmStaff.Tag = "IGNORE" Then Exit Sub
        If CmStaff.Items.Contains(CstMultiple) Then
            CmStaff.Items.Remove(CstMultiple)
            appointment.Staffs.Clear()
        ElseIf appointment.Staffs.Count > 0 Then
            appointment.Staffs.RemoveAt(0)
        End If
        appointment.AddStaff(CmStaff.SelectedItem)
    End Sub

    ''' <summary>
    ''' FmAddClients changes the appointment's clients directly, so the list is rebuilt however that
    ''' dialog closes.
    ''' </summary>
    Private Sub PBAdd_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PBAdd.Click
        Dim FmAdd As New FmAddClients

        FmAdd.Appointment = appointment
        FmAdd.ShowDialog()

        PopulateClients()
    End Sub

    ''' <summary>
    ''' Only clients for which IsInClass holds are listed, but LCurrent counts all of the
    ''' appointment's clients, so the count can be higher than the number of rows shown.
    ''' </summary>
    Private Sub PopulateClients()
        Dim client As CClient

        LBClients.Items.Clear()
        For Each client In appointment.Clients
            If appointment.IsInClass(client) Then
                LBClients.Items.Add(client)
            End If
        Next

        LCurrent.Text = appointment.Clients.Count.ToString
    End Sub

    Private Sub PBRemove_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PBRemove.Click
        If LBClients.SelectedIndex = -1 Then
            MsgBox("A Client must be selected in order to remove.", vbOKOnly, security.title)
            Exit Sub
        End If

        ' In series edits, the prompt warns that removal covers this and all later occurrences; No
        ' leaves everything unchanged.
        If appointment.GetStatus = DialogStatus.EDIT_RECURRING_DLG Then
            If MsgBox("Do you wish to remove the client from this and all future recurring appointments in this series?", vbYesNo, security.title) = MsgBoxResult.No Then Exit Sub
        End If

        appointment.RemoveClient(LBClients.SelectedItem)
        PopulateClients()

    End Sub

    ''' <summary>
    ''' The label follows the combo's enabled state, which CmItems_SelectedIndexChanged switches.
    ''' </summary>
    Private Sub CmStatus_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmStatus.EnabledChanged
        LStatus.Enabled = CmStatus.Enabled
    End Sub

    Private Sub CmClients_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmClients.EnabledChanged
        LClient.Enabled = CmClients.Enabled
    End Sub


    ''' <summary>
    ''' Steps the time by one hour, for example 10:15 PM to 11:15 PM. Past midnight the date part
    ''' moves, but Save uses only the time of day. An empty or unreadable value throws, and the
    ''' catch sets 11:00 PM.
    ''' </summary>
    Private Sub CmTime_EditorSpinButtonClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinEditors.SpinButtonClickEventArgs) Handles CmTime.EditorSpinButtonClick
        Dim dt As Date
        Try
            dt = CmTime.Value
            If e.ButtonType = Infragistics.Win.UltraWinEditors.SpinButtonItem.Next Then
                dt = dt.AddHours(1)
            ElseIf e.ButtonType = Infragistics.Win.UltraWinEditors.SpinButtonItem.Previous Then
                dt = dt.AddHours(-1)
            End If
            CmTime.Value = dt
        Catch
            dt = "11:00 PM"
            CmTime.Value = dt
        End Try
    End Sub

    ''' <summary>
    ''' Validates first so that date, time and duration are set. When editing an occurrence of a
    ''' series, the start comes from the series root; otherwise it comes from the form. The end is
    ''' the start plus the duration.
    ''' </summary>
    Private Sub PBEditRecurrence_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PBEditRecurrence.Click
        Dim FmRec As New FmRecurrence
        Dim dt As Date

        If Not ValidSchedule() Then
            Exit Sub
        End If

        If appointment.GetStatus = DialogStatus.EDIT_RECURRING_DLG And appointment.IsRecurringAppointment Then
            dt = appointment.RecurringAppointmentRoot.StartDateTime
        Else
            dt = CmDate.Value
            dt = dt.Date
            dt = dt.AddTicks(CmTime.Value.timeofday.Ticks)
        End If

        FmRec.StartDate = dt
        FmRec.EndDate = dt.AddMinutes(EnDuration.Value)
        FmRec.Recurrence = recurrence
        FmRec.ShowDialog(Me)
        If FmRec.DialogResult = Windows.Forms.DialogResult.OK Then
            recurrence = FmRec.Recurrence
            ' For a count-limited range, the text is built from a temporary new appointment
            ' carrying a copy of the recurrence. Other ranges use the recurrence's own
            ' description.
            If recurrence.RangeLimit = RecurrenceRangeLimit.LimitByNumberOfOccurrences Then
                Dim tempAppt As CAppointment
                tempAppt = New CAppointment(New Infragistics.Win.UltraWinSchedule.Appointment(FmRec.StartDate, FmRec.EndDate), DialogStatus.NEW_DLG)
                tempAppt.Recurrence = New AppointmentRecurrence
                tempAppt.Recurrence.InitializeFrom(recurrence, False)
                LApptText.Text = tempAppt.GetRecurrenceText(recurrence)
            Else
                LApptText.Text = recurrence.Description
            End If
            If recurrence Is Nothing Then
                PBEditRecurrence.Image = My.Resources.ManageRes._82X39_add_recurrence
                PBDeleteRecurrence.Enabled = False
            Else
                PBEditRecurrence.Image = My.Resources.ManageRes._82X39_edit_recurrence
                PBDeleteRecurrence.Enabled = True
            End If

        End If
    End Sub

    ''' <summary>
    ''' Clears both the working recurrence and the appointment's. For series edits, Save then also
    ''' removes the recurrence from the series root.
    ''' </summary>
    Private Sub PBDeleteRecurrence_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PBDeleteRecurrence.Click
        If recurrence Is Nothing Then
            MsgBox("No recurrence exists to remove.", vbOKOnly, security.title)
            Exit Sub
        Else
            If MsgBox("Are you sure you want to remove all recurring events?", vbYesNo, security.title) = vbNo Then Exit Sub
        End If

        If Not ValidSchedule() Then
            Exit Sub
        End If
        recurrence = Nothing
        appointment.Recurrence = Nothing
        PBEditRecurrence.Image = My.Resources.ManageRes._82X39_add_recurrence
        PBDeleteRecurrence.Enabled = False

        LApptText.Text = appointment.GetRecurrenceText(recurrence)
    End Sub

    ''' <summary>
    ''' Opens the schedule help page inside the help file at helppath.
    ''' </summary>
    Private Sub PBHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PBHelp.Click
        Help.ShowHelp(Me, helppath, "html\managementMakerhelp copy\admin_schedule_manage.html")
    End Sub
End Class
