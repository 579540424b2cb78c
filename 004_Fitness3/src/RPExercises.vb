Imports DataDynamics.ActiveReports
''' <summary>
''' The client's exercise results between rptSettings.StartDate and EndDate: one chart per exercise
''' with the actual weight and repetitions of each workout, as bars (Type "B") or lines. A pyramid
''' exercise shows its heaviest set. CommonFlag names the exercises by their common names.
''' </summary>
Public Class RPExercises
    Public rptSettings As CReport
    Private DsExercises As DataTable = Nothing
    ''' <summary>
    ''' The row the detail shows; -1 before the first fetch.
    ''' </summary>
    Private Row As Integer = -1

    Private Sub RPExercises_ReportStart(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ReportStart
        rptSettings.GetMargins(Me.Document.Printer.PrinterSettings, Me.PageSettings)
    End Sub

    ''' <summary>
    ''' The exercises with results recorded (ASets set: a count, or -1 for pyramids) in the dates.
    ''' With none, the first detail shows LNoData.
    ''' </summary>
    Private Sub RPExercises_FetchData(ByVal sender As Object, ByVal eArgs As DataDynamics.ActiveReports.ActiveReport.FetchEventArgs) Handles Me.FetchData
        Dim SQL As String
        If DsExercises Is Nothing Then
            SQL = "Select distinct History_Detail.Exercise_Counter, History_Detail.Exercise_Code, Exercise.Exercise_Description, Exercise.CommonName "
            SQL &= "from History, History_Detail, Exercise where History.History_Key = History_Detail.History_Key and "
            SQL &= "Exercise.Exercise_Counter = History_Detail.Exercise_Counter and Exercise.Exercise_Code = History_Detail.Exercise_Code and "
            SQL &= "History.ClientId = ? and History.[Date] >= ? and History.[Date] < ? and History_Detail.ASets <> 0 "
            SQL &= "order by " & If(rptSettings.CommonFlag, "Exercise.CommonName", "Exercise.Exercise_Description")
            DsExercises = DBTable(SQL, rptSettings.Client.ClientId, rptSettings.StartDate.Date, rptSettings.EndDate.Date.AddDays(1))
        End If
        Row += 1
        eArgs.EOF = Row >= DsExercises.Rows.Count And Row > 0
    End Sub

    Private Sub PageHeader1_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageHeader1.Format
        EnPage.Text = PageNumber.ToString
        EnDate.Text = Format(Now, "short date")
        ImLogo.Image = rptSettings.GetLogoImage
        EnClient.Text = rptSettings.Client.Name
        EnId.Text = rptSettings.Client.ClientPTId
    End Sub

    Private Sub Detail1_Format(ByVal sender As Object, ByVal eArgs As System.EventArgs) Handles Detail1.Format
        Dim E As DataRow, R As DataRow, SQL As String, P As DataTable
        Dim Weight As New Chart.Series, Reps As New Chart.Series
        Dim Units As String = "", W As Double, N As Double, D As String

        If Row >= DsExercises.Rows.Count Then
            LNoData.Visible = True
            ChExercise.Visible = False
            Exit Sub
        End If
        E = DsExercises.Rows(Row)
        ChExercise.Series.Clear()
        ChExercise.Titles(0).Text = If(rptSettings.CommonFlag AndAlso E("CommonName") & "" <> "", E("CommonName"), E("Exercise_Description")) & ""
        Weight.Type = If(rptSettings.Type = "B", Chart.ChartType.Bar, Chart.ChartType.Line)
        Reps.Type = Weight.Type

        SQL = "Select History.[Date], History_Detail.History_Key, History_Detail.Program, ASets, ARepetitions, AWeight, Weight_Units "
        SQL &= "from History, History_Detail where History.History_Key = History_Detail.History_Key and History.ClientId = ? and "
        SQL &= "History_Detail.Exercise_Counter = ? and History_Detail.Exercise_Code = ? and History.[Date] >= ? and History.[Date] < ? "
        SQL &= "and History_Detail.ASets <> 0 order by History.[Date], History_Detail.History_Key"
        For Each R In DBTable(SQL, rptSettings.Client.ClientId, E("Exercise_Counter"), E("Exercise_Code"), rptSettings.StartDate.Date, rptSettings.EndDate.Date.AddDays(1)).Rows
            W = Val(R("AWeight") & "")
            N = Val(R("ARepetitions") & "")
            If Val(R("ASets") & "") = -1 Then
                SQL = "Select AWeight, ARepetitions from Pyramids where History_Key = ? and Exercise_Counter = ? and Exercise_Code = ? "
                SQL &= "and Program = ? order by AWeight desc, ARepetitions desc"
                P = DBTable(SQL, R("History_Key"), E("Exercise_Counter"), E("Exercise_Code"), R("Program"))
                W = 0 : N = 0
                If P.Rows.Count > 0 Then
                    W = Val(P.Rows(0)("AWeight") & "")
                    N = Val(P.Rows(0)("ARepetitions") & "")
                End If
            End If
            If R("Weight_Units") & "" <> "" Then Units = R("Weight_Units")
            D = Format(CDate(R("Date")), "short date")
            Weight.Points.Add(New Chart.DataPoint(D, New Chart.DoubleArray(New Double() {W}), False))
            Reps.Points.Add(New Chart.DataPoint(D, New Chart.DoubleArray(New Double() {N}), False))
        Next
        Weight.LegendText = "Weight" & If(Units <> "", " (" & Units & ")", "")
        Reps.LegendText = "Repetitions"
        ChExercise.Series.Add(Weight)
        ChExercise.Series.Add(Reps)
    End Sub

    Private Sub PageFooter1_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageFooter1.Format
        LFacility.Text = GetReg("Facility", "")
        EnProvidedBy.Text = Security.Practitioner
    End Sub

End Class
