Imports Infragistics.Win.UltraWinSchedule
Imports Xunit

' The schedule tab as a user works it: appointments made through the program's dialog (a
' double-click on a time slot), dragged, deleted with the Delete key; what is saved comes back in a
' new main window.
Public Class ScheduleJobTests
    Inherits ManageTest

    ''' <summary>
    ''' Kept so Restart can log in again on the same start form.
    ''' </summary>
    Private ReadOnly Start As FmStart
    ''' <summary>A Monday a week or more ahead (nothing of it lies in the past).</summary>
    Private ReadOnly Monday As Date
    ''' <summary>
    ''' Practitioner codes as strings; they serve as the owner keys of the staff columns and of the
    ''' appointments.
    ''' </summary>
    Private Const Ann = "2", Bob = "3"

    Public Sub New()
        ' A second staff member, code 3, so that appointments can be moved between staff columns.
        M.Exec("Insert into Practitioner (Practitioner_Code, Practitioner_Name, PractitionerType, PractitionerLogin, PractitionerPassword, Visible, CalendarColor, StartDate) " &
               "Values (3, 'Bob Trainer', 'U', 'BOB', 'PW', -1, -16744448, #01/01/2000#)")
        M.Exec("Insert into Client (ClientId, ClientPTId, Name, Gender, Height, Status, CreateDate, StartDate, Practitioner_Code, HeightUnitsCode, DOB) " &
               "Values (2, '2', 'Carl Client', 'M', 70, 'A', #01/01/2020#, #01/01/2020#, 2, 2, #01/01/1980#)")
        ' Personal Session lasts 60 minutes and Massage 30.
        M.Exec("Insert into Items (ItemId, Name, ItemCode, AttendanceCode, CalendarColor, Duration, MinSize, MaxSize, VisibleFlag) " &
               "Values (1, 'Personal Session', 'S', 'Y', -16744448, 60, 1, 1, True)")
        M.Exec("Insert into Items (ItemId, Name, ItemCode, AttendanceCode, CalendarColor, Duration, MinSize, MaxSize, VisibleFlag) " &
               "Values (2, 'Massage', 'S', 'Y', -256, 30, 1, 1, True)")
        ' Both items are free here; the two shortage tests raise item 1's price to 50.
        M.Exec("Insert into ItemPrices (ItemId, PriceId, Quantity, Price) Values (1, 0, 1, 0)")
        M.Exec("Insert into ItemPrices (ItemId, PriceId, Quantity, Price) Values (2, 0, 1, 0)")
        ' Each of the seven work days (0 to 6) gets hours from 06:00 to 22:00 for both staff, so
        ' every slot used below lies inside working hours.
        For D = 0 To 6
            For Each S In {Ann, Bob}
                M.Exec("Insert into PractitionerHours (PractitionerCode, HourId, WorkDay, StartHour, EndHour) Values (" & S & ", " & D + 1 & ", " & D & ", #06:00:00#, #22:00:00#)")
            Next
        Next
        ' Starts seven days ahead, then moves on to a Monday. Run on a Tuesday, Today+7 is a
        ' Tuesday, and six more days give a Monday 13 days ahead.
        Monday = Date.Today.AddDays(7)
        While Monday.DayOfWeek <> System.DayOfWeek.Monday
            Monday = Monday.AddDays(1)
        End While
        ' Before each test, logs in and opens the main window with Monday as the active day.
        Start = M.LoggedIn()
        Start.OpenMain()
        Show(Monday)
    End Sub

    Private Shared Sub Show(ByVal D As Date)
        FMain.DInfo.ActiveDay = FMain.DInfo.GetDay(D, True)
        ' Lets the views redraw for the new day before any point is hit-tested.
        Application.DoEvents()
    End Sub

    ''' <summary>A new main window on the same database, as after a restart.</summary>
    Private Sub Restart()
        ' Logging off disposes the main window. Logging in and opening a new one reloads the
        ' schedule from the database, so whatever the tests check afterwards is what was saved.
        FMain.ABLogoff.PerformClick()
        Application.DoEvents()
        Assert.True(Start.Login("admin", "secret"))
        Assert.True(Start.OpenMain())
        Show(Monday)
    End Sub

    ''' <summary>Where the day view shows the time slot starting at T (of the active day) in the staff member's column.</summary>
    Private Shared Function SlotAt(ByVal T As TimeSpan, Optional ByVal Staff As String = Ann) As Point
        ' Scans every 8 pixels across, starting at x = 60, and every 4 pixels down. It stops at
        ' the first point whose slot starts at T, has no appointment over it and lies in Staff's
        ' column, then moves the result 8 right and 2 down into that slot.
        Dim V = FMain.DDay
        For Y = 0 To V.Height - 1 Step 4
            For X = 60 To V.Width - 1 Step 8
                Dim P As New Point(X, Y)
                Dim S = V.GetTimeSlotFromPoint(P)
                If S IsNot Nothing AndAlso S.StartTime.TimeOfDay = T AndAlso V.GetAppointmentFromPoint(P) Is Nothing AndAlso
                   V.GetOwnerFromPoint(P)?.Key = Staff Then Return New Point(X + 8, Y + 2)
            Next
        Next
        ' Reached when no free slot starting at T is shown for that staff member.
        Throw New InvalidOperationException("no slot at " & T.ToString)
    End Function

    Private Shared Function AppointmentAt(ByVal V As Control, ByVal A As Appointment) As Point
        For Y = 0 To V.Height - 1 Step 4
            For X = 0 To V.Width - 1 Step 8
                ' CallByName is late bound, so the same code serves the day, week and month views
                ' whatever their type.
                Dim Found As Appointment = CallByName(V, "GetAppointmentFromPoint", CallType.Method, New Point(X, Y))
                ' IsSameAppointment matches the very occurrence asked for. The returned point is
                ' offset 4 right and 6 down from the first hit.
                If Found IsNot Nothing AndAlso Found.IsSameAppointment(A) Then Return New Point(X + 4, Y + 6)
            Next
        Next
        Throw New InvalidOperationException("appointment not shown: " & A.Subject)
    End Function

    ''' <summary>The subjects a view shows, in the order met going down and across.</summary>
    Private Shared Function ShownIn(ByVal V As Control) As List(Of String)
        Dim L As New List(Of String)
        For X = 0 To V.Width - 1 Step 8
            For Y = 0 To V.Height - 1 Step 4
                ' Columns are scanned before rows, so a subject met further left is listed first.
                ' Each subject is listed once, however often it is shown.
                Dim Found As Appointment = CallByName(V, "GetAppointmentFromPoint", CallType.Method, New Point(X, Y))
                If Found IsNot Nothing AndAlso Not L.Contains(Found.Subject) Then L.Add(Found.Subject)
            Next
        Next
        Return L
    End Function

    Private Shared Sub Mouse(ByVal V As Control, ByVal What As String, ByVal P As Point)
        ' Raises a single left-button event at P through the control's protected handler.
        Dialogs.Raise(V, What, New MouseEventArgs(MouseButtons.Left, 1, P.X, P.Y, 0))
    End Sub

    Private Shared Sub DoubleClick(ByVal V As Control, ByVal P As Point)
        ' Puts the screen cursor on the same point as the event arguments, then raises down, up
        ' and double-click in the order a real double-click gives.
        Cursor.Position = V.PointToScreen(P)
        Mouse(V, "OnMouseDown", P)
        Mouse(V, "OnMouseUp", P)
        Dialogs.Raise(V, "OnDoubleClick", EventArgs.Empty)
        Application.DoEvents()
    End Sub

    Private Shared Sub Drag(ByVal V As Control, ByVal From As Point, ByVal [To] As Point)
        ' Makes one move straight to the target between down and up; DoEvents lets the drop be
        ' processed.
        Mouse(V, "OnMouseDown", From)
        Mouse(V, "OnMouseMove", [To])
        Mouse(V, "OnMouseUp", [To])
        Application.DoEvents()
    End Sub

    Private Shared Sub Press(ByVal V As Control, ByVal K As Keys)
        ' DoEvents lets whatever the key starts finish before the next step.
        Dialogs.Raise(V, "OnKeyDown", New KeyEventArgs(K))
        Application.DoEvents()
    End Sub

    Private Shared Sub Choose(ByVal F As FmSchedule, ByVal Item As String)
        ' Picks the item by name; the client is always Carl Client, the only client inserted.
        F.CmItems.SelectedItem = F.CmItems.Items.Cast(Of CItem).First(Function(I) I.Name = Item)
        F.CmClients.SelectedItem = F.CmClients.Items.Cast(Of CClient).First(Function(C) C.Name = "Carl Client")
    End Sub

    ''' <summary>Books Carl Client for the item as a user does: a double-click on the slot at T of
    ''' the active day opens the appointment dialog; Recur, when given, fills the recurrence dialog.</summary>
    Private Sub Book(ByVal T As TimeSpan, ByVal Item As String, Optional ByVal Recur As Action(Of FmRecurrence) = Nothing, Optional ByVal Staff As String = Ann)
        ' Queues the answer for the appointment dialog. When Recur is given, the dialog opens the
        ' recurrence dialog, whose answer is queued next, before OK saves the appointment.
        Drive.On(Of FmSchedule)(Sub(F)
                                    Choose(F, Item)
                                    If Recur IsNot Nothing Then F.PBEditRecurrence.PerformClick()
                                    F.PBOk.PerformClick()
                                End Sub)
        If Recur IsNot Nothing Then Drive.On(Of FmRecurrence)(Sub(F)
                                                                  Recur(F)
                                                                  F.PBOk.PerformClick()
                                                              End Sub)
        ' The double-click on the free slot opens the dialog. A Pending of 0 shows each queued
        ' answer was used.
        DoubleClick(FMain.DDay, SlotAt(T, Staff))
        Assert.Equal(0, Drive.Pending)
    End Sub

    ''' <summary>
    ''' A weekly series on Mondays that ends after Count occurrences: Mondays(4) gives Monday and
    ''' the three Mondays after it.
    ''' </summary>
    Private Shared Function Mondays(ByVal Count As Integer) As Action(Of FmRecurrence)
        Return Sub(F)
                   F.CBMonday.Checked = True
                   F.GRangeLimit.Value = "End after"
                   F.EnRangeMaxOccurrences.Value = Count.ToString
               End Sub
    End Function

    Private Shared Function Shown(ByVal D As Date) As List(Of String)
        ' The range runs from midnight to the last tick of the day, which leaves out the next
        ' day's appointments. Each appointment is given as "HH:mm subject".
        Return FMain.DInfo.GetAppointmentsInRange(D, D.AddDays(1).AddTicks(-1)).Cast(Of Appointment).
            Select(Function(A) A.StartDateTime.ToString("HH:mm") & " " & A.Subject).ToList()
    End Function

    Private Function At(ByVal D As Date) As Appointment
        ' Single fails unless exactly one appointment is found in the range at D.
        Return FMain.DInfo.GetAppointmentsInRange(D, D).Cast(Of Appointment).Single()
    End Function

    <Fact>
    Public Sub AppointmentsMadeMovedAndDeletedComeBackAfterARestart()
        Book(TimeSpan.FromHours(10), "Personal Session")
        Book(TimeSpan.FromHours(16), "Massage")
        Book(TimeSpan.FromHours(14), "Personal Session", Mondays(4))
        ' The series' first occurrence falls on Monday itself, between the two single bookings.
        Assert.Equal({"10:00 Carl Client - Personal Session", "14:00 Carl Client - Personal Session", "16:00 Carl Client - Massage"}, Shown(Monday))

        ' The 10:00 appointment dragged to 12:00, the 16:00 one deleted.
        Drag(FMain.DDay, AppointmentAt(FMain.DDay, At(Monday.AddHours(10))), SlotAt(TimeSpan.FromHours(12)))
        ' Answers the delete confirmation with Yes.
        M.OnForm("MessageBoxForm") = Dialogs.Answer(M, "Yes")
        ' A mouse-down on the 16:00 appointment comes before the key press, the way a user selects
        ' it first.
        Mouse(FMain.DDay, "OnMouseDown", AppointmentAt(FMain.DDay, At(Monday.AddHours(16))))
        Press(FMain.DDay, Keys.Delete)

        Restart()
        Assert.Equal({"12:00 Carl Client - Personal Session", "14:00 Carl Client - Personal Session"}, Shown(Monday))
        ' Weeks 1 to 3 show the series alone; week 4 lies beyond its four occurrences.
        For W = 1 To 3
            Assert.Equal({"14:00 Carl Client - Personal Session"}, Shown(Monday.AddDays(7 * W)))
        Next
        Assert.Empty(Shown(Monday.AddDays(28)))
        ' The moved single appointment and the series leave two rows; the deleted appointment
        ' leaves none.
        Assert.Equal(2, CInt(M.Value("Select Count(*) from AppointmentData")))
        ' The delete confirmation is the only message box in the whole test.
        Assert.Equal({"Are you sure you want to delete this event?"}, M.Messages)
    End Sub

    ''' <summary>Day, week and month views show the appointments of the staff chosen in the list.</summary>
    <Fact>
    Public Sub TheViewsShowTheChosenStaffsAppointments()
        ' Ann is booked at 09:00 and Bob at 11:00, both on Monday.
        Book(TimeSpan.FromHours(9), "Personal Session")
        Book(TimeSpan.FromHours(11), "Massage", Staff:=Bob)
        ' The list is cleared first so that Bob is the only owner selected.
        FMain.LBOwners.ClearSelected()
        FMain.LBOwners.SelectedItem = "Bob Trainer"
        Application.DoEvents()
        For Each V As Control In {FMain.DDay, FMain.DWeek, FMain.DMonth}
            ' The radio buttons switch to the week and month views before those are scanned; the
            ' day view is scanned as it is.
            If V Is FMain.DWeek Then FMain.RBWeekly.Checked = True
            If V Is FMain.DMonth Then FMain.RBMonthly.Checked = True
            Application.DoEvents()
            Assert.Equal({"Carl Client - Massage"}, ShownIn(V))
        Next
        FMain.LBOwners.ClearSelected()
        FMain.LBOwners.SelectedItem = "All"
        Application.DoEvents()
        ' Both appointments show once "All" is chosen, and the 09:00 session is met first in the
        ' scan.
        Assert.Equal({"Carl Client - Personal Session", "Carl Client - Massage"}, ShownIn(FMain.DMonth))
    End Sub

    ''' <summary>A series on the second Tuesday of each month until a date: the occurrences the
    ''' calendar expands from what was saved.</summary>
    <Fact>
    Public Sub AMonthlySeriesRecursOnTheSecondTuesdayUntilItsEndDate()
        ' Until is four months after Monday, so the series spans at most five calendar months; six
        ' are tried below.
        Dim Until = Monday.AddMonths(4)
        Book(TimeSpan.FromHours(8), "Massage", Sub(F)
                                                   F.GPatternFrequency.Value = "Monthly"
                                                   F.GPatternType_Monthly.Value = "The"
                                                   F.CMOccurrenceOfDayInMonthMonthly.Value = RecurrencePatternOccurrenceOfDayInMonth.Second
                                                   F.CMDayOfWeekMonthly.Value = RecurrencePatternDaysOfWeek.Tuesday
                                                   F.EnPatternIntervalCalculatedMonthly.Value = "1"
                                                   F.GRangeLimit.Value = "End by"
                                                   F.CmEndDateRange.Value = Until
                                               End Sub)
        Restart()
        Dim Expected As New List(Of Date)
        For I = 0 To 5
            ' For each month from Monday's month on, the first Tuesday on or after the 1st, plus
            ' seven days, is the second Tuesday, at 08:00. It counts only between Monday and
            ' Until, so a month whose second Tuesday comes before Monday is left out.
            Dim D = New Date(Monday.Year, Monday.Month, 1).AddMonths(I)
            While D.DayOfWeek <> System.DayOfWeek.Tuesday
                D = D.AddDays(1)
            End While
            D = D.AddDays(7).AddHours(8)
            If D >= Monday AndAlso D <= Until Then Expected.Add(D)
        Next
        ' The occurrences the calendar builds from the saved series must be exactly these, in this
        ' order.
        Assert.Equal(Expected, FMain.DInfo.GetAppointmentsInRange(Monday, Monday.AddMonths(6)).Cast(Of Appointment).Select(Function(A) A.StartDateTime))
    End Sub

    ''' <summary>One occurrence of a series given another item becomes a variance with rows of its
    ''' own; the rest of the series keeps the series' item.</summary>
    <Fact>
    Public Sub AnOccurrenceGivenAnotherItemBecomesAVarianceOfItsOwn()
        ' Books three weekly Monday sessions at 14:00.
        Book(TimeSpan.FromHours(14), "Personal Session", Mondays(3))
        Dim Week2 = Monday.AddDays(7)
        Show(Week2)
        ' The FmMsgBox raised by the double-click on an occurrence is answered with PB1; the
        ' appointment dialog then gets Massage.
        Drive.On(Of FmMsgBox)(Sub(F) F.PB1.PerformClick())
        Drive.On(Of FmSchedule)(Sub(F)
                                    Choose(F, "Massage")
                                    F.PBOk.PerformClick()
                                End Sub)
        DoubleClick(FMain.DDay, AppointmentAt(FMain.DDay, At(Week2.AddHours(14))))
        Assert.Equal(0, Drive.Pending)

        Restart()
        ' Wraps each 14:00 occurrence of the three weeks in a CAppointment to read its item, its
        ' variance flag and its DataKey.
        Dim Items = {Monday, Week2, Monday.AddDays(14)}.Select(Function(D) New CAppointment(At(D.AddHours(14)), DialogStatus.UNKNOWN)).ToList()
        Assert.Equal({"Personal Session", "Massage", "Personal Session"}, Items.Select(Function(A) A.SessionName))
        Assert.Equal({False, True, False}, Items.Select(Function(A) A.IsVariance))
        Assert.Equal({"14:00 Carl Client - Massage"}, Shown(Week2))
        ' The variance has a DataKey of its own, while the first and third occurrences still share
        ' the series' key.
        Assert.NotEqual(Items(0).DataKey, Items(1).DataKey)
        Assert.Equal(Items(0).DataKey, Items(2).DataKey)
    End Sub

    ''' <summary>Deleting one occurrence of a series hides it alone.</summary>
    <Fact>
    Public Sub DeletingOneOccurrenceKeepsTheRestOfTheSeries()
        Book(TimeSpan.FromHours(14), "Personal Session", Mondays(3))
        Dim Week2 = Monday.AddDays(7)
        Show(Week2)
        ' The mouse-down selects the week-2 occurrence for the Delete key; FmMsgBox is answered
        ' with PB1, as in the variance test.
        Mouse(FMain.DDay, "OnMouseDown", AppointmentAt(FMain.DDay, At(Week2.AddHours(14))))
        Drive.On(Of FmMsgBox)(Sub(F) F.PB1.PerformClick())
        Press(FMain.DDay, Keys.Delete)
        Assert.Equal(0, Drive.Pending)

        Restart()
        ' Weeks 1 and 3 keep their occurrence; week 2 has none.
        Assert.Equal(1, Shown(Monday).Count)
        Assert.Empty(Shown(Week2))
        Assert.Equal(1, Shown(Monday.AddDays(14)).Count)
    End Sub

    ''' <summary>A drag into another staff member's column gives them the appointment; a drag of
    ''' its lower edge makes it longer.</summary>
    <Fact>
    Public Sub DraggingToAnotherStaffOrStretchingTheEndIsSaved()
        Book(TimeSpan.FromHours(9), "Personal Session")
        ' Dropped on Bob's 09:00 slot, so only the owner changes, not the time.
        Drag(FMain.DDay, AppointmentAt(FMain.DDay, At(Monday.AddHours(9))), SlotAt(TimeSpan.FromHours(9), Bob))
        Book(TimeSpan.FromHours(13), "Personal Session")
        ' Walks down pixel by pixel from the hit point while still on the appointment. The last
        ' such pixel is its lower edge, where a drag stretches the appointment rather than moves
        ' it.
        Dim Bottom = AppointmentAt(FMain.DDay, At(Monday.AddHours(13)))
        While FMain.DDay.GetAppointmentFromPoint(New Point(Bottom.X, Bottom.Y + 1)) IsNot Nothing
            Bottom.Y += 1
        End While
        ' Dropping the edge in the 15:00 slot makes the one-hour session, booked at 13:00, end at
        ' 15:30 instead of 14:00.
        Drag(FMain.DDay, Bottom, SlotAt(TimeSpan.FromHours(15)))

        Restart()
        Dim Moved = At(Monday.AddHours(9)), Longer = At(Monday.AddHours(13))
        Assert.Equal(Bob, Moved.OwnerKey)
        ' The staff change is also saved in AppointmentStaff, as practitioner 3.
        Assert.Equal(CInt(Bob), CInt(M.Value("Select Practitioner_Code from AppointmentStaff where DataKey = '" & Moved.DataKey & "'")))
        Assert.Equal(Ann, Longer.OwnerKey)
        Assert.Equal(Monday.AddHours(15.5), Longer.EndDateTime)
    End Sub

    ''' <summary>A series is counted against the sessions the client bought: Mondays and Thursdays
    ''' until the third Thursday make six, three more than bought, and the user is told so.</summary>
    <Fact>
    Public Sub ASeriesBeyondTheSessionsBoughtTellsHowManyAreShort()
        ' Item 1 is priced at 50 and three sessions are bought; the MessageBoxForm offering more
        ' is answered No.
        M.Exec("Update ItemPrices set Price = 50 where ItemId = 1")
        M.Exec("Insert into Purchases (ClientId, PurchaseId, ItemId, PriceId, [DateTime], Description, Price, Quantity, Tax) Values (2, 1, 1, 0, #01/01/2026#, 'Personal Session', 50, 3, 0)")
        M.OnForm("MessageBoxForm") = Dialogs.Answer(M, "No")
        ' Mondays and Thursdays up to Monday+17, the third Thursday, give days 0, 3, 7, 10, 14 and
        ' 17: six sessions, so 6 − 3 = 3 short.
        Book(TimeSpan.FromHours(7), "Personal Session", Sub(F)
                                                            F.CBMonday.Checked = True
                                                            F.CBThursday.Checked = True
                                                            F.GRangeLimit.Value = "End by"
                                                            F.CmEndDateRange.Value = Monday.AddDays(17)
                                                        End Sub)
        Assert.Equal({"Carl Client is scheduled for more sessions than purchased. The client is short 3 sessions. Would the client like to purchase more sessions?"}, M.Messages)
        ' Answering No still leaves all six occurrences.
        Assert.Equal(6, FMain.DInfo.GetAppointmentsInRange(Monday, Monday.AddMonths(2)).Count)
    End Sub

    ''' <summary>A daily series from Monday to Friday makes five sessions, one more than bought.</summary>
    <Fact>
    Public Sub ADailySeriesIsCountedOncePerDay()
        M.Exec("Update ItemPrices set Price = 50 where ItemId = 1")
        ' Four sessions are bought.
        M.Exec("Insert into Purchases (ClientId, PurchaseId, ItemId, PriceId, [DateTime], Description, Price, Quantity, Tax) Values (2, 1, 1, 0, #01/01/2026#, 'Personal Session', 50, 4, 0)")
        M.OnForm("MessageBoxForm") = Dialogs.Answer(M, "No")
        ' Every day from Monday to Monday+4 gives five sessions, so 5 − 4 = 1 short, and the
        ' message uses the singular.
        Book(TimeSpan.FromHours(7), "Personal Session", Sub(F)
                                                            F.GPatternFrequency.Value = "Daily"
                                                            F.GPatternDaysOfWeek_Daily.Value = "Every"
                                                            F.EnPatternIntervalDaily.Value = "1"
                                                            F.GRangeLimit.Value = "End by"
                                                            F.CmEndDateRange.Value = Monday.AddDays(4)
                                                        End Sub)
        Assert.Equal({"Carl Client is scheduled for more sessions than purchased. The client is short 1 session. Would the client like to purchase more sessions?"}, M.Messages)
        Assert.Equal(5, FMain.DInfo.GetAppointmentsInRange(Monday, Monday.AddMonths(2)).Count)
    End Sub

    ''' <summary>On a machine set to German (day first, its own afternoon marker) a session booked
    ''' for the afternoon is kept with the client at its own time.</summary>
    <Fact>
    Public Sub AnAfternoonSessionBookedUnderGermanSettingsKeepsItsTime()
        ' Book runs inside TestEnv.InCulture with "de-DE"; the StartDate saved in
        ' AppointmentClients must still read back as 15:00 on Monday.
        TestEnv.InCulture("de-DE", Sub() Book(TimeSpan.FromHours(15), "Personal Session"))
        Assert.Equal(Monday.AddHours(15), CDate(M.Value("Select StartDate from AppointmentClients")))
    End Sub

End Class
