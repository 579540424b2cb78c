' Handles the schedule's appointment work in FmMain: it replaces the scheduler's built-in
' appointment dialog with FmSchedule, runs the calendar context menu (new, edit, delete, status,
' class roster) and saves after each change. MCalendar_Popup stores the right-click position in
' the shared field P and sets up the menu; every menu handler then uses P to find the appointment,
' day or time slot it acts on. Option Strict Off is needed for the late-bound sender.parent and
' SourceControl calls used throughout.
Option Strict Off
Option Explicit On
Imports Infragistics.Win.UltraWinSchedule

Partial Public Class FmMain
	Inherits System.Windows.Forms.Form

    Private Sub DInfo_BeforeDisplayAppointmentDialog(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinSchedule.DisplayAppointmentDialogEventArgs) Handles DInfo.BeforeDisplayAppointmentDialog
        Dim App As CAppointment
        Dim AppSave As Appointment
        Dim It As Integer
        Dim ApptType As DialogStatus
        Dim Dlg As FmSchedule
        Dim owner As String
        Dim recurrence As AppointmentRecurrence
        Dim RecurrenceEditType As Short
        Dim DataKeyStore As String

        recurrence = Nothing
        ' Setting Cancel always suppresses the built-in dialog, so FmSchedule runs instead and any
        ' change to DInfo.Appointments below is made by hand.
        e.Cancel = True
        If e.IsExistingAppointment = True Then 'Always show edit dialog
            If e.Appointment.IsRecurringAppointmentRoot Then
                recurrence = e.Appointment.Recurrence
                ' A DDay.Tag of "ALL" skips the edit-type prompt and uses edit type 1; clearing it
                ' means it applies to one dialog only.
                If DDay.Tag = "ALL" Then
                    RecurrenceEditType = 1
                    DDay.Tag = ""
                Else
                    RecurrenceEditType = GetRecurrenceEditType()
                End If
                ' A result of -1 from GetRecurrenceEditType leaves without showing any dialog or
                ' saving.
                If RecurrenceEditType = -1 Then
                    e.Cancel = True
                    Exit Sub
                Else
                    ' Occurrence edits only this occurrence; any other edit type is treated as
                    ' editing the whole series.
                    e.RecurrenceEditType = RecurrenceEditType
                    If e.RecurrenceEditType = Infragistics.Win.UltraWinSchedule.RecurrenceEditType.Occurrence Then
                        ApptType = DialogStatus.EDIT_SINGLE_RECURRING_DLG
                    Else
                        ApptType = DialogStatus.EDIT_RECURRING_DLG
                    End If
                End If
            ElseIf Not e.Appointment.RecurringAppointmentRoot Is Nothing Then
                ' The clicked item is an occurrence, so the recurrence is taken from its series
                ' root.
                recurrence = e.Appointment.RecurringAppointmentRoot.Recurrence
                If DDay.Tag = "ALL" Then
                    RecurrenceEditType = 1
                    DDay.Tag = ""
                Else
                    RecurrenceEditType = GetRecurrenceEditType()
                End If
                If RecurrenceEditType = -1 Then
                    e.Cancel = True
                    Exit Sub
                Else
                    e.RecurrenceEditType = RecurrenceEditType
                    If e.RecurrenceEditType = Infragistics.Win.UltraWinSchedule.RecurrenceEditType.Occurrence Then
                        ApptType = DialogStatus.EDIT_SINGLE_RECURRING_DLG
                    Else
                        ApptType = DialogStatus.EDIT_RECURRING_DLG
                    End If
                End If
            Else
                recurrence = Nothing
                ApptType = DialogStatus.EDIT_SINGLE_DLG
            End If
            ' Existing appointments read Owner.Name directly, while the new-appointment branch
            ' allows a missing owner and uses an empty name.
            App = New CAppointment(e.Appointment, ApptType)
            Dlg = New FmSchedule(App, recurrence, DInfo, e.Appointment.Owner.Name)
        Else
            If e.Appointment.Owner Is Nothing Then owner = "" Else owner = e.Appointment.Owner.Name
            ApptType = DialogStatus.NEW_DLG
            App = New CAppointment(e.Appointment, ApptType)
            ' When main tab index 1 and client tab index 3 are selected, the current Client is
            ' pre-attached; And evaluates both tests.
            If (TBMain.SelectedTab.Index = 1 And TBClient.SelectedTab.Index = 3) Then App.Clients.Add(Client)
            ' The first open form named "FmItems" supplies the item id for the new appointment.
            For It = 0 To Application.OpenForms.Count - 1
                If Application.OpenForms.Item(It).Name = "FmItems" Then
                    App.ItemId = CType(Application.OpenForms.Item(It), FmItems).Item.ItemId
                    Exit For
                End If
            Next
            Dlg = New FmSchedule(App, Nothing, DInfo, owner)
        End If
        ' "NoEvents" stays on DInfo.Tag while the dialog runs and is cleared on both the cancel
        ' path and after saving; the earlier exits return before it is set.
        DInfo.Tag = "NoEvents"
        Dlg.ShowDialog(Me)
        ' On cancel nothing is saved, and since e.Cancel is set a new appointment never reaches
        ' DInfo.
        If Dlg.DialogResult = Windows.Forms.DialogResult.Cancel Then
            Dlg.Dispose()
            DInfo.Tag = ""
            Exit Sub
        End If
        Dlg.Dispose()
        If ApptType = DialogStatus.NEW_DLG Then
            App.SaveAppointment()
            ' With several staff, one copy is added per staff member instead of the original, each
            ' with its own owner and recurrence copy; with StaffCount 3, copies get owners App(0),
            ' App(1) and App(2).
            If App.StaffCount > 1 Then
                For It = 0 To App.StaffCount - 1
                    AppSave = CopyAppointment(e.Appointment)
                    AppSave.OwnerKey = App(CShort(It))
                    recurrence = e.Appointment.Recurrence
                    If Not recurrence Is Nothing Then
                        AppSave.Recurrence = CopyRecurrence(recurrence)
                    End If
                    DInfo.Appointments.Add(AppSave)
                Next
            Else
                DInfo.Appointments.Add(e.Appointment)
            End If
        ElseIf ApptType = DialogStatus.EDIT_SINGLE_DLG Then
            App.SaveAppointment()
            ' The appointment was not recurring when the dialog opened; if it gained a recurrence,
            ' it is replaced by a copy carrying a fresh recurrence built from it.
            If Not e.Appointment.Recurrence Is Nothing Then
                recurrence = e.Appointment.Recurrence
                AppSave = CopyAppointment(e.Appointment)
                AppSave.Recurrence = New AppointmentRecurrence
                AppSave.Recurrence.InitializeFrom(recurrence, False)
                DInfo.Appointments.Remove(e.Appointment)
                DInfo.Appointments.Add(AppSave)
            End If
        ElseIf ApptType = DialogStatus.EDIT_SINGLE_RECURRING_DLG Then
            ' A single occurrence needs only its data saved; DInfo already holds it.
            App.SaveAppointment()
        ElseIf ApptType = DialogStatus.EDIT_RECURRING_DLG Then
            App.SaveAppointment()
            ' Recurrence existed at entry but is now gone from both the appointment and its root,
            ' so the series becomes one plain copy.
            If e.Appointment.Recurrence Is Nothing And _
                (e.Appointment.RecurringAppointmentRoot Is Nothing OrElse _
                e.Appointment.RecurringAppointmentRoot.Recurrence Is Nothing) And _
                Not recurrence Is Nothing Then
                AppSave = CopyAppointment(e.Appointment)
            Else
                ' Otherwise the series is rebuilt from the edited variance or from the root, reset
                ' to the occurrence times: a 09:00 start with a 90-minute duration gives an end of
                ' 10:30.
                If e.Appointment.IsVariance Then
                    AppSave = CopyAppointment(e.Appointment)
                    AppSave.StartDateTime = recurrence.OccurrenceStartTime
                    AppSave.EndDateTime = recurrence.OccurrenceStartTime.AddTicks(recurrence.OccurrenceDuration.Ticks)
                    AppSave.Recurrence = New AppointmentRecurrence
                    AppSave.Recurrence.InitializeFrom(recurrence, False)
                Else
                    AppSave = CopyAppointment(recurrence.RootAppointment)
                    AppSave.StartDateTime = recurrence.OccurrenceStartTime
                    AppSave.EndDateTime = recurrence.OccurrenceStartTime.AddTicks(recurrence.OccurrenceDuration.Ticks)
                    AppSave.Recurrence = New AppointmentRecurrence
                    AppSave.Recurrence.InitializeFrom(recurrence, False)
                End If
            End If
            ' recurrence was captured before the dialog, so this removes the old series root
            ' before adding the rebuilt one.
            DInfo.Appointments.Remove(recurrence.RootAppointment)
            DInfo.Appointments.Add(AppSave)
        End If
        ' Any change SaveAppointments makes to the data key is undone by restoring the value held
        ' before the save.
        DataKeyStore = App.DataKey
        SaveAppointments()
        If Not App.DataKey = DataKeyStore Then App.SetDataKey(DataKeyStore)
        DInfo.Tag = ""
    End Sub

    Private Sub ABNewAppointment_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ABNewAppointment.Click
        Dim Index As Short
        Dim Start As Date
        Dim Stop_Renamed As Date
        ' In the day view the new appointment spans the time slot under P on that visible day,
        ' with the owner under P; a slot of 09:00 to 09:30 gives those times on that date.
        If sender.parent.SourceControl.Name = "DDay" Then
            Start = DDay.GetVisibleDayFromPoint(P).Date.AddTicks(DDay.GetTimeSlotFromPoint(P).StartTime.Ticks)
            Stop_Renamed = DDay.GetVisibleDayFromPoint(P).Date.AddTicks(DDay.GetTimeSlotFromPoint(P).EndTime.Ticks)
            DInfo.DisplayAppointmentDialog(Start, Stop_Renamed, False, DDay.GetOwnerFromPoint(P))
        Else
            ' Other views have no time slots, so it starts at noon and ends at 12:30 of the day
            ' under P.
            Start = sender.parent.SourceControl.GetDayFromPoint(P).Date.AddHours(12)
            Stop_Renamed = sender.parent.SourceControl.GetDayFromPoint(P).Date.AddHours(12.5)
            ' "All" picks owner index 1; otherwise the loop stops at the first owner whose name
            ' matches the list selection.
            If LBOwners.SelectedItem = "All" Then
                Index = 1
            Else
                For Index = 0 To DInfo.Owners.Count - 1
                    If DInfo.Owners.Item(Index).Name = LBOwners.SelectedItem Then Exit For
                Next
            End If
            DInfo.DisplayAppointmentDialog(Start, Stop_Renamed, False, DInfo.Owners.Item(Index))
        End If
    End Sub

    Private Sub ABEdit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ABEdit.Click
        ' The request is handled by DInfo_BeforeDisplayAppointmentDialog, which opens FmSchedule
        ' for the appointment under P.
        DInfo.DisplayAppointmentDialog(CType(sender.parent.SourceControl.GetAppointmentFromPoint(P), Infragistics.Win.UltraWinSchedule.Appointment))
    End Sub

    ''' <summary>
    ''' Deletion goes through a CAppointment with UNKNOWN status, Suppress is passed through
    ''' unchanged, and the schedule is saved afterwards.
    ''' </summary>
    Private Sub DeleteAppointment(ByRef App As Appointment, Optional ByVal Suppress As Boolean = False)
        Dim A As New CAppointment(App, DialogStatus.UNKNOWN)
        A.DeleteAppointment(Suppress)
        SaveAppointments()
    End Sub

    Private Sub ABDelete_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ABDelete.Click
        DeleteAppointment(CType(sender.parent.SourceControl.GetAppointmentFromPoint(P), Infragistics.Win.UltraWinSchedule.Appointment))
    End Sub

    ''' <summary>
    ''' Has no Handles clause; MCalendar_Popup attaches it to each status item it builds, and the
    ''' clicked item's position in StatusList becomes the status code.
    ''' </summary>
    Private Sub ABStatus_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim X As CAppointment
        Dim App As Infragistics.Win.UltraWinSchedule.Appointment
        Dim C As CClient
        Dim I As Integer
        Dim MenuParent As MenuItem

        MenuParent = CType(sender, MenuItem)

        ' A status item directly under the status menu has the context menu as its grandparent;
        ' items in a class's per-client or "All" submenu sit one level deeper.
        If sender.parent.parent.GetType.FullName = "System.Windows.Forms.ContextMenu" Then
            App = CType(sender.parent.parent.SourceControl.GetAppointmentFromPoint(P), Infragistics.Win.UltraWinSchedule.Appointment)
        Else
            App = CType(sender.parent.parent.parent.SourceControl.GetAppointmentFromPoint(P), Infragistics.Win.UltraWinSchedule.Appointment)
        End If
        X = New CAppointment(App, DialogStatus.UNKNOWN)
        X.SetEditStatus()
        For I = 0 To StatusList.Length - 1
            ' Items are matched by text, and siblings are unchecked by index I, which relies on
            ' the popup adding them in StatusList order.
            If MenuParent.Text = StatusList(I).ToString Then
                MenuParent.Checked = True
                ' "All" in a class sets every client; with several clients the target id comes
                ' from the submenu's Tag, and with one client from client 0.
                If X.IsClass And sender.parent.text = "All" Then
                    For Each C In X.Clients
                        X.SetAppointmentStatus(C.ClientId, CType(I, Short))
                    Next
                ElseIf X.Clients.Count > 1 Then
                    X.SetAppointmentStatus(CType(sender.parent.tag, Long), CType(I, Short))
                Else
                    X.SetAppointmentStatus(X.Clients.GetClient(0).ClientId, CType(I, Short))
                End If
                X.SaveAppointment()
                SaveAppointments()
            Else
                MenuParent.Parent.MenuItems.Item(I).Checked = False
            End If
        Next
    End Sub

    Private Sub ABPrintRoster_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ABPrintRoster.Click
        Dim Appt As Infragistics.Win.UltraWinSchedule.Appointment
        Dim Preview As New FmPreview
        Dim Rpt As New CReport

        Appt = CType(sender.parent.SourceControl.GetAppointmentFromPoint(P), Infragistics.Win.UltraWinSchedule.Appointment)
        Rpt.rptClassRoster = True
        ' The roster report is started from this fixed start date and is built from the
        ' appointment under P.
        Rpt.StartDate = "1/1/1900"
        Rpt.A = New CAppointment(Appt, DialogStatus.UNKNOWN)
        Preview.RptSettings = Rpt
        ' Show rather than ShowDialog, so the preview stays open alongside the main form.
        Preview.Show(Me)
    End Sub


    Private Sub MCalendar_Popup(ByVal sender As Object, ByVal e As System.EventArgs) Handles MCalendar.Popup
        Dim X As CAppointment
        Dim App As Infragistics.Win.UltraWinSchedule.Appointment
        Dim C As CClient
        Dim I As Integer
        Dim J As Integer
        Dim MItem As MenuItem
        Dim Status As Short

        ' MousePosition is in screen coordinates; converting it to the source control's client
        ' coordinates makes P usable by the menu handlers' hit tests.
        P = CType(sender.SourceControl.MousePosition, Point)
        P = CType(sender.SourceControl.PointToClient(P), Point)
        App = CType(sender.SourceControl.GetAppointmentFromPoint(P), Infragistics.Win.UltraWinSchedule.Appointment)
        ' Right-clicking empty space leaves only new-appointment creation available.
        If App Is Nothing Then
            ABPrintRoster.Visible = False
            ABAttended.Enabled = False
            ABDelete.Enabled = False
            ABEdit.Enabled = False
        Else
            ABDelete.Enabled = True
            ABEdit.Enabled = True
            X = New CAppointment(App, DialogStatus.UNKNOWN)
            ' The status menu works only for attendance codes "Y" or "A" and is rebuilt from
            ' scratch on each popup.
            If X.AttendanceCode = "Y" Or X.AttendanceCode = "A" Then
                ABAttended.Enabled = True
                ABAttended.MenuItems.Clear()
                If X.IsClass Then
                    ABPrintRoster.Visible = True
                    ABAttended.Text = "Status"
                    ' For a class, an "All" submenu comes first, then one submenu per enrolled
                    ' client tagged with its ClientId and with that client's current status
                    ' checked.
                    MItem = New MenuItem("All")
                    For I = 0 To StatusList.Length - 1
                        MItem.MenuItems.Add(StatusList(I).ToString, New EventHandler(AddressOf ABStatus_Click))
                    Next
                    ABAttended.MenuItems.Add(MItem)
                    For I = 0 To X.Clients.Count - 1
                        C = X.Clients.GetClient(I)
                        If X.IsInClass(C) Then
                            MItem = New MenuItem(C.Name & " (" & StatusList(C.AppStatusId).ToString & ")")
                            MItem.Tag = C.ClientId
                            Status = X.AppointmentStatus(C.ClientId)
                            For J = 0 To StatusList.Length - 1
                                MItem.MenuItems.Add(StatusList(J).ToString, New EventHandler(AddressOf ABStatus_Click))
                                If Status = J Then MItem.MenuItems.Item(J).Checked = True
                            Next
                            ABAttended.MenuItems.Add(MItem)
                        End If
                    Next
                Else
                    ABPrintRoster.Visible = False
                    ' A non-class appointment reads one status by passing -1 as the client id and
                    ' lists the statuses directly under the menu.
                    Status = X.AppointmentStatus(-1)
                    ABAttended.Text = "Status (" & StatusList(Status).Text & ")"
                    For I = 0 To StatusList.Length - 1
                        ABAttended.MenuItems.Add(StatusList(I).ToString, New EventHandler(AddressOf ABStatus_Click))
                        If Status = I Then ABAttended.MenuItems.Item(I).Checked = True
                    Next
                End If
            Else
                ABAttended.Enabled = False
                ABAttended.Text = "Status"
            End If
        End If

        ' In the day view, New needs a time slot under P because ABNewAppointment_Click reads the
        ' slot's times.
        If DDay.Visible = True Then
            If sender.SourceControl.GetTimeSlotFromPoint(P) Is Nothing Then
                ABNewAppointment.Enabled = False
                Exit Sub
            End If
        End If
        ABNewAppointment.Enabled = True
    End Sub
End Class
