''' <summary>
''' The client's goals with their state, the goal's tests with the client's latest result of each
''' up to RptSettings.EndDate, and the goal's exercises.
''' </summary>
Public Class RPClientGoals
    ''' <summary>
    ''' Must be set before the report runs, and it supplies the client and the end date.
    ''' </summary>
    Public RptSettings As CReport
    ''' <summary>
    ''' Filled on the first fetch, then read by each detail.
    ''' </summary>
    Private Goals As DataTable = Nothing
    Private Row As Integer = -1

    Private Sub RPClientGoals_ReportStart(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ReportStart
        RptSettings.GetMargins(Document.Printer.PrinterSettings, Me.PageSettings)
    End Sub

    Private Sub RPClientGoals_FetchData(ByVal sender As Object, ByVal eArgs As DataDynamics.ActiveReports.ActiveReport.FetchEventArgs) Handles Me.FetchData
        If Goals Is Nothing Then
            ' Goals join on both GoalId and GoalCode. The list is ordered by the date the goal was
            ' assigned, then by description.
            Goals = DBTable("Select Goals.GoalId, Goals.GoalCode, Description, Status, ClientGoals.CreateDate, AchievedDate from ClientGoals, Goals where " & _
                "ClientGoals.GoalId = Goals.GoalId and ClientGoals.GoalCode = Goals.GoalCode and ClientId = ? order by ClientGoals.CreateDate, Description", _
                RptSettings.Client.ClientId)
        End If
        Row += 1
        ' The first fetch never ends the report, so an empty list still prints one detail with the
        ' message below.
        eArgs.EOF = Row > 0 And Row >= Goals.Rows.Count
    End Sub

    Private Sub PageHeader1_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageHeader1.Format
        EnDate.Text = Format(Now, "short date")
        ' A Page of -1 numbers this report's own pages; otherwise the count runs on from the
        ' reports before it in a book.
        If RptSettings.Page = -1 Then
            EnPage.Text = PageNumber.ToString
        Else
            RptSettings.Page += 1
            EnPage.Text = RptSettings.Page.ToString
        End If
        ImLogo.Image = RptSettings.GetLogoImage()
        LTitle.Text = "Goals for " & RptSettings.Client.Name
        EnClient.Text = RptSettings.Client.Name
        EnId.Text = RptSettings.Client.ClientPTId
    End Sub

    Private Sub Detail1_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles Detail1.Format
        Dim G As DataRow, S As String = "", T As DataTable
        If Row >= Goals.Rows.Count Then
            EnGoal.Text = "No Goals assigned to Client"
            ' With no goal, the tests and exercises headings are hidden too.
            LTests.Visible = False
            LExercises.Visible = False
            Exit Sub
        End If
        G = Goals.Rows(Row)
        EnGoal.Text = G("Description") & ""
        ' Only Status "A" counts as achieved and shows AchievedDate. Any other status shows the
        ' start date, and a null date leaves only the word.
        If G("Status") & "" = "A" Then
            EnStatus.Text = "Achieved " & If(IsDBNull(G("AchievedDate")), "", Format(G("AchievedDate"), "short date"))
        Else
            EnStatus.Text = "Started " & If(IsDBNull(G("CreateDate")), "", Format(G("CreateDate"), "short date"))
        End If

        ' Runs once per goal. It gets the goal's tests through GoalTests, matching both TestId and
        ' TestCode.
        For Each R As DataRow In DBTable("Select Tests.TestId, Tests.TestCode, Description from Tests, GoalTests where Tests.TestId = GoalTests.TestId and " & _
            "Tests.TestCode = GoalTests.TestCode and GoalId = ? and GoalCode = ? order by Description", G("GoalId"), G("GoalCode")).Rows
            S &= If(S = "", "", vbCrLf) & R("Description")
            ' Sorting by CreateDate descending makes row 0 the latest result. Only an upper bound
            ' is set, so a result from before StartDate still counts.
            T = DBTable("Select Value, Value2, CreateDate from ClientTests where ClientId = ? and TestId = ? and TestCode = ? and CreateDate < ? order by CreateDate desc", _
                RptSettings.Client.ClientId, R("TestId"), R("TestCode"), RptSettings.EndDate.Date.AddDays(1))
            ' A line reads as "Description: Value/Value2 (date)", or "Description: Value (date)"
            ' without a second value. A test never taken keeps its bare description.
            If T.Rows.Count > 0 Then S &= ": " & T.Rows(0)("Value") & If(IsDBNull(T.Rows(0)("Value2")), "", "/" & T.Rows(0)("Value2")) & " (" & Format(T.Rows(0)("CreateDate"), "short date") & ")"
        Next
        EnTests.Text = If(S = "", "None", S)
        S = ""
        ' The goal's exercises come through ExerciseGroups, matched on both counter and code, in
        ' ExerciseOrder.
        For Each R As DataRow In DBTable("Select Exercise_Description from Exercise, ExerciseGroups where Exercise.Exercise_Counter = ExerciseGroups.Exercise_Counter and " & _
            "Exercise.Exercise_Code = ExerciseGroups.Exercise_Code and GoalId = ? and GoalCode = ? order by ExerciseOrder", G("GoalId"), G("GoalCode")).Rows
            S &= If(S = "", "", vbCrLf) & R(0)
        Next
        ' Each exercise is on its own line, and "None" when the goal has none.
        EnExercises.Text = If(S = "", "None", S)
    End Sub

    Private Sub PageFooter1_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageFooter1.Format
        LFacility.Text = GetReg("Facility", "")
        EnProvidedBy.Text = Security.Practitioner
    End Sub
End Class
