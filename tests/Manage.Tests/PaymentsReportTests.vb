Imports System.IO
Imports System.Text.RegularExpressions
Imports Xunit

' The payments report of the Revenue Summary tab (RPPayments): previewed, printed to the PDF
' printer (cups-pdf writes each job into ~/PDF of the job's user) and exported as PDF.
Public Class PaymentsReportTests
    Implements IDisposable

    Private ReadOnly M As New ManageEnv
    ''' <summary>
    ''' Day and the day after form the report's range: the first two payments fall inside it, and
    ''' the third, from an earlier month, does not.
    ''' </summary>
    Private ReadOnly Day As New Date(2026, 3, 10)

    Public Sub New()
        For Each C In {"2, '2', 'Carl Client'", "3, '3', 'Dana Doe'"}
            M.Exec("Insert into Client (ClientId, ClientPTId, Name, Gender, Height, Status, CreateDate, StartDate, Practitioner_Code, HeightUnitsCode, DOB) " &
                   "Values (" & C & ", 'F', 65, 'A', #01/01/2020#, #01/01/2020#, 2, 2, #01/01/1980#)")
        Next
        ' Code C prints as Cash and code H prints with its check number as "Check # 1001", as the
        ' assertions expect. The V payment lies outside the range.
        M.Exec("Insert into Payments (ClientId, PaymentId, PaymentDate, Amount, PaymentCode, CheckNumber) Values (2, 1, #03/10/2026 09:15:00#, 45.5, 'C', Null)")
        M.Exec("Insert into Payments (ClientId, PaymentId, PaymentDate, Amount, PaymentCode, CheckNumber) Values (3, 1, #03/11/2026 17:40:00#, 120, 'H', '1001')")
        M.Exec("Insert into Payments (ClientId, PaymentId, PaymentDate, Amount, PaymentCode, CheckNumber) Values (3, 2, #02/01/2026#, 99.99, 'V', Null)")
        M.LoggedIn().OpenMain()
        Dim Tabs = FMain.TBMain
        ' The tab is picked by its text, not by its index.
        Tabs.SelectedTab = Tabs.Tabs.Cast(Of Infragistics.Win.UltraWinTabControl.UltraTab).First(Function(T) T.Text = "Revenue Summary")
        FMain.EnPaymentStart.Value = Day
        FMain.EnPaymentEnd.Value = Day.AddDays(1)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        M.Dispose()
    End Sub

    Private Shared Function PdfText(ByVal File As String) As String
        ' -layout keeps each report row on one line, and "-" sends the text to standard output.
        Dim P As New ProcessStartInfo("pdftotext", "-layout """ & File & """ -") With {.UseShellExecute = False, .RedirectStandardOutput = True}
        Using Pr = Process.Start(P)
            ' Reading all the output before WaitForExit keeps a full output pipe from stalling
            ' pdftotext.
            Dim T = Pr.StandardOutput.ReadToEnd()
            Pr.WaitForExit()
            Return T
        End Using
    End Function

    Private Shared Sub HoldsTheRangesPayments(ByVal T As String)
        ' (.|\n)* lets the range's end date sit on a later line than its start date.
        Assert.Matches("Payments from 3/10/2026(.|\n)*through 3/11/2026", T)
        Assert.Matches("3/10/2026 +Carl Client +\$45\.50 +Cash", T)
        Assert.Matches("3/11/2026 +Dana Doe +\$120\.00 +Check # 1001", T)
        ' 45.50 + 120.00 = 165.50; the 99.99 payment must add nothing.
        Assert.Matches("Total: +\$165\.50", T)
        Assert.DoesNotContain("99.99", T)
    End Sub

    ''' <summary>RPPayments run as CReport makes it, exported as PDF, as text.</summary>
    Private Function Exported(ByVal Settings As CReport) As String
        Dim Pdf = Path.Combine(M.Env.Folder, "report.pdf")
        ' Call is needed to invoke a method on a New expression as a statement.
        Call New DataDynamics.ActiveReports.Export.Pdf.PdfExport().Export(Settings.GetReport().Document, Pdf)
        Return PdfText(Pdf)
    End Function

    <Fact>
    Public Sub ThePaymentsReportIsPreviewedPrintedAndExported()
        FMain.PBViewPayment.PerformClick()
        ' Single fails unless exactly one preview form is open.
        Dim Preview = Application.OpenForms.OfType(Of FmPreview)().Single()
        ' Lets the preview take in the report's pages before they are counted.
        Application.DoEvents()
        Dim Doc = Preview.VR.Document
        Assert.Equal(1, Doc.Pages.Count)

        Dim Pdf = Path.Combine(M.Env.Folder, "preview.pdf")
        Call New DataDynamics.ActiveReports.Export.Pdf.PdfExport().Export(Doc, Pdf)
        HoldsTheRangesPayments(PdfText(Pdf))
        Preview.Close()

        ' Taken a second before the click, so it precedes the print job.
        Dim Since = Date.Now.AddSeconds(-1)
        FMain.PBPrintPayment.PerformClick()
        HoldsTheRangesPayments(PrintedText(Since))
        Assert.Empty(M.Messages)
    End Sub

    ''' <summary>A client's report lists all of the client's payments whatever their date, on as many
    ''' pages as they need, each page with its heading, the total once at the end.</summary>
    <Fact>
    Public Sub AClientsPaymentsReportListsAllTheirPaymentsOverPages()
        ' Adds 78 payments of 10.00 (ids 3 to 80), all dated outside the payment range. With the
        ' 120.00 and 99.99 payments, the total is 780 + 120 + 99.99 = 999.99.
        For I = 3 To 80
            M.Exec("Insert into Payments (ClientId, PaymentId, PaymentDate, Amount, PaymentCode, CheckNumber) Values (3, " & I & ", #01/15/2025#, 10, 'M', Null)")
        Next
        Dim T = Exported(New CReport With {.Client = New CClient(3), .rptPayments = True})
        ' pdftotext ends each page with a form feed (character 12); the empty piece after the last
        ' page is dropped.
        Dim Pages = T.Split(ChrW(12)).Where(Function(P) P.Trim() <> "").ToList()
        Assert.Equal(2, Pages.Count)
        Assert.All(Pages, Sub(P) Assert.Contains("Payments for Dana Doe", P))
        Assert.Contains("Page 2", Pages(1))
        Assert.Equal(78, Regex.Matches(T, "1/15/2025 +Dana Doe +\$10\.00 +MasterCard").Count)
        Assert.Matches("2/1/2026 +Dana Doe +\$99\.99 +Visa", T)
        Assert.DoesNotContain("Carl Client", T)
        Assert.Matches("Total: +\$999\.99", Pages(1))
        Assert.DoesNotContain("Total:", Pages(0))
    End Sub

End Class
