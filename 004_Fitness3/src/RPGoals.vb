' Builds a report that lists each goal whose module the current user may see, and under each goal
' two subreports listing its linked tests and exercises. FetchData opens the goals recordset on
' its first call and advances it on later calls. Detail1_Format then reads the current row of that
' same DsGoals recordset to fill the goal text and to build both subreport queries. The page
' header and footer add the page number, date, logo, facility and practitioner.
Imports DataDynamics.ActiveReports
Imports DataDynamics.ActiveReports.Document

Public Class RPGoals
    Private Sub RPAdminExercises_ReportStart(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ReportStart
        ' Runs before the first fetch, so the page settings are set before any section is laid
        ' out.
        RptSettings.GetMargins(Document.Printer.PrinterSettings, Me.PageSettings)
    End Sub

    Private Sub RPAdminExercises_FetchData(ByVal sender As Object, ByVal eArgs As DataDynamics.ActiveReports.ActiveReport.FetchEventArgs) Handles Me.FetchData
        Dim Sql As String
        ' The first call opens the recordset and stays on its first row, while later calls move
        ' forward one row; calling MoveNext on the first call would skip the first goal.
        If DsGoals Is Nothing Then
            Sql = "Select Description, GoalCode, GoalId from Goals where "
            ' Module 0 is always included, and each security flag adds one more module; with both
            ' flags set this gives "([Module] = 0 or [Module] = 20 or [Module] = 17 )".
            Sql = Sql & "([Module] = 0 "
            If Security.IsFunctional Then Sql = Sql & "or [Module] = 20 "
            If Security.IsNutrition Then Sql = Sql & "or [Module] = 17 "
            Sql = Sql & ") order by Description"
            DsGoals = New CADORecordset
            DsGoals.Open(Sql, Db)
        Else
            If Not DsGoals.EOF Then DsGoals.MoveNext()
        End If
        ' Setting EOF stops the detail loop, so an empty result produces no detail rows.
        If DsGoals.EOF Then
            eArgs.EOF = True
        Else
            eArgs.EOF = False
        End If
    End Sub

    Private Sub PageHeader1_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageHeader1.Format
        EnPage.Text = PageNumber.ToString
        EnDate.Text = Format(Now, "short date")
        ImLogo.Image = RptSettings.GetLogoImage()
    End Sub

    Private Sub Detail1_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles Detail1.Format
        ' Reads the row that FetchData left current for this detail pass.
        EnGoal.Text = DsGoals.Fields("Description").Value

        Dim Rpt As New RPSubList
        Dim Sql As String

        Rpt.Type = "Tests"
        Rpt.Width = SubTests.Width
        Sql = "Select Description from Tests, GoalTests where Tests.TestId = GoalTests.TestId and "
        Sql = Sql & "Tests.TestCode = GoalTests.TestCode and GoalTests.GoalId = " & _
            DsGoals.Fields("GoalId").Value.ToString
        ' Appending "" turns a null GoalCode into an empty string, and single quotes are doubled
        ' so the value stays inside the SQL literal.
        Sql += " and GoalTests.GoalCode = '" & Replace(DsGoals.Fields("GoalCode").Value & "", "'", "''") & "' and"
        Sql = Sql & "([Module] = 0 "
        If Security.IsFunctional Then Sql = Sql & "or [Module] = 20 "
        If Security.IsNutrition Then Sql = Sql & "or [Module] = 17 "
        Sql = Sql & ") order by Description"
        Rpt.SQLQ = Sql
        Me.SubTests.Report = Rpt

        ' Each subreport gets its own RPSubList instance because each one carries its own type,
        ' width and query.
        Rpt = New RPSubList
        Rpt.Type = "Exers"
        Rpt.Width = SubExers.Width
        Sql = "Select Exercise_Description from Exercise, ExerciseGroups where "
        Sql = Sql & "Exercise.Exercise_Counter = ExerciseGroups.Exercise_Counter and "
        Sql = Sql & "Exercise.Exercise_Code = ExerciseGroups.Exercise_Code and GoalId = " & _
            DsGoals.Fields("GoalId").Value.ToString & " and GoalCode = '"
        Sql += Replace(DsGoals.Fields("GoalCode").Value & "", "'", "''") & "' order by Exercise_Description "
        Rpt.SQLQ = Sql
        Me.SubExers.Report = Rpt
    End Sub

    Private Sub PageFooter1_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageFooter1.Format
        LFacility.Text = GetReg("Facility", "")
        EnProvidedBy.Text = Security.Practitioner
    End Sub
End Class
