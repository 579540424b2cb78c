Imports Xunit

' Admin › Network & Licensing with the data tools shown (Alt+Z): Merge Clients and Fix Apps.
Public Class MergeFixAppsTests
    Inherits ManageTest

    ''' <summary>
    ''' Client 2 is the one kept and client 3 the one merged away in the merge tests.
    ''' </summary>
    Public Sub New()
        M.AddClient(2, "Carl Client")
        M.AddClient(3, "Sam Source")
    End Sub

    ''' <summary>
    ''' Logs in, opens the admin tab (6) on the Network &amp; Licensing page, and raises Alt+Z on
    ''' the admin tab control to show PBMerge and PBAdminFix. DoEvents lets that finish before a
    ''' button is clicked.
    ''' </summary>
    Private Sub OpenTools()
        M.LoggedIn().OpenMain()
        FMain.TBMain.SelectedTab = FMain.TBMain.Tabs(6)
        FMain.TBAdmin.SelectedTab = FMain.UltraTabPageControl14.Tab
        Dialogs.Raise(FMain.TBAdmin, "OnKeyDown", New KeyEventArgs(Keys.Alt Or Keys.Z))
        Application.DoEvents()
    End Sub

    <Fact>
    Public Sub MergingMovesTwoPurchasesAndTwoPaymentsToTheKeptClient()
        For I = 1 To 2
            ' Purchase and payment ids 1 and 2, all for client 3, give each table two rows to
            ' move.
            M.Exec("Insert into Purchases (ClientId, PurchaseId, ItemId, PriceId, [DateTime], Description, Price, Quantity, Tax) Values (3, " & I & ", -1, -1, #01/02/2024#, 'Towel', 5, 1, 0)")
            M.Exec("Insert into Payments (ClientId, PaymentId, PaymentDate, Amount, PaymentCode) Values (3, " & I & ", #01/02/2024#, 5, 'C')")
        Next
        For Each Id In {"2", "3"}    ' the InputBoxes: client to keep, client to remove
            ' Each Drive.On answers one InputBox: its first text box gets the id and OK is
            ' pressed. A Pending of 0 after the click shows both answers were used.
            Drive.On(Of Form)(Sub(F)
                                  F.Controls.OfType(Of TextBox)().First().Text = Id
                                  F.Controls.OfType(Of Button)().First(Function(B) B.Text.Replace("&", "") = "OK").PerformClick()
                              End Sub)
        Next
        OpenTools()
        FMain.PBMerge.PerformClick()
        Assert.Equal(0, Drive.Pending)
        Assert.Equal(2, CInt(M.Value("Select Count(*) from Purchases where ClientId = 2")))
        Assert.Equal(2, CInt(M.Value("Select Count(*) from Payments where ClientId = 2")))
        ' Client 3's row is gone, while its four rows now count under client 2.
        Assert.Equal(0, CInt(M.Value("Select Count(*) from Client where ClientId = 3")))
    End Sub

    <Fact>
    Public Sub MergingAClientIntoItselfKeepsTheClientAndItsPurchase()
        M.Exec("Insert into Purchases (ClientId, PurchaseId, ItemId, PriceId, [DateTime], Description, Price, Quantity, Tax) Values (3, 1, -1, -1, #01/02/2024#, 'Towel', 5, 1, 0)")
        ' The same id is given for keeping and for removing, so the merge must leave client 3 and
        ' its purchase in place.
        For Each Id In {"3", "3"}
            Drive.On(Of Form)(Sub(F)
                                  F.Controls.OfType(Of TextBox)().First().Text = Id
                                  F.Controls.OfType(Of Button)().First(Function(B) B.Text.Replace("&", "") = "OK").PerformClick()
                              End Sub)
        Next
        OpenTools()
        FMain.PBMerge.PerformClick()
        Assert.Equal(0, Drive.Pending)
        Assert.Equal(1, CInt(M.Value("Select Count(*) from Purchases where ClientId = 3")))
        Assert.Equal(1, CInt(M.Value("Select Count(*) from Client where ClientId = 3")))
    End Sub

    <Fact>
    Public Sub OneFixAppsRunRestoresAnItemLinkAndAClientLink()
        M.Exec("Insert into Items (ItemId, Name, ItemCode, AttendanceCode, CalendarColor, Duration, MinSize, MaxSize, VisibleFlag) " &
               "Values (1, 'Haircut', 'S', 'Y', -16744448, 60, 1, 1, True)")
        For Each K In {"1", "2"}
            ' The two appointments are alike except for DataKey; each is given only one of its two
            ' link rows below.
            M.Exec("Insert into Appointments (Subject, StartDateTime, EndDateTime, OwnerKey, DataKey) Values ('Carl Client - Haircut', #01/02/2024 09:00#, #01/02/2024 10:00#, '2', '" & K & "')")
        Next
        ' Appointment 1 has lost its item link, appointment 2 its client link.
        M.Exec("Insert into AppointmentClients (DataKey, ClientId, StartDate, EndDate) Values ('1', 2, #01/02/2024 09:00#, #1/1/2099#)")
        M.Exec("Insert into AppointmentData (DataKey, ItemId) Values ('2', 1)")
        OpenTools()
        ' A single click of PBAdminFix must restore both missing link rows.
        FMain.PBAdminFix.PerformClick()
        Assert.Equal(1, CInt(M.Value("Select Count(*) from AppointmentData where DataKey = '1' and ItemId = 1")))
        Assert.Equal(1, CInt(M.Value("Select Count(*) from AppointmentClients where DataKey = '2' and ClientId = 2")))
        ' This text was kept by ManageEnv's answerer when it closed the message box.
        Assert.Contains("Done. Please restart the program.", M.Messages)
    End Sub

End Class
