''' <summary>
''' Sub-report listing the exercises SQLQ selects (first column, Exercise_Description).
''' </summary>
Public Class RPSubExercisesA
    Public SQLQ As String
    Private DsExercises As CADORecordset = Nothing

    Private Sub RPSubExercisesA_FetchData(ByVal sender As Object, ByVal eArgs As DataDynamics.ActiveReports.ActiveReport.FetchEventArgs) Handles Me.FetchData
        If DsExercises Is Nothing Then
            DsExercises = New CADORecordset
            DsExercises.Open(SQLQ, DB)
        Else
            DsExercises.MoveNext()
        End If
        eArgs.EOF = DsExercises.EOF
    End Sub

    Private Sub Detail1_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles Detail1.Format
        EnName.Text = If(DsExercises.EOF, "No Alternatives", DsExercises.Fields(0).Value & "")
    End Sub
End Class
