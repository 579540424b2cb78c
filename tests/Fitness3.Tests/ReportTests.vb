Imports System.IO
' The cover report (RPCover) as the Reports tab makes it for a client: previewed in FmReport and
' exported from its toolbar, printed to the PDF printer and exported from the tab.
Public Class ReportTests
    Implements IDisposable
    Private ReadOnly Env As New TestEnv
    Private ReadOnly D As New Dialogs

    ''' <summary>
    ''' Sets the facility details the cover prints, starts with a first user, adds a client, opens
    ''' tab 12 and ticks only the cover report, so every test starts from there.
    ''' </summary>
    Public Sub New()
        Licensed(0, 15, 17, 18)
        Settings(Env)
        ' These settings are written under the program's registry section before Start reads them.
        For Each S As String() In {({"Facility", "Harbor Fitness Lab"}), ({"Address1", "12 Quay Road"}), ({"City", "Porton"}), ({"State", "ME"}), ({"Zip", "04101"}), ({"Phone", "555-0142"})}
            SaveSetting(FMTITLE, FmStart.REGSECTION, S(0), S(1))
        Next
        D.Drive.Enqueue(NewUser("Pat Lee", "pat", "secret"))
        Start()
        DBExecute("Update Practitioner set Email = ? where Practitioner_Name = ?", "pat@harbor.test", "Pat Lee")
        D.Drive.Enqueue(NewClient("Ann Smith"))
        FMain.PBAdd.PerformClick()
        ' Pump waits until the new client is loaded.
        Pump(Function() Not FMain.NoClient)
        FMain.TBMain.SelectedTab = FMain.TBMain.Tabs(12)
        FMain.CBCoverReport.Checked = True
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        D.Dispose()
        Finish()
        Env.Dispose()
    End Sub

    ''' <summary>
    ''' This is the text expected on the cover: the client, the trainer and email, and the facility,
    ''' with city, state and zip joined as "City, ST Zip".
    ''' </summary>
    Private Shared Sub HoldsTheCover(ByVal T As String)
        Assert.Contains("Ann Smith", T)
        Assert.Contains("Pat Lee", T)
        Assert.Contains("pat@harbor.test", T)
        Assert.Contains("Harbor Fitness Lab", T)
        Assert.Contains("Porton, ME 04101", T)
        Assert.Contains("Phone: 555-0142", T)
    End Sub

    <Fact>
    Public Sub TheCoverIsPreviewedAndExportedFromTheViewer()
        Dim Pdf As String = Env.Folder & "viewer.pdf"
        Dim Pages As Integer = -1
        ' SaveAs is queued inside the viewer's action, so it answers the save dialog that the
        ' Export button opens next.
        D.Drive.Enqueue(Sub(F As Form)
                            Dim R As FmReport = CType(F, FmReport)
                            Pages = R.ARV.Document.Pages.Count
                            D.Drive.Enqueue(SaveAs(Pdf))
                            Dim Bar As ToolStrip = R.ARV.Controls.OfType(Of ToolStrip).First
                            ' The toolbar button is found by its text, mnemonic ampersand
                            ' included.
                            Bar.Items.Cast(Of ToolStripItem).First(Function(T) T.Text = "&Export to PDF...").PerformClick()
                            R.Close()
                        End Sub)
        FMain.PBViewReports.PerformClick()
        Assert.Equal(1, Pages)
        HoldsTheCover(PdfText(Pdf))
        ' No message box was shown along the way.
        Assert.Empty(D.Said)
    End Sub

    <Fact>
    Public Sub TheCoverIsPrintedAndExported()
        ' Since is taken a second early, so a PDF stamped within the same second still counts.
        Dim Since As Date = Now.AddSeconds(-1)
        D.Drive.Enqueue(PrintOK())
        FMain.PBPrintReports.PerformClick()
        HoldsTheCover(PrintedText(Since))

        Dim Pdf As String = Env.Folder & "cover.pdf"
        D.Drive.Enqueue(SaveAs(Pdf))
        FMain.PBExportReports.PerformClick()
        ' Exporting from the tab shows a single "Done" message.
        Assert.Equal({"Done"}, D.Said)
        HoldsTheCover(PdfText(Pdf))
    End Sub

    ' Nothing ticked: the tab asks for a report and makes none.
    <Fact>
    Public Sub WithoutAReportTickedNothingIsMade()
        FMain.CBCoverReport.Checked = False
        FMain.PBViewReports.PerformClick()
        Assert.Equal({"Please select a report"}, D.Said)
    End Sub
End Class
