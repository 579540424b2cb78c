Imports Infragistics.Win.UltraWinSchedule
Imports Xunit

' The schedule tab as a user works it: appointments made through the program's dialog (a
' double-click on a time slot), dragged, deleted with the Delete key; what is saved comes back in a
' new main window.
Public Class ScheduleTests
    Implements IDisposable

    Private ReadOnly M As New ManageEnv
    Private ReadOnly Start As FmStart
    Private ReadOnly Drive As New Dialogs
    ''' <summary>A Monday a week or more ahead (nothing of it lies in the past).</summary>
    Private ReadOnly Monday As Date

    Public Sub New()
        M.Exec("Insert into Client (ClientId, ClientPTId, Name, Gender, Height, Status, CreateDate, StartDate, Practitioner_Code, HeightUnitsCode, DOB) " &
               "Values (2, '2', 'Carl Client', 'M', 70, 'A', #01/01/2020#, #01/01/2020#, 2, 2, #01/01/1980#)")
        M.Exec("Insert into Items (ItemId, Name, ItemCode, AttendanceCode, CalendarColor, Duration, MinSize, MaxSize, VisibleFlag) " &
               "Values (1, 'Personal Session', 'S', 'Y', -16744448, 60, 1, 1, True)")
        M.Exec("Insert into Items (ItemId, Name, ItemCode, AttendanceCode, CalendarColor, Duration, MinSize, MaxSize, VisibleFlag) " &
               "Values (2, 'Massage', 'S', 'Y', -256, 30, 1, 1, True)")
        M.Exec("Insert into ItemPrices (ItemId, PriceId, Quantity, Price) Values (1, 0, 1, 0)")
        M.Exec("Insert into ItemPrices (ItemId, PriceId, Quantity, Price) Values (2, 0, 1, 0)")
        For D = 0 To 6
            M.Exec("Insert into PractitionerHours (PractitionerCode, HourId, WorkDay, StartHour, EndHour) Values (2, " & D + 1 & ", " & D & ", #06:00:00#, #22:00:00#)")
        Next
        Monday = Date.Today.AddDays(7)
        While Monday.DayOfWeek <> DayOfWeek.Monday
            Monday = Monday.AddDays(1)
        End While
        Start = M.LoggedIn()
        Start.OpenMain()
        Show(Monday)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Try
            Drive.Dispose()
        Finally
            M.Dispose()
        End Try
    End Sub

    Private Shared Sub Show(ByVal D As Date)
        FMain.DInfo.ActiveDay = FMain.DInfo.GetDay(D, True)
        Application.DoEvents()
    End Sub

    ''' <summary>A new main window on the same database, as after a restart.</summary>
    Private Sub Restart()
        FMain.ABLogoff.PerformClick()
        Application.DoEvents()
        Assert.True(Start.Login("admin", "secret"))
        Assert.True(Start.OpenMain())
        Show(Monday)
    End Sub

    ''' <summary>Where the day view shows the time slot starting at T (of the active day) in Ann's column.</summary>
    Private Shared Function SlotAt(ByVal T As TimeSpan) As Point
        Dim V = FMain.DDay
        For Y = 0 To V.Height - 1 Step 4
            For X = V.Width \ 2 To V.Width - 1 Step 8
                Dim P As New Point(X, Y)
                Dim S = V.GetTimeSlotFromPoint(P)
                If S IsNot Nothing AndAlso S.StartTime.TimeOfDay = T AndAlso V.GetAppointmentFromPoint(P) Is Nothing AndAlso
                   V.GetOwnerFromPoint(P)?.Key = "2" Then Return New Point(X, Y + 2)
            Next
        Next
        Throw New InvalidOperationException("no slot at " & T.ToString)
    End Function

    Private Shared Function AppointmentAt(ByVal V As Control, ByVal A As Appointment) As Point
        For Y = 0 To V.Height - 1 Step 4
            For X = 0 To V.Width - 1 Step 8
                Dim Found As Appointment = CallByName(V, "GetAppointmentFromPoint", CallType.Method, New Point(X, Y))
                If Found IsNot Nothing AndAlso Found.IsSameAppointment(A) Then Return New Point(X + 4, Y + 6)
            Next
        Next
        Throw New InvalidOperationException("appointment not shown: " & A.Subject)
    End Function

    Private Shared Sub Mouse(ByVal V As Control, ByVal What As String, ByVal P As Point)
        ManageEnv.Run(V, What, New MouseEventArgs(MouseButtons.Left, 1, P.X, P.Y, 0))
    End Sub

    Private Shared Sub DoubleClick(ByVal V As Control, ByVal P As Point)
        Cursor.Position = V.PointToScreen(P)
        Mouse(V, "OnMouseDown", P)
        Mouse(V, "OnMouseUp", P)
        ManageEnv.Run(V, "OnDoubleClick", EventArgs.Empty)
        Application.DoEvents()
    End Sub

    Private Shared Sub Drag(ByVal V As Control, ByVal From As Point, ByVal [To] As Point)
        Mouse(V, "OnMouseDown", From)
        Mouse(V, "OnMouseMove", [To])
        Mouse(V, "OnMouseUp", [To])
        Application.DoEvents()
    End Sub

    Private Shared Sub Press(ByVal V As Control, ByVal K As Keys)
        ManageEnv.Run(V, "OnKeyDown", New KeyEventArgs(K))
        Application.DoEvents()
    End Sub

    ''' <summary>Fills the appointment dialog with the item and Carl Client, and presses OK.</summary>
    Private Shared Sub Book(ByVal F As FmSchedule, ByVal Item As String)
        F.CmItems.SelectedItem = F.CmItems.Items.Cast(Of CItem).First(Function(I) I.Name = Item)
        F.CmClients.SelectedItem = F.CmClients.Items.Cast(Of CClient).First(Function(C) C.Name = "Carl Client")
        F.PBOk.PerformClick()
    End Sub

    Private Shared Function Shown(ByVal D As Date) As List(Of String)
        Return FMain.DInfo.GetAppointmentsInRange(D, D.AddDays(1).AddTicks(-1)).Cast(Of Appointment).
            Select(Function(A) A.StartDateTime.ToString("HH:mm") & " " & A.Subject).ToList()
    End Function

    <Fact>
    Public Sub AppointmentsMadeMovedAndDeletedComeBackAfterARestart()
        ' A single appointment at 10:00, one to delete at 16:00, and a weekly series of four
        ' Mondays at 14:00, each through the dialog a double-click opens.
        Drive.On(Of FmSchedule)(Sub(F) Book(F, "Personal Session"))
        DoubleClick(FMain.DDay, SlotAt(TimeSpan.FromHours(10)))
        Drive.On(Of FmSchedule)(Sub(F) Book(F, "Massage"))
        DoubleClick(FMain.DDay, SlotAt(TimeSpan.FromHours(16)))
        Drive.On(Of FmSchedule)(Sub(F)
                                    F.CmItems.SelectedItem = F.CmItems.Items.Cast(Of CItem).First(Function(I) I.Name = "Personal Session")
                                    F.CmClients.SelectedItem = F.CmClients.Items.Cast(Of CClient).First(Function(C) C.Name = "Carl Client")
                                    F.PBEditRecurrence.PerformClick()
                                    F.PBOk.PerformClick()
                                End Sub)
        Drive.On(Of FmRecurrence)(Sub(F)
                                      F.CBMonday.Checked = True
                                      F.GRangeLimit.Value = "End after"
                                      F.EnRangeMaxOccurrences.Value = "4"
                                      F.PBOk.PerformClick()
                                  End Sub)
        DoubleClick(FMain.DDay, SlotAt(TimeSpan.FromHours(14)))
        Assert.Equal(0, Drive.Pending)
        Assert.Equal({"10:00 Carl Client - Personal Session", "14:00 Carl Client - Personal Session", "16:00 Carl Client - Massage"}, Shown(Monday))

        ' The 10:00 appointment dragged to 12:00, the 16:00 one deleted.
        Dim Ten = FMain.DInfo.GetAppointmentsInRange(Monday.AddHours(10), Monday.AddHours(10)).Cast(Of Appointment).Single()
        Drag(FMain.DDay, AppointmentAt(FMain.DDay, Ten), SlotAt(TimeSpan.FromHours(12)))
        Dim Four = FMain.DInfo.GetAppointmentsInRange(Monday.AddHours(16), Monday.AddHours(16)).Cast(Of Appointment).Single()
        M.Answer = "Yes"
        Mouse(FMain.DDay, "OnMouseDown", AppointmentAt(FMain.DDay, Four))
        Press(FMain.DDay, Keys.Delete)

        Restart()
        Assert.Equal({"12:00 Carl Client - Personal Session", "14:00 Carl Client - Personal Session"}, Shown(Monday))
        For W = 1 To 3
            Assert.Equal({"14:00 Carl Client - Personal Session"}, Shown(Monday.AddDays(7 * W)))
        Next
        Assert.Empty(Shown(Monday.AddDays(28)))
        Assert.Equal(2, CInt(M.Value("Select Count(*) from AppointmentData")))
        Assert.Equal({"Are you sure you want to delete this event?"}, M.Messages)
    End Sub

End Class
