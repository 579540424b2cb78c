' Prints each exercise that is primary in an exercise alternative group, with a subreport of the
' group's other exercises. FetchData opens one recordset on its first call and advances it one row
' per later call, and Detail1_Format reads that same current row for the name and the subreport
' query. RptSettings must be set before the report runs, since it supplies margins and the logo.
Imports DataDynamics.ActiveReports
Imports DataDynamics.ActiveReports.Document

Public Class RPAlternatives
    Public RptSettings As CReport
    Private Sub RPAlternatives_ReportStart(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ReportStart

        RptSettings.GetMargins(Document.Printer.PrinterSettings, PageSettings)
    End Sub
    Private DsExercises As CADORecordset
    Private Sub RPAlternatives_FetchData(ByVal sender As Object, ByVal eArgs As DataDynamics.ActiveReports.ActiveReport.FetchEventArgs) Handles Me.FetchData

        Dim SQLQ As String

        ' The first call opens the query and stays on its first row, so an empty result ends the
        ' report at once.
        If DsExercises Is Nothing Then
            SQLQ = "Select Exercise_Counter, Exercise_Code, Exercise_Description from Exercise where "
            SQLQ = SQLQ & ModuleSearchCriteria() & " and Pediatrics_Flag = False and Exercise_Code + "
            ' Code and counter are joined into one string so the pair can be tested with IN; for
            ' example, code A with counter 12 becomes A12.
            SQLQ = SQLQ & "cstr(Exercise_Counter) in (Select Exercise_Code + cstr(Exercise_Counter) "
            SQLQ = SQLQ & "from ExerciseAlternative where Primary = True) "
            SQLQ = SQLQ & "order by Exercise_Description "

            DsExercises = New CADORecordset
            DsExercises.Open(SQLQ, DB)
            eArgs.EOF = DsExercises.EOF
        Else
            ' Each later call moves one row, so the detail section always sees the row just
            ' fetched.
            If Not DsExercises.EOF Then DsExercises.MoveNext()
            If DsExercises.EOF Then
                eArgs.EOF = True
            Else
                eArgs.EOF = False

            End If
        End If
    End Sub

    Private Sub PageHeader1_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageHeader1.Format
        EnPage.Text = PageNumber.ToString
        EnDate.Text = Format(Now, "short date")
        ImLogo.Image = RptSettings.GetLogoImage
    End Sub

    Private Sub Detail1_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles Detail1.Format
        Dim SQLQ As String
        Dim RpSubEx As RPSubExercisesA

        RpSubEx = New RPSubExercisesA
        If DsExercises.EOF Then
            EnName.Text = "No Exercises Found"
            ' With no current row, the subreport is removed rather than given a query.
            SubExerciseA = Nothing
        Else
            EnName.Text = DsExercises.Fields("Exercise_Description").value
            SQLQ = "Select Exercise_Description, ExerciseOrder from Exercise, ExerciseAlternative where "
            SQLQ = SQLQ & "Exercise.Exercise_Counter = ExerciseAlternative.Exercise_Counter and "
            SQLQ = SQLQ & "Exercise.Exercise_Code = ExerciseAlternative.Exercise_Code and "
            SQLQ = SQLQ & "Primary = False and GroupId in (Select GroupId from ExerciseAlternative "
            ' Alternatives are rows with Primary false that share a GroupId with the current
            ' primary row, listed by ExerciseOrder.
            SQLQ = SQLQ & "where Primary = True and Exercise_Counter = " & DsExercises.Fields("Exercise_Counter").value.ToString
            ' Doubling single quotes keeps the code inside one SQL literal, and appending an empty
            ' string first turns the field into text.
            SQLQ += " and Exercise_Code = '" & Replace(DsExercises.Fields("Exercise_Code").Value & "", "'", "''") & "') order by ExerciseOrder "
            RpSubEx.SQLQ = SQLQ
            SubExerciseA.Report = RpSubEx
        End If
    End Sub

    Private Sub PageFooter1_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageFooter1.Format
        LFacility.Text = GetReg("Facility", "")
        EnProvidedBy.Text = Security.Practitioner
    End Sub
End Class
