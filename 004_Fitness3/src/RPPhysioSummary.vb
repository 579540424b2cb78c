''' <summary>
''' Summary of one test protocol for the client: each test of the protocol (TestProtocolTests, in
''' TestOrder) with the client's latest result between StartDate and EndDate. CReport sets
''' rptSettings; the protocol is rptSettings.ProtocolId(ProtocolIdx). The protocol's ReportType picks
''' the extra columns: V the 50% norm for the client's age and gender and the percentile reached, A
''' the norm and the age group whose 50% norm is nearest to the result, S the results alone.
''' </summary>
Public Class RPPhysioSummary

    Public rptSettings As CReport
    Private Protocol As DataRow
    Private DsTests As DataTable
    Private Idx As Integer = -1
    ''' <summary>
    ''' Counts of performed tests with norms, and of those that reached their 50% norm, for the
    ''' closing text.
    ''' </summary>
    Private Rated As Integer = 0
    Private Reached As Integer = 0

    Private Sub RPPhysioSummary_ReportStart(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ReportStart
        rptSettings.GetMargins(Me.Document.Printer.PrinterSettings, Me.PageSettings)
    End Sub

    Private Sub RPPhysioSummary_FetchData(ByVal sender As Object, ByVal eArgs As DataDynamics.ActiveReports.ActiveReport.FetchEventArgs) Handles Me.FetchData
        If DsTests Is Nothing Then
            Dim ProtocolId As Integer = rptSettings.ProtocolId(rptSettings.ProtocolIdx)
            Dim T As DataTable = DBTable("Select Description, ReportType, Description2, NegDescription, PlusDescription from TestProtocols where ProtocolId = ?", ProtocolId)
            If T.Rows.Count > 0 Then Protocol = T.Rows(0)
            DsTests = DBTable("Select TestProtocolTests.TestId, TestProtocolTests.TestCode, Description, TestDirectionUp, UnitId from TestProtocolTests, Tests " & _
                "where TestProtocolTests.TestId = Tests.TestId and TestProtocolTests.TestCode = Tests.TestCode and ProtocolId = ? order by TestOrder", ProtocolId)
        End If
        Idx += 1
        ' A protocol with no tests still formats the detail once, for the "none" row.
        eArgs.EOF = Idx >= DsTests.Rows.Count
    End Sub

    Private Function ReportType() As String
        If Protocol Is Nothing Then Return "S"
        Return Protocol("ReportType") & ""
    End Function

    Private Sub PageHeader1_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageHeader1.Format
        EnDate.Text = Format(Date.Now, "short date")
        ' A Page of -1 uses this report's own page number; any other value is a running count
        ' that goes up by one each time the header prints.
        If rptSettings.Page = -1 Then
            EnPage.Text = Me.PageNumber.ToString
        Else
            rptSettings.Page += CShort(1)
            EnPage.Text = rptSettings.Page.ToString
        End If
        LTitle.Text = If(Protocol Is Nothing, "Protocol Summary", Protocol("Description") & "") & " For " & rptSettings.Client.Name
        ImLogo.Image = rptSettings.GetLogoImage
    End Sub

    Private Sub ReportHeader1_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles ReportHeader1.Format
        ' The protocol's description, then the column captions; norm columns only for the
        ' normative and age summaries.
        EnIntro.Text = If(Protocol Is Nothing, "", Protocol("Description2") & "")
        LHNorm.Visible = ReportType() = "V" Or ReportType() = "A"
        LHRating.Visible = LHNorm.Visible
        LHRating.Text = IIf(ReportType() = "A", "Age Group", "Percentile")
    End Sub

    Private Sub Detail1_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles Detail1.Format
        EnNorm.Text = ""
        EnRating.Text = ""
        If Idx >= DsTests.Rows.Count Then
            EnTest.Text = "No tests in this protocol."
            EnDateDone.Text = ""
            EnResult.Text = ""
            Exit Sub
        End If
        Dim T As DataRow = DsTests.Rows(Idx)
        EnTest.Text = T("Description") & ""

        ' The latest result in the report's date range, the end date included.
        Dim R As DataTable = DBTable("Select Value, CreateDate from ClientTests where ClientId = ? and TestId = ? and TestCode = ? " & _
            "and CreateDate >= ? and CreateDate < ? order by CreateDate desc", rptSettings.Client.ClientId, T("TestId"), T("TestCode"), _
            rptSettings.StartDate.Date, rptSettings.EndDate.Date.AddDays(1))
        If R.Rows.Count = 0 OrElse IsDBNull(R.Rows(0)("Value")) Then
            EnDateDone.Text = ""
            EnResult.Text = "Not performed"
            Exit Sub
        End If
        Dim Value As Double = CDbl(R.Rows(0)("Value"))
        EnDateDone.Text = Format(CDate(R.Rows(0)("CreateDate")), "short date")
        Dim U As DataTable = DBTable("Select Description from ListCode where ListCode = 2 and Code = ?", T("UnitId"))
        EnResult.Text = Math.Round(Value, 2).ToString & IIf(U.Rows.Count > 0, " " & U.Rows(0)("Description"), "")

        If ReportType() <> "V" And ReportType() <> "A" Then Exit Sub
        Dim Up As Boolean = CBool(T("TestDirectionUp"))
        Dim Column As String = IIf(rptSettings.Client.Gender.ToUpper = "M", "MaleValue", "FemaleValue")
        Dim ClientAge As Integer = Age(rptSettings.Client.DOB)
        Dim N As DataTable = DBTable("Select StartAge, EndAge, Percent, MaleValue, FemaleValue from TestNorms where TestId = ? and TestCode = ? " & _
            "order by StartAge, Percent", T("TestId"), T("TestCode"))
        Dim Norm As Object = Nothing, Best As Object = Nothing, Lowest As Object = Nothing
        Dim AgeGroup As String = "", Nearest As Double = Double.MaxValue
        For Each Row As DataRow In N.Rows
            If IsDBNull(Row(Column)) Then Continue For
            Dim V As Double = CDbl(Row(Column))
            If CInt(Row("Percent")) = 50 And Math.Abs(V - Value) < Nearest Then
                Nearest = Math.Abs(V - Value)
                AgeGroup = Row("StartAge").ToString & " - " & Row("EndAge").ToString
            End If
            If CInt(Row("StartAge")) <= ClientAge And CInt(Row("EndAge")) >= ClientAge Then
                If CInt(Row("Percent")) = 50 Then Norm = V
                If Lowest Is Nothing Then Lowest = Row("Percent")
                ' The highest percentile whose norm the result reaches, higher or lower being
                ' better as the test says.
                If (Up And Value >= V) Or (Not Up And Value <= V) Then Best = Row("Percent")
            End If
        Next
        If Norm Is Nothing Then
            EnNorm.Text = "No norm"
            Exit Sub
        End If
        EnNorm.Text = Math.Round(CDbl(Norm), 2).ToString
        Rated += 1
        If (Up And Value >= CDbl(Norm)) Or (Not Up And Value <= CDbl(Norm)) Then Reached += 1
        If ReportType() = "A" Then
            EnRating.Text = AgeGroup
        ElseIf Best Is Nothing Then
            EnRating.Text = "below " & Lowest.ToString & "%"
        Else
            EnRating.Text = Best.ToString & "%"
        End If
    End Sub

    Private Sub ReportFooter1_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles ReportFooter1.Format
        ' Every rated test at or better than its norm earns the protocol's praise, otherwise its
        ' encouragement.
        If Protocol Is Nothing Or Rated = 0 Then
            EnSummary.Text = ""
        ElseIf Reached = Rated Then
            EnSummary.Text = Protocol("PlusDescription") & ""
        Else
            EnSummary.Text = Protocol("NegDescription") & ""
        End If
        ReportFooter1.Visible = EnSummary.Text.Length > 0
    End Sub

    Private Sub PageFooter1_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageFooter1.Format
        LFacility.Text = GetReg("Facility", "")
        EnProvidedBy.Text = Security.Practitioner
    End Sub

End Class
