''' <summary>
''' Prints one client's goals created between the report's start and end dates, each marked Achieved
''' or Not Achieved, with a subreport of that goal's tests. FetchData opens the goal query on its
''' first call and advances it on later calls. Detail1_Format then reads the current goal row from
''' the shared DsGoals, queries its tests to decide achievement, and attaches the subreport.
''' ReportEnd closes the recordset. rptSettings must be assigned before the report runs, since every
''' handler reads its client, dates and page settings.
''' </summary>
Public Class RPSummary
    Public rptSettings As CReport
    ''' <summary>
    ''' Goal recordset shared by FetchData, which moves it, and Detail1_Format, which reads its
    ''' current row. It is created on the first fetch and released in ReportEnd.
    ''' </summary>
    Dim DsGoals As CADORecordset
    Private Sub RPSummary_ReportStart(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ReportStart
        rptSettings.GetMargins(Document.Printer.PrinterSettings, Me.PageSettings)
    End Sub
    Private Sub RPSummary_ReportEnd(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ReportEnd
        ' The recordset is Nothing if no fetch happened. Resetting it to Nothing makes FetchData
        ' reopen the query if the report runs again.
        If Not DsGoals Is Nothing Then
            DsGoals.Close()
            DsGoals = Nothing
        End If
    End Sub
    ''' <summary>
    ''' The first call only opens the goal query, so its first row is printed; later calls advance.
    ''' With no goals, one detail still prints, showing the "No Goals" text.
    ''' </summary>
    Private Sub RPSummary_FetchData(ByVal sender As Object, ByVal eArgs As DataDynamics.ActiveReports.ActiveReport.FetchEventArgs) Handles Me.FetchData
        Dim SQL As String
        If DsGoals Is Nothing Then
            SQL = "Select Goals.GoalId, Goals.GoalCode, Description, Status from ClientGoals, Goals where "
            ' The end date is given the last second of its day, so goals created at any time on
            ' the end day are still included. The dates are formatted in en-US month/day order
            ' inside # delimiters, so the query text does not depend on the machine's culture.
            SQL = SQL & "ClientId = " & rptSettings.Client.ClientId.ToString & " and Goals.GoalId = ClientGoals.GoalId "
            SQL = SQL & "and Goals.GoalCode = ClientGoals.GoalCode and ClientGoals.CreateDate <= #"
            SQL = SQL & rptSettings.EndDate.ToString("MM/dd/yyyy", System.Globalization.CultureInfo.GetCultureInfo("en-US").DateTimeFormat) & " 11:59:59 PM# and ClientGoals.CreateDate >= #"
            SQL = SQL & rptSettings.StartDate.ToString("MM/dd/yyyy", System.Globalization.CultureInfo.GetCultureInfo("en-US").DateTimeFormat) & "# "
            SQL = SQL & "order by Description "
            DsGoals = New CADORecordset
            DsGoals.Open(SQL, DB)
            eArgs.EOF = False
        Else
            ' With no goals, the first call reports EOF False and one detail prints. This second
            ' call finds the recordset already at EOF, so it does not move and ends the report.
            If DsGoals.EOF = False Then DsGoals.MoveNext()
            eArgs.EOF = DsGoals.EOF
        End If
    End Sub
    Private Sub PageHeader1_Format(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PageHeader1.Format
        EnDate.Text = Format(Date.Now, "short date")
        ' A value of -1 uses the report's own page number. Otherwise rptSettings.Page is a counter
        ' kept outside this report, and each header continues from its last value.
        If rptSettings.Page = -1 Then
            EnPage.Text = PageNumber.ToString
        Else
            rptSettings.Page = rptSettings.Page + 1
            EnPage.Text = rptSettings.Page.ToString
        End If
        ImLogo.Image = rptSettings.GetLogoImage()
        LTitle.Text = "Summary for " & rptSettings.Client.Name & " between " & Format(rptSettings.StartDate, "short date") & " and " & Format(rptSettings.EndDate, "short date")
    End Sub
    Private Sub Detail1_Format(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Detail1.Format
        Dim SQL As String
        Dim DsTests As New CADORecordset
        Dim Achieved As Boolean = False
        Dim SubRpt As RPSubSummaryTests
        Dim TestId As Int16 = -1
        Dim TestCode As String = ""
        ' DsGoals can only be at EOF here when the goal query returned no rows.
        If DsGoals.EOF = True Then
            EnGoal.Text = "No Goals found for this client."
            LGoal.Visible = False
        Else
            SQL = "Select ClientTests.TestId, ClientTests.TestCode, Value, Goal, TestDirectionUp, "
            SQL = SQL & "ClientTests.CreateDate from ClientTests, GoalTests where "
            SQL = SQL & "GoalTests.TestId = ClientTests.TestId and GoalTests.TestCode = "
            SQL = SQL & "ClientTests.TestCode and GoalId = " & DsGoals("GoalId").value.ToString & " and "
            ' Doubling single quotes keeps a goal code containing a quote from ending the SQL
            ' string literal.
            SQL += "GoalCode = '" & Replace(Convert.ToString(DsGoals("GoalCode").value), "'", "''") & "' and GoalTests.TestCode + "
            ' Excludes the test whose code and id concatenate to 'E53'.
            SQL = SQL & "cstr(GoalTests.TestId) <> 'E53' and ClientTests.ClientId = " & rptSettings.Client.ClientId.ToString
            SQL &= " order by ClientTests.TestId, "
            ' Rows are grouped per test with the newest first, so the first row of each group is
            ' that test's latest result.
            SQL &= "ClientTests.TestCode, ClientTests.CreateDate DESC"
            DsTests.Open(SQL, DB)
            If DsTests.EOF = True Then
                ' With no linked tests, the stored status decides, and only "A" counts as
                ' achieved.
                If DsGoals.Fields("Status").value = "A" Then
                    EnGoal.Text = DsGoals("Description").value & "  (Achieved)"
                Else
                    EnGoal.Text = DsGoals("Description").value & "  (Not Achieved)"
                End If
                DsTests.Close()
                SubTests.Visible = False
            Else
                SubTests.Visible = True
                While DsTests.EOF = False
                    ' Only the first (newest) row of each test is judged. Older rows of the same
                    ' test keep its result, and the loop exits at the first test that fails. So a
                    ' goal is achieved only if every test's latest value meets its goal.
                    If TestId <> DsTests.Fields("TestId").value Or TestCode <> DsTests.Fields("TestCode").value Then
                        ' AndAlso binds looser than And, so a null Goal skips both comparisons and
                        ' counts as not achieved. Example: an upward test with Value 50 and Goal
                        ' 45 is achieved, while a downward test with the same numbers is not.
                        If Not IsDBNull(DsTests.Fields("Goal").value) AndAlso DsTests.Fields("Value").value >= DsTests.Fields("Goal").value And DsTests.Fields("TestDirectionUp").value Then
                            Achieved = True
                        ElseIf Not IsDBNull(DsTests.Fields("Goal").value) AndAlso DsTests.Fields("Value").value <= DsTests.Fields("Goal").value And Not DsTests.Fields("TestDirectionUp").value Then
                            Achieved = True
                        Else
                            Achieved = False
                        End If
                        TestId = DsTests.Fields("TestId").value
                        TestCode = DsTests.Fields("TestCode").value
                    End If
                    If Achieved = False Then
                        Exit While
                    End If
                    DsTests.MoveNext()
                End While
                DsTests.Close()
                EnGoal.Text = DsGoals("Description").value
                If Achieved = True Then
                    EnGoal.Text += "  (Achieved)"
                Else
                    EnGoal.Text += "  (Not Achieved)"
                End If
                ' The subreport gets the goal and client keys to load its own test rows.
                SubRpt = New RPSubSummaryTests
                SubRpt.GoalId = DsGoals("GoalId").value
                SubRpt.GoalCode = DsGoals("GoalCode").value
                SubRpt.ClientId = rptSettings.Client.ClientId
                SubTests.Report = SubRpt
            End If
        End If
    End Sub
    Private Sub PageFooter1_Format(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PageFooter1.Format
        ' Refreshed on each page footer from GetReg with key "Facility" and from
        ' Security.Practitioner.
        LFacility.Text = GetReg("Facility", "")
        EnProvidedBy.Text = Security.Practitioner
    End Sub
End Class
