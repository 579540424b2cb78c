''' <summary>
''' The client's blood pressure readings (test 53/E: Value systolic, Value2 diastolic) between
''' RptSettings.StartDate and EndDate, one line each, then a chart of both and the test's
''' description.
''' </summary>
Public Class RPBloodPressure
    ''' <summary>
    ''' RptSettings must be assigned before the report runs, since every handler below reads it with
    ''' no check for Nothing.
    ''' </summary>
    Public RptSettings As CReport
    ''' <summary>
    ''' Filled once, on the first FetchData, then reused by every detail and by the footer's chart,
    ''' so the footer relies on FetchData having run first.
    ''' </summary>
    Private Readings As DataTable = Nothing
    Private Row As Integer = -1

    Private Sub RPBloodPressure_ReportStart(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ReportStart
        RptSettings.GetMargins(Document.Printer.PrinterSettings, Me.PageSettings)
    End Sub

    Private Sub RPBloodPressure_FetchData(ByVal sender As Object, ByVal eArgs As DataDynamics.ActiveReports.ActiveReport.FetchEventArgs) Handles Me.FetchData
        If Readings Is Nothing Then
            ' The end bound is the day after EndDate and is exclusive, so a reading taken at any
            ' time on EndDate is kept. StartDate's time of day is dropped.
            Readings = DBTable("Select CreateDate, Value, Value2, Goal, Goal2, Notes from ClientTests where ClientId = ? and TestId = 53 and TestCode = 'E' and " & _
                "CreateDate >= ? and CreateDate < ? order by CreateDate", RptSettings.Client.ClientId, RptSettings.StartDate.Date, RptSettings.EndDate.Date.AddDays(1))
        End If
        Row += 1
        ' On the first fetch Row is 0, so EOF stays False even when the table is empty. One detail
        ' therefore always prints, and with no rows it shows the message below. With 3 readings,
        ' rows 0, 1 and 2 are printed and the fetch at Row 3 ends the report.
        eArgs.EOF = Row > 0 And Row >= Readings.Rows.Count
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
        EnClient.Text = RptSettings.Client.Name
        EnId.Text = RptSettings.Client.ClientPTId
    End Sub

    Private Shared Function Pair(ByVal A As Object, ByVal B As Object) As String
        If IsDBNull(A) Then Return ""
        ' Gives "120/80 mmHg", or "120 mmHg" when B is null, or "" when A is null. A missing first
        ' value hides the second as well.
        Return A & If(IsDBNull(B), "", "/" & B) & " mmHg"
    End Function

    Private Sub Detail1_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles Detail1.Format
        Dim R As DataRow
        ' Reached only on the single detail printed for an empty table, where Row 0 equals a count
        ' of 0.
        If Row >= Readings.Rows.Count Then
            EnDate2.Text = "No Blood Pressure readings in these dates"
            Exit Sub
        End If
        R = Readings.Rows(Row)
        EnDate2.Text = Format(R("CreateDate"), "short date")
        EnReading.Text = Pair(R("Value"), R("Value2"))
        EnGoal.Text = Pair(R("Goal"), R("Goal2"))
        ' Appending "" turns a DBNull note into an empty string.
        EnNotes.Text = R("Notes") & ""
    End Sub

    Private Sub ReportFooter1_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles ReportFooter1.Format
        Dim Systolic As New DataDynamics.ActiveReports.Chart.Series, Diastolic As New DataDynamics.ActiveReports.Chart.Series
        Dim T As DataTable = DBTable("Select Description2 from Tests where TestId = 53 and TestCode = 'E'")
        ' Shows the test's Description2, or nothing when test 53/E has no row.
        EnDescription.Text = If(T.Rows.Count > 0, T.Rows(0)(0) & "", "")
        ' With no readings the chart is hidden and only the description remains.
        ChPressure.Visible = Readings.Rows.Count > 0
        Systolic.Type = DataDynamics.ActiveReports.Chart.ChartType.Line
        Systolic.LegendText = "Systolic"
        Diastolic.Type = DataDynamics.ActiveReports.Chart.ChartType.Line
        Diastolic.LegendText = "Diastolic"
        For Each R As DataRow In Readings.Rows
            ' Val of a null value plus "" is 0, so a reading with no diastolic plots 0 on that
            ' line. Every point is labelled by its short date, so two readings on one day give two
            ' points with the same label.
            Systolic.Points.Add(New DataDynamics.ActiveReports.Chart.DataPoint(Format(R("CreateDate"), "short date"), New DataDynamics.ActiveReports.Chart.DoubleArray(New Double() {Val(R("Value") & "")}), False))
            Diastolic.Points.Add(New DataDynamics.ActiveReports.Chart.DataPoint(Format(R("CreateDate"), "short date"), New DataDynamics.ActiveReports.Chart.DoubleArray(New Double() {Val(R("Value2") & "")}), False))
        Next
        ' Clearing first keeps only the two series built here.
        ChPressure.Series.Clear()
        ChPressure.Series.Add(Systolic)
        ChPressure.Series.Add(Diastolic)
        ChPressure.ChartAreas(0).Axes(2).Title = "mmHg"
    End Sub

    Private Sub PageFooter1_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageFooter1.Format
        LFacility.Text = GetReg("Facility", "")
        EnProvidedBy.Text = Security.Practitioner
    End Sub
End Class
