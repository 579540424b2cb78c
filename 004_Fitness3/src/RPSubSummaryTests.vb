' Builds an ActiveReports subreport that lists, for one client and one goal, each test the client
' has taken with a sentence on goal progress and standing against population norms. ReportStart
' runs one joined query, keeps only the newest row per test, and fills the ARTests array, querying
' TestNorms once per kept test for the client's gender and age band. FetchData then advances
' ARTestsIndx once per detail row until it reaches ARTestsLent, and Detail1_Format copies that
' row's two strings into the text boxes. GoalId, GoalCode and ClientId must be set before the
' report starts, since both the query and the results depend on them.
#Region " "
Public Class RPSubSummaryTests

    Public GoalId As Int16
    Public GoalCode As String
    Public ClientId As Long
    ''' <summary>
    ''' Column 0 holds the test description and column 1 the status sentence; rows 0 to 1000 can be
    ''' filled.
    ''' </summary>
    Private ARTests(1000, 2) As String
    Private ARTestsLent As Int16 = 0
    ''' <summary>
    ''' Starts at -1 so the first FetchData call moves it to row 0.
    ''' </summary>
    Private ARTestsIndx As Int16 = -1

    Private Sub RPSubSummaryTests_ReportStart(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ReportStart
        Dim CurrentId As Int16 = -1
        Dim CurrentCode As String = ""
        Dim DB As CADORecordset
        Dim DB2 As CADORecordset
        Dim s As String

        DB = New CADORecordset
        DB2 = New CADORecordset

        s = "SELECT ClientTests.ClientId, GoalTests.GoalId, GoalTests.GoalCode, Tests.Description, "
        s = s & "ClientTests.TestId , ClientTests.TestCode, ClientTests.Value, "
        s = s & "ClientTests.Value2, ClientTests.Goal, ClientTests.Goal2, Gender, DOB,"
        s = s & "Tests.TestDirectionUp, ClientTests.TestDirectionUp, ClientTests.CreateDate "
        s = s & "FROM GoalTests, ClientTests, Tests, Client "
        s = s & "where ClientTests.TestCode = Tests.TestCode AND ClientTests.TestId = Tests.TestId and "
        s = s & "GoalTests.TestCode = Tests.TestCode AND GoalTests.TestId = Tests.TestId and "
        s = s & "ClientTests.ClientId = " & Me.ClientId.ToString & " and "
        s = s & "ClientTests.ClientId = Client.Clientid AND "
        s = s & "GoalTests.GoalId = " & Me.GoalId.ToString
        s = s & " and GoalTests.GoalCode = '" & Replace(Me.GoalCode, "'", "''") & "' And "
        ' Drops the single test whose code joined with its id gives 'E53'.
        s = s & "(Tests.TestCode + cstr(Tests.TestId) <> 'E53') order by "
        ' Sorting each test's rows by CreateDate descending makes the first row seen for a test
        ' its most recent result.
        s = s & "ClientTests.TestId, ClientTests.TestCode, ClientTests.CreateDate DESC "

        DB.Open(s, Module1.DB)
        While Not DB.EOF
            'testing is kind of dumb on this report, I could re-work this rpt, but 
            'hello I'm on holiday.  So, on this report we will start at todays testvalues
            'and work back
            'only gather info on most recent testing date.
            If CurrentId <> DB.Fields("TestId").value Or _
                CurrentCode <> DB.Fields("TestCode").value Then
                ARTests(ARTestsLent, 0) = DB.Fields("Description").value

                ' When a value and a goal exist, the percentage is Value/Goal for upward tests and
                ' Goal/Value otherwise, rounded to two places: value 39 and goal 100 upward gives
                ' 39%, and goal 20 and value 25 downward gives 0.8, so 80%.
                If DB.Fields("Value").value = 0 Or IsDBNull(DB.Fields("Goal").value) _
                   OrElse DB.Fields("Goal").value = 0 Then
                    ARTests(ARTestsLent, 1) = "Upon your last testing date of " & _
                        Format(DB.Fields("CreateDate").value, "short date") & _
                        " no goal and/or test value was established. "
                Else
                    'Actually I’d like to do away with the plus minus and instead say:
                    '"Upon your last testing date of 1/12/07 you have achieved 39% of your goal"
                    ARTests(ARTestsLent, 1) = "Upon your last testing date of " & _
                        Format(DB.Fields("CreateDate").value, "short date") & _
                        " you have achieved " & (Math.Round(IIf(DB.Fields("ClientTests.TestDirectionUp").value, DB.Fields("Value").value / DB.Fields("Goal").value, DB.Fields("Goal").value / DB.Fields("Value").value), 2) * 100) & "% of your goal. "
                End If

                ' Picks the gender's norm column and keeps norms at or above the 50th percentile
                ' that the client's value reaches, with age taken as the difference in calendar
                ' years between now and DOB, then lists the highest percentile first.
                s = "SELECT " & IIf(DB.Fields("Gender").value = "M", "MaleValue as Norm", "FemaleValue as Norm")
                s = s & ",Percent from TestNorms where TestId = "
                s += DB.Fields("TestId").value.ToString & " and TestCode = '" & DB.Fields("TestCode").value
                s += "' and Percent >= 50 and " & IIf(DB.Fields("Gender").value = "M", "MaleValue", "FemaleValue")
                ' The invariant culture keeps a '.' decimal point in the SQL literal whatever the
                ' machine's locale.
                s += IIf(DB.Fields("Tests.TestDirectionUp").value, " <= ", " >= ") & Convert.ToString(DB.Fields("Value").value, Globalization.CultureInfo.InvariantCulture)
                s = s & " and (DatePart('yyyy',now()) - DatePart('yyyy',#"
                ' The #...# date literal is written in month/day/year order regardless of locale.
                s = s & CDate(DB.Fields("DOB").value).ToString("MM/dd/yyyy", Globalization.CultureInfo.GetCultureInfo("en-US").DateTimeFormat)
                s = s & "#)) <= TestNorms.EndAge and (DatePart('yyyy',now()) - DatePart('yyyy',#"
                s = s & CDate(DB.Fields("DOB").value).ToString("MM/dd/yyyy", Globalization.CultureInfo.GetCultureInfo("en-US").DateTimeFormat)
                s = s & "#)) >= TestNorms.StartAge order by Percent DESC"
                DB2.Open(s, Module1.DB)
                ' If no norm qualifies, no comparison sentence is added.
                If Not DB2.EOF Then
                    While Not DB2.EOF
                        ' Skips rows until one satisfies the same direction test as the query; the
                        ' first match is the best percentile reached.
                        If Not IIf(DB.Fields("Tests.TestDirectionUp").value, _
                            DB2.Fields("Norm").value <= DB.Fields("Value").value, _
                            DB2.Fields("Norm").value >= DB.Fields("Value").value) Then
                            DB2.MoveNext()
                            If DB2.EOF Then
                                Exit While
                            End If
                        Else
                            Exit While
                        End If
                    End While
                    'would I do a cancel?
                    If DB2.EOF Then
                        ARTests(ARTestsLent, 1) = ARTests(ARTestsLent, 1) & _
                        " When compared to population norms your current results" & _
                        " for this test place you in the top 10% for your age group."
                    Else
                        ' Percentile 75 gives "top 25%"; if every row was skipped, the fixed top
                        ' 10% text above is used instead.
                        ARTests(ARTestsLent, 1) = ARTests(ARTestsLent, 1) & _
                        " When compared to population norms your current results" & _
                        " for this test place you in the top " & _
                        100 - DB2.Fields("Percent").value & "% for your age group."
                    End If
                End If
                DB2.Close()
                ARTestsLent += 1
                ' Remembering this test's key makes the older rows of the same test fail the check
                ' above and be passed over.
                CurrentId = DB.Fields("TestId").value
                CurrentCode = DB.Fields("TestCode").value
            End If
            DB.MoveNext()
        End While
        DB.Close()
    End Sub

    Private Sub RPSubSummaryTests_FetchData(ByVal sender As Object, _
                                        ByVal eArgs As DataDynamics.ActiveReports.ActiveReport.FetchEventArgs) _
                                        Handles MyBase.FetchData
        ARTestsIndx += 1
        ' With no tests collected, the first call gives 0 = 0 and the report prints no detail
        ' rows.
        If ARTestsIndx = ARTestsLent Then
            eArgs.EOF = True
        Else
            eArgs.EOF = False
        End If
    End Sub

    Private Sub Detail1_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles Detail1.Format
        ' Reads the row that the preceding FetchData call selected.
        EnTest.Text = Me.ARTests(Me.ARTestsIndx, 0)
        EnStatus.Text = Me.ARTests(Me.ARTestsIndx, 1)
    End Sub
End Class
#End Region
