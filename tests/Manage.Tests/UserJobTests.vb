Imports System.IO
Imports System.Text.RegularExpressions
Imports Infragistics.Win.UltraWinTabControl
Imports Xunit

' Jobs as a new user meets them: the start behind the licence check, the demo copy's login, the
' schedule reports printed (read from the printer's PDF), the class roster, an envelope and the
' client's grids.
Public Class UserJobTests

    ''' <summary>A Friday ahead: a personal session at 10:00 and a yoga class at 9:00, both Ann's.</summary>
    Private ReadOnly Day As Date

    ''' <summary>
    ''' Day is the first Friday at least a week ahead. It starts seven days from today and steps one
    ''' day at a time; from a Wednesday, today plus seven is a Wednesday and two steps reach the
    ''' Friday after it.
    ''' </summary>
    Public Sub New()
        Day = Date.Today.AddDays(7)
        While Day.DayOfWeek <> DayOfWeek.Friday
            Day = Day.AddDays(1)
        End While
    End Sub

    ''' <summary>
    ''' Builds a fresh environment with client 2 at a full address and two items, a one-person
    ''' session and a class of up to ten. It adds two appointments on Day, each tied to its item,
    ''' staff member 2 and client 2, then logs in and opens the main window. The caller owns the
    ''' result and must dispose it.
    ''' </summary>
    Private Function Booked() As ManageEnv
        Dim M As New ManageEnv
        M.AddClient(2, "Carl Client")
        M.Exec("Update Client set Address1 = '1 Main St', City = 'Porton', State = 'ME', Zip = '04101' where ClientId = 2")
        M.Exec("Insert into Items (ItemId, Name, ItemCode, AttendanceCode, CalendarColor, Duration, MinSize, MaxSize, VisibleFlag) Values (1, 'Personal Session', 'S', 'Y', -16744448, 60, 1, 1, True)")
        M.Exec("Insert into Items (ItemId, Name, ItemCode, AttendanceCode, CalendarColor, Duration, MinSize, MaxSize, VisibleFlag) Values (2, 'Yoga Class', 'C', 'Y', -256, 60, 1, 10, True)")
        ' Each string packs DataKey|Subject|start hour|ItemId. For example, "2|Yoga Class|9|2"
        ' gives DataKey '2' and subject Yoga Class, running 9:00 to 10:00 on Day, on item 2.
        For Each A In {"1|Carl Client - Personal Session|10|1", "2|Yoga Class|9|2"}
            Dim F = A.Split("|"c), At = Day.AddHours(CInt(F(2)))
            ' The escaped slashes keep the culture's date separator out of the Jet #MM/dd/yyyy
            ' HH:mm# literal.
            M.Exec("Insert into Appointments (Subject, StartDateTime, EndDateTime, OwnerKey, DataKey) Values ('" & F(1) & "', #" &
                   At.ToString("MM\/dd\/yyyy HH:mm") & "#, #" & At.AddHours(1).ToString("MM\/dd\/yyyy HH:mm") & "#, '2', '" & F(0) & "')")
            ' The three link rows share the appointment's DataKey, and the client link spans 2000
            ' to 2099 so Day falls inside it.
            M.Exec("Insert into AppointmentData (DataKey, ItemId) Values ('" & F(0) & "', " & F(3) & ")")
            M.Exec("Insert into AppointmentStaff (DataKey, Practitioner_Code) Values ('" & F(0) & "', 2)")
            M.Exec("Insert into AppointmentClients (DataKey, ClientId, StartDate, EndDate) Values ('" & F(0) & "', 2, #01/01/2000#, #01/01/2099#)")
        Next
        M.LoggedIn().OpenMain()
        Return M
    End Function

    ''' <summary>
    ''' Tab captions double an ampersand to show one, so "&amp;&amp;" is folded to "&amp;" before
    ''' comparing. First throws if no caption matches, and DoEvents lets the selection handlers run
    ''' before the caller goes on.
    ''' </summary>
    Private Shared Sub Open(ByVal Tab As String)
        Dim Tabs = FMain.TBMain
        Tabs.SelectedTab = Tabs.Tabs.Cast(Of UltraTab).First(Function(T) T.Text.Replace("&&", "&") = Tab)
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Client 2 is loaded and shown before the inner tab is chosen, because the client tabs fall
    ''' back to the first one while no client is chosen.
    ''' </summary>
    Private Shared Sub OpenClient(ByVal Inner As Integer)
        Open("Clients")
        Client.GetClient(2)
        Client.PopulateClientScreen(FMain)
        FMain.TBClient.SelectedTab = FMain.TBClient.Tabs(Inner)
        Application.DoEvents()
    End Sub

    ''' <summary>The text of the printer's PDF written from Since on that holds Mark (other tests
    ''' print into the same folder, even the same file); its page size in Size.</summary>
    Private Shared Function PrintedWith(ByVal Since As Date, ByVal Mark As String, Optional ByRef Size As String = Nothing) As String
        ' The PDF folder sits in the user's home directory, taken as the sixth colon-separated
        ' field of the user's /etc/passwd entry.
        Dim Dir = Path.Combine(File.ReadAllLines("/etc/passwd").First(Function(L) L.StartsWith(Environment.UserName & ":")).Split(":"c)(5), "PDF")
        ' Polls up to 120 rounds with a 250 ms pause each, so it waits at least 30 seconds before
        ' giving up.
        For I = 1 To 120
            If Directory.Exists(Dir) Then
                ' Only non-empty files last written at or after Since are read, so output from
                ' earlier prints is skipped unless it was rewritten.
                For Each F In Directory.GetFiles(Dir, "*.pdf").Where(Function(X) File.GetLastWriteTime(X) >= Since AndAlso New FileInfo(X).Length > 0)
                    ' Waits half a second before each read, so a file still being written has time
                    ' to finish.
                    Threading.Thread.Sleep(500)
                    Dim T = PdfText(F)
                    If T.Contains(Mark) Then
                        ' Size is the rest of pdfinfo's "Page size:" line after its 10-character
                        ' label, trimmed.
                        Dim P As New ProcessStartInfo("pdfinfo", """" & F & """") With {.UseShellExecute = False, .RedirectStandardOutput = True}
                        Using Pr = Process.Start(P)
                            Size = Pr.StandardOutput.ReadToEnd().Split(CChar(vbLf)).First(Function(L) L.StartsWith("Page size:")).Substring(10).Trim()
                        End Using
                        Return T
                    End If
                Next
            End If
            Threading.Thread.Sleep(250)
        Next
        ' Reached only when no matching file holds Mark in any round.
        Throw New TimeoutException("nothing printed with " & Mark)
    End Function

    ''' <summary>The phrases in T in this order, their words perhaps broken over lines.</summary>
    Private Shared Sub InOrder(ByVal T As String, ByVal ParamArray Phrases() As String)
        ' The escaped phrases are joined with (.|\n)*, so they must appear in this order with
        ' anything between them. Regex.Escape turns each space into "\ ", which becomes \s+; "10
        ' AM" thus matches even when split over two lines.
        Assert.Matches(String.Join("(.|\n)*", Phrases.Select(Function(P) Regex.Escape(P).Replace("\ ", "\s+"))), T)
    End Sub

    <Fact>
    Public Sub StartedBehindTheCheckItAsksForTheFirstAdministratorAndLogsIn()
        ' Staff member 2 is deleted first, and the hook fills in FmAddStaff when it opens, so pat
        ' exists before the login below is tried.
        Using M As New ManageEnv, F As New FmStart
            M.Exec("Delete from Practitioner where Practitioner_Code = 2")
            M.OnForm("FmAddStaff") = Sub(A)
                                         Dim S = CType(A, FmAddStaff)
                                         S.EnName.Text = "Pat Owner" : S.EnUserId.Text = "pat" : S.EnPassword.Text = "pw1" : S.EnPassword2.Text = "pw1" : S.EnReminder.Text = "first pet"
                                         S.PBOk.PerformClick()
                                     End Sub
            F.Show()
            Application.DoEvents()
            F.EnUserId.Text = "pat"
            F.EnPassword.Text = "pw1"
            F.PBLogin.PerformClick()
            Application.DoEvents()
            ' The login must reach a visible main window as Pat Owner, with no messages and no
            ' errors on the way.
            Assert.True(FMain IsNot Nothing AndAlso FMain.Visible)
            Assert.Equal("Pat Owner", GlobalPractitioner)
            Assert.Empty(M.Messages)
            Assert.Empty(M.Errors)
        End Using
    End Sub

    <Fact>
    Public Sub TheDemoCopyLogsInAsTheSampleTrainer()
        ' A demo environment takes the login "sample" with an empty password.
        Using M As New ManageEnv(Demo:=True), F As New FmStart
            F.Show()
            Application.DoEvents()
            F.EnUserId.Text = "sample"
            F.EnPassword.Text = ""
            F.PBLogin.PerformClick()
            Application.DoEvents()
            Assert.True(FMain IsNot Nothing AndAlso FMain.Visible)
            Assert.Equal("Sample Trainer", GlobalPractitioner)
            Assert.Empty(M.Errors)
        End Using
    End Sub

    ''' <summary>Each schedule report printed holds its days, staff, hours and appointments; a
    ''' preview after the first still shows its pages.</summary>
    <Fact>
    Public Sub TheScheduleReportsPrintTheirDaysStaffHoursAndAppointments()
        Using M = Booked()
            Open("Reports & Client Retention")
            FMain.CmReportStartDate.Value = Day
            FMain.CmReportEndDate.Value = Day
            FMain.CBDailyAllStaff.Checked = True
            Dim Pages As New List(Of Integer)
            ' The hook catches each preview form. It counts the pages held in the preview
            ' control's non-public page_infos array after Refresh, then closes the form; two
            ' clicks of View must each give one page.
            M.OnForm("Form") = Sub(F)
                                   Dim Pc = F.Controls.OfType(Of PrintPreviewControl)().Single()
                                   Pc.Refresh()
                                   Pages.Add(CType(GetType(PrintPreviewControl).GetField("page_infos", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(Pc), Array).Length)
                                   F.Close()
                               End Sub
            FMain.PBViewReport.PerformClick()
            FMain.PBViewReport.PerformClick()
            Assert.Equal({1, 1}, Pages)

            ' The daily report heads its day with the full weekday, the month name and the day
            ' number.
            Dim Heading = Day.ToString("dddd, MMMM d")
            ' Since is taken just before each print so only that print's files qualify. Mark then
            ' picks the report among them, since other tests print into the same folder.
            Dim Since = Date.Now
            FMain.PBPrintReport.PerformClick()
            Dim T = PrintedWith(Since, "Daily Schedule")
            InOrder(T, Heading, "Ann Admin", "10 AM", "Carl Client - Personal Session")
            ' Each report's check box is cleared before the next one is set.
            FMain.CBDailyAllStaff.Checked = False

            FMain.CBWeeklyAllStaff.Checked = True
            Since = Date.Now
            FMain.PBPrintReport.PerformClick()
            T = PrintedWith(Since, "Weekly Schedule by")
            ' The weekly report labels the day as "Fri " and the day number; a Friday the 14th
            ' shows as "Fri 14".
            InOrder(T, "Ann Admin: Monday", "Fri " & Day.Day, "9 AM", "Yoga Class", "10 AM", "Carl Client")
            FMain.CBWeeklyAllStaff.Checked = False

            FMain.CBScheduleAllStaff.Checked = True
            Since = Date.Now
            FMain.PBPrintReport.PerformClick()
            T = PrintedWith(Since, "Weekly Schedule for All")
            InOrder(T, "Friday", "9:00 AM Yoga Class (Ann Admin)", "10:00 AM Carl Client - Personal Session (Ann Admin)")
            FMain.CBScheduleAllStaff.Checked = False

            FMain.CBClassReport.Checked = True
            Since = Date.Now
            FMain.PBPrintReport.PerformClick()
            T = PrintedWith(Since, "Class Schedule")
            InOrder(T, "Friday", "9:00 AM Yoga Class - Ann Admin")
            ' The class schedule leaves out the personal session, which is not a class item.
            Assert.DoesNotContain("Personal Session", T)

            ' Client tab 3 holds the client schedule print, whose range covers Day alone.
            OpenClient(3)
            FMain.CmClientStart.Value = Day
            FMain.CmClientEnd.Value = Day
            FMain.CBClientScheduleReport.Checked = True
            FMain.CBClientApptReport.Checked = False
            Since = Date.Now
            FMain.PBClientSchPrint.PerformClick()
            T = PrintedWith(Since, "Calendar for Carl Client")
            InOrder(T, "Friday", "9:00 AM Yoga Class - Ann Admin", "10:00 AM Carl Client - Personal Session - Ann Admin")
            Assert.Empty(M.Messages)
        End Using
    End Sub

    <Fact>
    Public Sub TheClassRosterHeadingShowsTheClassDate()
        Using M = Booked()
            Open("Reports & Client Retention")
            ' The range runs from the day before Day to the day after, so the 9:00 class falls
            ' inside it.
            FMain.CmReportStartDate.Value = Day.AddDays(-1)
            FMain.CmReportEndDate.Value = Day.AddDays(1)
            FMain.CBReportClassRoster.Checked = True
            FMain.PBViewReport.PerformClick()
            ' Exactly one preview must be open. Its viewer's document is exported to a PDF in the
            ' test folder so its text can be searched.
            Dim Preview = Application.OpenForms.OfType(Of FmPreview)().Single()
            Application.DoEvents()
            Dim Pdf = Path.Combine(M.Env.Folder, "roster.pdf")
            Call New DataDynamics.ActiveReports.Export.Pdf.PdfExport().Export(Preview.VR.Document, Pdf)
            Preview.Close()
            ' The heading joins the class name, the short weekday, the M/d/yyyy date and 9:00 AM,
            ' and the enrolled client follows it.
            Assert.Matches("Yoga Class - " & Day.ToString("ddd, M/d/yyyy") & " 9:00 AM(.|\n)*Carl Client", PdfText(Pdf))
        End Using
    End Sub

    <Fact>
    Public Sub AnEnvelopePrintsOnEnvelopePaper()
        Using M = Booked()
            ' Client tab 1 holds the envelope button; the envelope carries the address set in
            ' Booked.
            OpenClient(1)
            Dim Since = Date.Now, Size As String = Nothing
            FMain.PBClientPrintEnvelope.PerformClick()
            Assert.Empty(M.Messages)
            Dim T = PrintedWith(Since, "1 Main St", Size)
            Assert.Matches("Carl Client(.|\n)*1 Main St(.|\n)*Porton", T)
            Assert.StartsWith("684 x 29", Size)   ' 9.5 x 4.125 in
        End Using
    End Sub

    ''' <summary>Pixels of a cell that differ from the cell's own background (its text).</summary>
    Private Shared Function Inked(ByVal G As DataGridView, ByVal Row As Integer, ByVal Col As Integer) As Integer
        ' The cell rectangle is clipped to the grid's client area, so a cell that is partly hidden
        ' is sampled only where it is shown.
        Dim R = Rectangle.Intersect(G.GetCellDisplayRectangle(Col, Row, False), G.ClientRectangle)
        Using B As New Bitmap(G.Width, G.Height)
            G.DrawToBitmap(B, New Rectangle(0, 0, G.Width, G.Height))
            ' The background colour is sampled 3 px in from the cell's right edge, at mid-height.
            Dim Back = B.GetPixel(R.Right - 3, R.Y + R.Height \ 2)
            Dim N = 0
            ' Skips a 1-pixel border on each side and counts pixels whose summed RGB distance from
            ' the background exceeds 150. Black on white scores 765; a faint grid tint stays below
            ' the limit.
            For X = R.X + 1 To R.Right - 2
                For Y = R.Y + 1 To R.Bottom - 2
                    Dim C = B.GetPixel(X, Y)
                    If Math.Abs(CInt(C.R) - Back.R) + Math.Abs(CInt(C.G) - Back.G) + Math.Abs(CInt(C.B) - Back.B) > 150 Then N += 1
                Next
            Next
            Return N
        End Using
    End Function

    <Fact>
    Public Sub TheClientGridsHideTheirKeyColumnsAndShowTheirValues()
        Using M = Booked()
            M.Exec("Insert into ClientLists (ClientId, ListType, ListId, Value1, Value2) Values (2, 'P', 1, '555-0101', 'Home')")
            M.Exec("Insert into ClientLists (ClientId, ListType, ListId, Value1, Value2) Values (2, 'E', 1, 'carl@example.com', 'Home')")
            OpenClient(0)
            For Each G As DataGridView In {FMain.GRClientPhone, FMain.GRClientEmail}
                Assert.Equal({"Value1", "Value2"}, G.Columns.Cast(Of DataGridViewColumn).Where(Function(C) C.Visible).Select(Function(C) C.Name))
                ' More than 20 inked pixels shows the value is actually drawn in the cell, not
                ' only bound to it.
                Assert.True(Inked(G, 0, 0) > 20, G.Name)
                Assert.True(Inked(G, 0, 1) > 20, G.Name)
            Next

            ' The range is set to a day either side of Day before tab 3 opens, so the schedule
            ' grid loads both appointments.
            FMain.CmClientStart.Value = Day.AddDays(-1)
            FMain.CmClientEnd.Value = Day.AddDays(1)
            FMain.TBClient.SelectedTab = FMain.TBClient.Tabs(3)
            Application.DoEvents()
            Dim S As DataGridView = FMain.GRClientSchedule
            Assert.Equal({"Date", "Time", "Session Name", "Status"}, S.Columns.Cast(Of DataGridViewColumn).Where(Function(C) C.Visible).Select(Function(C) C.Name))
            Assert.Equal(2, S.Rows.Count)
        End Using
    End Sub

End Class
