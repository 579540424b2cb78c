''' <summary>
''' Sub-report of RPAlternatives: the alternatives of one exercise. The caller sets SQLQ, a query
''' whose rows carry Exercise_Description, before the report runs; each Detail row is one row of it.
''' </summary>
Public Class RPSubExercisesA

    Public SQLQ As String
    Private DsExercises As CADORecordset

    Private Sub RPSubExercisesA_FetchData(ByVal sender As Object, ByVal eArgs As DataDynamics.ActiveReports.ActiveReport.FetchEventArgs) Handles Me.FetchData
        ' The first call opens the query with its first row current; each later call moves on one.
        If DsExercises Is Nothing Then
            DsExercises = New CADORecordset
            DsExercises.Open(SQLQ, DB)
        ElseIf Not DsExercises.EOF Then
            DsExercises.MoveNext()
        End If
        eArgs.EOF = DsExercises.EOF
    End Sub

    Private Sub Detail1_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles Detail1.Format
        ' An empty query still formats the detail once, for the "none" row.
        If DsExercises.EOF Then
            EnDescription.Text = "No Alternatives Found"
        Else
            EnDescription.Text = DsExercises.Fields("Exercise_Description").Value & ""
        End If
    End Sub

    Private Sub RPSubExercisesA_ReportEnd(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ReportEnd
        DsExercises.Close()
    End Sub

End Class
