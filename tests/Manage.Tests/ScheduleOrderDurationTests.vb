Imports Xunit

' A client's schedule in time order over a day; a product edited keeps its duration; a new
' product's price breaks keep ids of their own.
Public Class ScheduleOrderDurationTests

    Private Shared Sub AddSession(ByVal M As ManageEnv)
        M.Exec("Insert into Items (ItemId, Name, ItemCode, AttendanceCode, CalendarColor, Duration, MinSize, MaxSize, VisibleFlag) Values (1, 'Personal Session', 'S', 'Y', -16744448, 60, 1, 1, True)")
        M.Exec("Insert into ItemPrices (ItemId, PriceId, Quantity, Price) Values (1, 0, 1, 50)")
    End Sub

    <Fact>
    Public Sub TheClientScheduleListsADayInTimeOrder()
        Using M As New ManageEnv
            M.AddClient(2, "Carl Client")
            AddSession(M)
            Dim Day = Date.Today.AddDays(3)
            For Each H In {17, 9}
                Dim At = Day.AddHours(H)
                M.Exec("Insert into Appointments (Subject, StartDateTime, EndDateTime, OwnerKey, DataKey) Values ('Carl Client - Personal Session', #" &
                       At.ToString("MM\/dd\/yyyy HH:mm") & "#, #" & At.AddHours(1).ToString("MM\/dd\/yyyy HH:mm") & "#, '2', '" & H & "')")
                M.Exec("Insert into AppointmentData (DataKey, ItemId) Values ('" & H & "', 1)")
                M.Exec("Insert into AppointmentStaff (DataKey, Practitioner_Code) Values ('" & H & "', 2)")
                M.Exec("Insert into AppointmentClients (DataKey, ClientId, StartDate, EndDate) Values ('" & H & "', 2, #01/01/2000#, #01/01/2099#)")
            Next
            M.LoggedIn().OpenMain()
            FMain.TBMain.SelectedTab = FMain.TBMain.Tabs(1)
            Client.GetClient(2)
            Client.PopulateClientScreen(FMain)
            FMain.CmClientStart.Value = Day
            FMain.CmClientEnd.Value = Day
            FMain.TBClient.SelectedTab = FMain.TBClient.Tabs(3)
            Application.DoEvents()
            Dim S As DataGridView = FMain.GRClientSchedule
            Assert.Equal({"09:00 AM", "05:00 PM"}, S.Rows.Cast(Of DataGridViewRow).Select(Function(R) CStr(R.Cells("Time").Value)))
        End Using
    End Sub

    <Fact>
    Public Sub AProductRenamedKeepsItsDuration()
        Using M As New ManageEnv, D As New Dialogs
            AddSession(M)
            M.LoggedIn().OpenMain()
            FMain.TBMain.SelectedTab = FMain.TBMain.Tabs(6)
            FMain.TBAdmin.SelectedTab = FMain.TBAdmin.Tabs(1)
            D.On(Of FmItems)(Sub(F)
                                 F.EnName.Text = "Personal Session 1h"
                                 F.PBOk.PerformClick()
                                 F.Close()
                             End Sub)
            FMain.PBEditItem.PerformClick()
            Assert.Empty(M.Messages)
            Assert.Equal("Personal Session 1h", M.Value("Select Name from Items where ItemId = 1"))
            Assert.Equal(60, CInt(M.Value("Select Duration from Items where ItemId = 1")))
        End Using
    End Sub

    <Fact>
    Public Sub ANewProductsPriceBreaksKeepIdsOfTheirOwn()
        Using M As New ManageEnv, D As New Dialogs
            M.LoggedIn().OpenMain()
            FMain.TBMain.SelectedTab = FMain.TBMain.Tabs(6)
            FMain.TBAdmin.SelectedTab = FMain.TBAdmin.Tabs(1)
            D.On(Of FmItems)(Sub(F)
                                 F.EnName.Text = "Ten Pack"
                                 F.EnPrice.Value = 50D
                                 F.EnDuration.Value = 60
                                 F.PBAddPrice.PerformClick()
                                 F.PBAddPrice.PerformClick()
                                 F.GRPrices.Row = 0
                                 F.PBRemovePrice.PerformClick()
                                 F.PBAddPrice.PerformClick()
                                 F.PBOk.PerformClick()
                             End Sub)
            For Each Q In {5, 10, 20}
                D.On(Of FmAddPrice)(Sub(F)
                                        F.EnPrice.Value = 40D * Q
                                        F.EnNumber.Text = Q.ToString
                                        F.PBOk.PerformClick()
                                    End Sub)
            Next
            FMain.PBAddItem.PerformClick()
            Assert.Equal(0, D.Pending)
            Assert.Empty(M.Messages)
            Const Prices = "from ItemPrices where ItemId = (Select ItemId from Items where Name = 'Ten Pack')"
            Assert.Equal(3, CInt(M.Value("Select Count(*) " & Prices)))
            Assert.Equal(3, CInt(M.Value("Select Count(Distinct PriceId) " & Prices)))
        End Using
    End Sub

End Class
