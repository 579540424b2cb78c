Imports Xunit

' The schedule: a session booked through the appointment dialog (FmSchedule) is saved with its
' item, staff and client, and counted by status; what another workstation books reaches it through
' the sync (CCalSync).
Public Class ScheduleTests

    <Fact>
    Public Sub ASessionBookedForAClientIsSavedAndCountedAsNotMarked()
        Using M As New ManageEnv
            M.AddClient(2, "Carl Client")
            M.Exec("Insert into Items (ItemId, Name, ItemCode, AttendanceCode, SalesTaxType, Duration, MinSize, MaxSize, CancelFee, CalendarColor, VisibleFlag) " &
                   "Values (1, 'Personal Training', 'S', 'Y', 'N', 60, 1, 1, 10, -16711936, -1)")
            M.Exec("Insert into ItemPrices (ItemId, PriceId, Quantity, Price) Values (1, 1, 10, 450)")
            M.Exec("Insert into Purchases (ClientId, PurchaseId, ItemId, PriceId, [DateTime], Description, Price, Quantity, Tax) " &
                   "Values (2, 1, 1, 1, #" & Date.Today.ToString("MM\/dd\/yyyy") & "#, 'Personal Training x10', 450, 1, 0)")
            SetReg("SchedulePrompt", "False")
            M.LoggedIn().OpenMain()
            Dim Start = Date.Today.AddDays(1).AddHours(10)
            M.OnForm("FmSchedule") = Sub(F)
                                          Dim S = CType(F, FmSchedule)
                                          S.CmItems.SelectedIndex = 0
                                          S.CmClients.SelectedIndex = S.CmClients.FindStringExact("Carl Client")
                                          S.CmTime.Value = Start
                                          S.PBOk.PerformClick()
                                      End Sub
            FMain.DInfo.DisplayAppointmentDialog(Start, Start.AddHours(1), False, FMain.DInfo.Owners("2"))
            Application.DoEvents()

            Assert.Equal("2", M.Value("Select OwnerKey from Appointments"))
            Dim Key = CStr(M.Value("Select DataKey from Appointments"))
            Assert.Equal(1, CInt(M.Value("Select ItemId from AppointmentData where DataKey = '" & Key & "'")))
            Assert.Equal(2, CInt(M.Value("Select ClientId from AppointmentClients where DataKey = '" & Key & "'")))
            Assert.Equal(2, CInt(M.Value("Select Practitioner_Code from AppointmentStaff where DataKey = '" & Key & "'")))

            Dim R As New CReport With {.StartDate = Date.Today, .EndDate = Start, .rptSessionStatus = True}
            Dim Page = R.GetReport().Document.Pages(0)
            Dim Text = CStr(Page.GetType().GetMethod("Text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Page, Nothing))
            Assert.Contains("Carl Client" & vbLf & "1" & vbLf & "0", Text)
            Assert.Empty(M.Messages)
            Assert.Empty(M.Errors)
        End Using
    End Sub

    ''' <summary>The sync as FmMain makes it, on a connection of its own to the test's database, over a
    ''' table filled like the schedule's; what it reports lands in Seen as "A Subject".</summary>
    Private Shared Function Sync(ByVal M As ManageEnv, ByVal DT As DataTable, ByVal Seen As Concurrent.ConcurrentQueue(Of String)) As CCalSync
        Dim C = Activator.CreateInstance(DB.GetType())
        C.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0; Data Source=" & M.Env.Folder & "expro4.mdb;"
        CType(Activator.CreateInstance(DB.GetType().Assembly.GetType("System.Data.OleDb.OleDbDataAdapter"), "Select * from Appointments", C), Common.DbDataAdapter).Fill(DT)
        Dim S As New CCalSync(C, DT)
        AddHandler S.RemoteModify, Sub(R, Action) Seen.Enqueue(Action & " " & CStr(R("Subject")))
        Return S
    End Function

    Private Shared Sub WaitFor(ByVal Seen As Concurrent.ConcurrentQueue(Of String))
        For I = 1 To 100
            If Not Seen.IsEmpty Then Exit For
            Threading.Thread.Sleep(100)
        Next
    End Sub

    <Fact>
    Public Sub AnAppointmentMadeElsewhereIsReportedWhileOneMadeHereIsNotSavedYet()
        Using M As New ManageEnv
            Dim DT As New DataTable, Seen As New Concurrent.ConcurrentQueue(Of String)
            Dim S = Sync(M, DT, Seen)
            ' An appointment made on this schedule and not saved yet: its Key is still null.
            DT.Rows.Add(DT.NewRow())
            M.Exec("Insert into Appointments (Subject, OwnerKey, DataKey) Values ('Booked elsewhere', '2', '7')")
            S.SpinUp()
            WaitFor(Seen)
            S.SpinDown()
            Assert.Equal({"A Booked elsewhere"}, Seen.ToArray())
        End Using
    End Sub

    <Fact>
    Public Sub TheSyncGoesOnAfterAPassThatFailed()
        Using M As New ManageEnv
            Dim DT As New DataTable, Seen As New Concurrent.ConcurrentQueue(Of String)
            Dim S = Sync(M, DT, Seen)
            ' The next pass 0.2 s after one ends, instead of 60 s.
            CType(GetType(CCalSync).GetField("_TTimer", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(S), Timers.Timer).Interval = 200
            ' The first pass finds no database, as when its share is out of reach for a moment.
            IO.File.Move(M.Env.Folder & "expro4.mdb", M.Env.Folder & "away.mdb")
            S.SpinUp()
            Threading.Thread.Sleep(500)
            IO.File.Move(M.Env.Folder & "away.mdb", M.Env.Folder & "expro4.mdb")
            M.Exec("Insert into Appointments (Subject, OwnerKey, DataKey) Values ('Booked elsewhere', '2', '7')")
            WaitFor(Seen)
            S.SpinDown()
            Assert.Contains("A Booked elsewhere", Seen)
        End Using
    End Sub

End Class
