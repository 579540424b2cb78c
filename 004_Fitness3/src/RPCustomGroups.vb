''' <summary>
''' Lists the description of each ListCode row with code 37, sorted and numbered, as an
''' ActiveReports report. FetchData opens the recordset on its first call and steps it on later
''' calls, while Detail1_Format reads the same current row and Counter. rptSettings must be assigned
''' before ReportStart, which applies its margins, and before the page header, which uses its logo.
''' </summary>
Public Class RPCustomGroups

    Public rptSettings As CReport
    Dim DsGroups As CADORecordset = Nothing
    ''' <summary>
    ''' Counter rises with each MoveNext, so it numbers the current row; the third fetch shows "3.
    ''' ".
    ''' </summary>
    Dim Counter As Short = 1

    Private Sub RPCustomGroups_ReportStart(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ReportStart
        rptSettings.GetMargins(Me.Document.Printer.PrinterSettings, Me.PageSettings)
    End Sub

    Private Sub RPCustomGroups_FetchData(ByVal sender As Object, ByVal eArgs As DataDynamics.ActiveReports.ActiveReport.FetchEventArgs) Handles Me.FetchData
        If DsGroups Is Nothing Then
            Dim SQL As String = "Select Description from ListCode where ListCode = 37 order by Description"
            DsGroups = New CADORecordset
            DsGroups.Open(SQL, DB)
        Else
            DsGroups.MoveNext()
            Counter = Counter + 1
        End If

        ' Fetching ends once MoveNext passes the last row.
        eArgs.EOF = DsGroups.EOF
    End Sub

    Private Sub PageHeader1_Format(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PageHeader1.Format
        EnPage.Text = PageNumber.ToString
        EnDate.Text = Format(Now, "short date")
        ImLogo.Image = rptSettings.GetLogoImage
    End Sub

    Private Sub Detail1_Format(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Detail1.Format
        ' With no current row, placeholder text is shown instead of reading Fields.
        If DsGroups.EOF Then
            EnName.Text = "No Custom Groups Found"
        Else
            EnName.Text = Counter.ToString & ". " & DsGroups.Fields("Description").value
        End If
    End Sub

    Private Sub PageFooter1_Format(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PageFooter1.Format
        LFacility.Text = GetReg("Facility", "")
        EnProvidedBy.Text = Security.Practitioner
    End Sub

End Class
