Imports System.Reflection
Imports Xunit

' The reports CReport.GetReport puts together, over a client with a purchase, an invoice, a
' payment and a membership.
Public Class ReportTests
    Implements IDisposable

    Private ReadOnly M As New ManageEnv
    ''' <summary>
    ''' The escaped slashes give a literal "/" whatever the culture's date separator, so Today fits
    ''' the month-first #...# literals below.
    ''' </summary>
    Private ReadOnly Today As String = Date.Today.ToString("MM\/dd\/yyyy")

    Public Sub New()
        M.AddClient(2, "Carl Client")
        M.AddClient(3, "Dora Doe")
        ' Item 1 has two prices: one session for 50, or ten for 450.
        M.Exec("Insert into Items (ItemId, Name, ItemCode, AttendanceCode, SalesTaxType, Duration, MinSize, MaxSize, CancelFee, CalendarColor, VisibleFlag) " &
               "Values (1, 'Personal Training', 'S', 'Y', 'C', 60, 1, 1, 10, -16711936, -1)")
        M.Exec("Insert into ItemPrices (ItemId, PriceId, Quantity, Price) Values (1, 0, 1, 50)")
        M.Exec("Insert into ItemPrices (ItemId, PriceId, Quantity, Price) Values (1, 1, 10, 450)")
        ' Client 2's purchase is on invoice 1000: 450 at a tax of 0.05 makes 22.50 tax, 472.50 in
        ' all, which is the invoice's Amount.
        M.Exec("Insert into Purchases (ClientId, PurchaseId, ItemId, PriceId, InvoiceId, [DateTime], Description, Price, Quantity, Tax) " &
               "Values (2, 1, 1, 1, 1000, #" & Today & "#, 'Personal Training x10', 450, 1, 0.05)")
        ' Client 3's purchase, 2 × 50 = 100, is on invoice 1001, whose status 'V' the sales test
        ' treats as void.
        M.Exec("Insert into Purchases (ClientId, PurchaseId, ItemId, PriceId, InvoiceId, [DateTime], Description, Price, Quantity, Tax) " &
               "Values (3, 1, 1, 0, 1001, #" & Today & "#, 'Personal Training', 50, 2, 0)")
        ' 472.50 less the partial payment of 100 leaves the 372.50 the invoice shows as due.
        M.Exec("Insert into Invoices (InvoiceId, ClientId, CreateDate, LastPrintDate, InvoiceStatus, Amount, PartialPayment) Values (1000, 2, #" & Today & "#, #" & Today & "#, 'A', 472.5, 100)")
        M.Exec("Insert into Invoices (InvoiceId, ClientId, CreateDate, LastPrintDate, InvoiceStatus, Amount, PartialPayment) Values (1001, 3, #" & Today & "#, #" & Today & "#, 'V', 100, 0)")
        M.Exec("Insert into Payments (ClientId, PaymentId, PaymentDate, Amount, PaymentCode) Values (2, 1, #" & Today & "#, 100, 'C')")
        ' The membership fee of 60 runs across today, so the membership is current for the
        ' reports.
        M.Exec("Insert into Membership (ClientId, MembershipId, Description, Fee, StartDate, EndDate) Values (3, 1, 'Gold', 60, #01/01/2020#, #01/01/2030#)")
        M.LoggedIn().OpenMain()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        M.Dispose()
    End Sub

    Private Function Run(ByVal ParamArray Flags() As String) As DataDynamics.ActiveReports.ActiveReport3
        ' Every run covers the last 30 days up to today, invoice 1000 and client 2. A flag name
        ' that is not a public field of CReport makes GetField return Nothing, and the call then
        ' throws.
        Dim R As New CReport With {.StartDate = Date.Today.AddDays(-30), .EndDate = Date.Today, .InvoiceNumber = 1000, .Client = New CClient(2)}
        For Each Flag In Flags
            GetType(CReport).GetField(Flag).SetValue(R, True)
        Next
        Return R.GetReport()
    End Function

    ' All the text of a report's pages.
    Private Shared Function Text(ByVal R As DataDynamics.ActiveReports.ActiveReport3) As String
        Dim Pages As New List(Of String)
        For I = 0 To R.Document.Pages.Count - 1
            Dim P = R.Document.Pages(I)
            Pages.Add(CStr(P.GetType().GetMethod("Text", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(P, Nothing)))
        Next
        Return String.Join(vbLf, Pages)
    End Function

    <Fact>
    Public Sub EveryReportTheReportsTabOffersMakesItsPages()
        ' Any FmReportCompare shown during a run is confirmed with PBOk, so GetReport can go on.
        M.OnForm("FmReportCompare") = Sub(F) CType(F, FmReportCompare).PBOk.PerformClick()
        For Each Flag In {"rptCover", "rptInvoice", "rptActiveClientList", "rptInactiveClientList", "rptClientMailingList", "rptUnscheduledClients",
                          "rptUnpurchased", "rptCanceledClass", "rptSessionStatus", "rptSessionsByTrainer", "rptClassRoster", "rptSalesDate",
                          "rptSalesItem", "rptSalesTrainer", "rptSalesCompare", "rptPriceList", "rptClientInfo", "rptPayments",
                          "rptClientPurchases", "rptMembership", "rptSessionsByClient"}
            ' The flag serves as the failure message, naming the report that made no pages.
            Assert.True(Run(Flag).Document.Pages.Count > 0, Flag)
        Next
        Assert.Empty(M.Errors)
    End Sub

    <Fact>
    Public Sub TheInvoiceShowsItsLinesTotalsAndWhatIsOwed()
        Dim S = Text(Run("rptInvoice"))
        Assert.Contains("Invoice #1000", S)
        Assert.Contains("Carl Client", S)
        Assert.Contains("Personal Training x10", S)
        Assert.Contains(Format(450, "currency"), S)
        ' The tax line: 450 × 0.05 = 22.50.
        Assert.Contains(Format(22.5, "currency"), S)
        Assert.Contains("Amount Due: " & Format(372.5, "currency"), S)
    End Sub

    <Fact>
    Public Sub SalesLeaveVoidInvoicesOutAndAddUpByProductAndTrainer()
        ' Dora's purchase is on a void invoice; her membership fee (added when the window opened) counts.
        Dim S = Text(Run("rptSalesItem"))
        Assert.Contains("Personal Training x10", S)
        Assert.Contains("Gold fee for", S)
        ' 100 is the total of void invoice 1001, which must not appear.
        Assert.DoesNotContain(Format(100, "currency"), S)
        ' 472.50 from invoice 1000 plus the 60 membership fee gives 532.50.
        Assert.Contains(Format(532.5, "currency"), S)
        S = Text(Run("rptSalesTrainer"))
        ' Both clients were added with practitioner 2, Ann Admin.
        Assert.Contains("Ann Admin", S)
        Assert.Contains(Format(532.5, "currency"), S)
    End Sub

    <Fact>
    Public Sub ClientListsAndMembershipsListTheirClients()
        Dim S = Text(Run("rptActiveClientList"))
        Assert.Contains("Carl Client", S)
        Assert.Contains("Ann Admin", S)
        ' No client of that name is inserted here, so none may be listed.
        Assert.DoesNotContain("Sample Client", S)
        S = Text(Run("rptMembership"))
        Assert.Contains("Dora Doe", S)
        Assert.Contains("Gold", S)
        Assert.Contains(Format(60, "currency"), S)
    End Sub

End Class
