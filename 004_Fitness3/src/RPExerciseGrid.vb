''' <summary>
''' The client's exercise program (RptSettings.Exercises) in landscape: each exercise of warm-up,
''' workout and cool-down with its picture, name and what to perform.
''' </summary>
Public Class RPExerciseGrid
    ''' <summary>
    ''' Must be set before the report runs. Its Exercises list is read directly, with no table of
    ''' its own.
    ''' </summary>
    Public RptSettings As CReport
    ''' <summary>
    ''' The position in RptSettings.Exercises, which starts at -1 and moves up by one each fetch.
    ''' </summary>
    Private Row As Integer = -1

    Private Sub RPExerciseGrid_ReportStart(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ReportStart
        RptSettings.GetMargins(Document.Printer.PrinterSettings, Me.PageSettings)
        ' Set after GetMargins, so the page is landscape whatever margins were applied.
        Me.PageSettings.Orientation = DataDynamics.ActiveReports.Document.PageOrientation.Landscape
    End Sub

    Private Sub RPExerciseGrid_FetchData(ByVal sender As Object, ByVal eArgs As DataDynamics.ActiveReports.ActiveReport.FetchEventArgs) Handles Me.FetchData
        Row += 1
        ' The first fetch never ends the report, so an empty program prints one detail with the
        ' message below.
        eArgs.EOF = Row > 0 And Row >= RptSettings.Exercises.ExerciseCount
    End Sub

    Private Sub PageHeader1_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageHeader1.Format
        EnPage.Text = PageNumber.ToString
        EnDate.Text = Format(Now, "short date")
        ImLogo.Image = RptSettings.GetLogoImage()
        EnClient.Text = RptSettings.Client.Name
        EnId.Text = RptSettings.Client.ClientPTId
    End Sub

    Private Sub Detail1_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles Detail1.Format
        Dim X As CExercise
        If Row >= RptSettings.Exercises.ExerciseCount Then
            EnName.Text = "No Exercises in the Program"
            Exit Sub
        End If
        X = RptSettings.Exercises.GetExercise(Row)
        ' "U" is warm-up and "D" is cool-down. Every other code, empty included, is shown as the
        ' workout.
        Select Case X.Program
            Case "U" : EnSection.Text = "Warm Up"
            Case "D" : EnSection.Text = "Cool Down"
            Case Else : EnSection.Text = "Work Out"
        End Select
        EnName.Text = X.GRExercise
        EnPerform.Text = X.GetPerform()
        ImExercise.Image = X.GetImage()
    End Sub

    Private Sub PageFooter1_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageFooter1.Format
        LFacility.Text = GetReg("Facility", "")
        EnProvidedBy.Text = Security.Practitioner
    End Sub
End Class
