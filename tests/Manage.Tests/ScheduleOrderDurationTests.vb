Imports Xunit

' A client's schedule in time order over a day, and told of a session it can't list; a product
' edited keeps its duration; a new product's price breaks keep ids of their own.
Public Class ScheduleOrderDurationTests

    ''' <summary>
    ''' Sets up item 1 as a one-person session with Duration 60 and a single price break (PriceId 0,
    ''' Quantity 1, Price 50). Bookings made with the default ItemId point at this row, and
    ''' AProductRenamedKeepsItsDuration checks later that the 60 is still there.
    ''' </summary>
    Private Shared Sub AddSession(ByVal M As ManageEnv)
        M.Exec("Insert into Items (ItemId, Name, ItemCode, AttendanceCode, CalendarColor, Duration, MinSize, MaxSize, VisibleFlag) Values (1, 'Personal Session', 'S', 'Y', -16744448, 60, 1, 1, True)")
        M.Exec("Insert into ItemPrices (ItemId, PriceId, Quantity, Price) Values (1, 0, 1, 50)")
    End Sub

    ''' <summary>Client 2's session of product ItemId with staff 2 at hour H of Day, under DataKey H.</summary>
    Private Shared Sub Book(ByVal M As ManageEnv, ByVal Day As Date, ByVal H As Integer, Optional ByVal ItemId As Integer = 1)
        ' Day is midnight, three days ahead, so At is Day plus H hours; H = 17 gives 17:00. The
        ' escaped slashes keep "/" in the text whatever the culture's date separator is, because
        ' the value goes inside a Jet # date literal.
        Dim At = Day.AddHours(H)
        ' H doubles as the DataKey that ties the four rows together, so each booking on the same
        ' Day needs a different hour. Each appointment ends one hour after it starts and is owned
        ' by staff '2'.
        M.Exec("Insert into Appointments (Subject, StartDateTime, EndDateTime, OwnerKey, DataKey) Values ('Carl Client - Personal Session', #" &
               At.ToString("MM\/dd\/yyyy HH:mm") & "#, #" & At.AddHours(1).ToString("MM\/dd\/yyyy HH:mm") & "#, '2', '" & H & "')")
        M.Exec("Insert into AppointmentData (DataKey, ItemId) Values ('" & H & "', " & ItemId & ")")
        M.Exec("Insert into AppointmentStaff (DataKey, Practitioner_Code) Values ('" & H & "', 2)")
        ' The 2000 to 2099 range covers any test date, so the booking always falls inside the
        ' client's dates.
        M.Exec("Insert into AppointmentClients (DataKey, ClientId, StartDate, EndDate) Values ('" & H & "', 2, #01/01/2000#, #01/01/2099#)")
    End Sub

    ''' <summary>The Time column of client 2's schedule over Day, as the Client Schedule tab lists it.</summary>
    Private Shared Function ScheduleTimes(ByVal Day As Date) As List(Of String)
        ' The steps run in this order: select main tab 1, load and show client 2, narrow the range
        ' to the single Day, then open client tab 3. DoEvents lets the queued UI events run so the
        ' grid is filled before it is read.
        FMain.TBMain.SelectedTab = FMain.TBMain.Tabs(1)
        Client.GetClient(2)
        Client.PopulateClientScreen(FMain)
        FMain.CmClientStart.Value = Day
        FMain.CmClientEnd.Value = Day
        FMain.TBClient.SelectedTab = FMain.TBClient.Tabs(3)
        Application.DoEvents()
        Dim S As DataGridView = FMain.GRClientSchedule
        ' Returns each row's Time cell in grid order, for example "09:00 AM", so the caller's
        ' assertion checks the display order as well as the contents.
        Return S.Rows.Cast(Of DataGridViewRow).Select(Function(R) CStr(R.Cells("Time").Value)).ToList()
    End Function

    <Fact>
    Public Sub TheClientScheduleListsADayInTimeOrder()
        Using M As New ManageEnv
            M.AddClient(2, "Carl Client")
            AddSession(M)
            Dim Day = Date.Today.AddDays(3)
            ' The 17:00 session is booked before the 09:00 one, so a grid kept in insertion order
            ' would list "05:00 PM" first and fail.
            For Each H In {17, 9}
                Book(M, Day, H)
            Next
            M.LoggedIn().OpenMain()
            Assert.Equal({"09:00 AM", "05:00 PM"}, ScheduleTimes(Day))
        End Using
    End Sub

    ' A session whose product was deleted since has no session name for its summary row: the
    ' schedule says so, still lists the sessions, and the program goes on.
    <Fact>
    Public Sub ASessionOfADeletedProductIsToldAndStillListed()
        Using M As New ManageEnv
            M.AddClient(2, "Carl Client")
            AddSession(M)
            Dim Day = Date.Today.AddDays(3)
            Book(M, Day, 9)
            ' No Items row exists for ItemId 2, because AddSession adds only item 1. Both times
            ' must still be listed, and a message starting "Err in DataSourceChanged" must be
            ' raised.
            Book(M, Day, 17, ItemId:=2)
            M.LoggedIn().OpenMain()
            Assert.Equal({"09:00 AM", "05:00 PM"}, ScheduleTimes(Day))
            Assert.Contains(M.Messages, Function(T) T.StartsWith("Err in DataSourceChanged"))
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
            ' Three adds with one removal in between: two breaks are added, row 0 is selected and
            ' removed, then a third is added, which leaves two breaks. Each add opens FmAddPrice.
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
            ' Three FmAddPrice handlers are registered in the order 5, 10, 20, one for each add
            ' click. Each lambda keeps its own Q, so the first break priced is 200 for 5.
            For Each Q In {5, 10, 20}
                D.On(Of FmAddPrice)(Sub(F)
                                        F.EnPrice.Value = 40D * Q
                                        F.EnNumber.Text = Q.ToString
                                        F.PBOk.PerformClick()
                                    End Sub)
            Next
            FMain.PBAddItem.PerformClick()
            ' Pending 0 means the FmItems handler and all three FmAddPrice handlers were used.
            Assert.Equal(0, D.Pending)
            Assert.Empty(M.Messages)
            Const Prices = "from ItemPrices where ItemId = (Select ItemId from Items where Name = 'Ten Pack')"
            ' The count and the distinct PriceId count must both be 3, so no two breaks share an
            ' id even though one was removed between adds.
            Assert.Equal(3, CInt(M.Value("Select Count(*) " & Prices)))
            Assert.Equal(3, CInt(M.Value("Select Count(Distinct PriceId) " & Prices)))
        End Using
    End Sub

End Class
