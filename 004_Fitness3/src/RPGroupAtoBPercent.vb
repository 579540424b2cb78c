''' <summary>
''' RPGroupAtoB with the change from group A to group B as a percentage of group A's average.
''' </summary>
Public Class RPGroupAtoBPercent
    Public rptSettings As CReport
    ''' <summary>
    ''' Compare fills this list at ReportStart, before any fetch, so FetchData and Detail1_Format
    ''' can index it freely; Row starts at -1 so the first fetch moves it to 0.
    ''' </summary>
    Private Rows As List(Of RPGroupAtoB.GroupTest) = Nothing
    Private Row As Integer = -1

    Private Sub RPGroupAtoBPercent_ReportStart(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ReportStart
        rptSettings.GetMargins(Document.Printer.PrinterSettings, Me.PageSettings)
        Rows = RPGroupAtoB.Compare(rptSettings)
    End Sub

    Private Sub RPGroupAtoBPercent_FetchData(ByVal sender As Object, ByVal eArgs As DataDynamics.ActiveReports.ActiveReport.FetchEventArgs) Handles Me.FetchData
        Row += 1
        ' Row > 0 lets the first fetch through even with no rows: with 0 rows, Row 0 is not EOF
        ' and the detail prints the "none" row once, then Row 1 ends it; with 3 rows, Rows 0 to 2
        ' print and Row 3 ends.
        eArgs.EOF = Row > 0 And Row >= Rows.Count
    End Sub

    Private Sub PageHeader1_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageHeader1.Format
        EnPage.Text = PageNumber.ToString
        EnDate.Text = Format(Now, "short date")
        ImLogo.Image = rptSettings.GetLogoImage()
    End Sub

    Private Sub Detail1_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles Detail1.Format
        Dim G As RPGroupAtoB.GroupTest
        If Row >= Rows.Count Then
            EnTest.Text = "No Test Results in the Groups"
            Exit Sub
        End If
        G = Rows(Row)
        EnTest.Text = G.Description
        EnACount.Text = G.ACount.ToString
        EnBCount.Text = G.BCount.ToString
        EnAAverage.Text = If(G.ACount > 0, Math.Round(G.AAverage, 2) & " " & G.Units, "")
        EnBAverage.Text = If(G.BCount > 0, Math.Round(G.BAverage, 2) & " " & G.Units, "")
        ' Change from A to B as a percent of A's average, e.g. A 50 and B 55 gives (55 - 50) / 50
        ' * 100 = "10%"; blank when a group has no results or A's average is 0, which would divide
        ' by zero.
        EnChange.Text = If(G.ACount > 0 And G.BCount > 0 AndAlso G.AAverage <> 0, Math.Round((G.BAverage - G.AAverage) / G.AAverage * 100, 1) & "%", "")
    End Sub

    Private Sub PageFooter1_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageFooter1.Format
        LFacility.Text = GetReg("Facility", "")
        EnProvidedBy.Text = Security.Practitioner
    End Sub
End Class
