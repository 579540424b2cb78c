' Prints a list of the Forms table's rows whose type is H or F, grouped by type. FetchData opens
' the recordset on its first call and advances it on later calls, and ReportEnd closes it.
' PrevValue is shared between PageStart and Detail1_Format, so each group heading is printed on a
' group's first row and again at the top of each page. rptSettings must be assigned before the
' report runs, since the start and page-header handlers use it.
Option Strict Off
Option Explicit On

Public Class RPTopics
    Public rptSettings As CReport
    Dim DsTopics As CADORecordset
    Dim PrevValue As String = ""

    Private Sub RPTopics_ReportStart(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.ReportStart
        rptSettings.GetMargins(Document.Printer.PrinterSettings, Me.PageSettings)

    End Sub

    Private Sub RPTopics_ReportEnd(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.ReportEnd
        If Not DsTopics Is Nothing Then
            DsTopics.Close()
            DsTopics = Nothing
        End If
    End Sub

    Private Sub RPTopics_FetchData(ByVal sender As Object, ByVal eArgs As DataDynamics.ActiveReports.ActiveReport.FetchEventArgs) Handles MyBase.FetchData
        Dim SQL As String

        ' The recordset doubles as the first-call flag: it is opened once here, and every later
        ' fetch moves one row on.
        If (DsTopics Is Nothing) = True Then
            SQL = "Select FormType, FormName from Forms where FormType in ('H', 'F') order by FormType, FormName"
            DsTopics = New CADORecordset
            DsTopics.Open(SQL, DB)
        Else
            DsTopics.MoveNext()
        End If

        eArgs.EOF = DsTopics.EOF

    End Sub

    Private Sub RPTopics_PageStart(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.PageStart
        ' Clearing this makes the first detail row on each new page show its type heading again.
        PrevValue = ""
    End Sub

    Private Sub PageHeader1_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageHeader1.Format
        EnPage.Text = PageNumber.ToString
        EnDate.Text = Format(Now, "short date")

        ImLogo.Image = rptSettings.GetLogoImage()

    End Sub

    Private Sub Detail1_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles Detail1.Format
        If DsTopics.EOF = True Then
            EnName.Text = "No Forms or Topics found"
            Exit Sub
        End If

        EnName.Text = DsTopics.Fields("FormName").value

        ' Rows are sorted by type, so F rows come before H rows. For example, F/A, F/B, H/C print
        ' "Forms:" beside A, blank beside B and "Topics:" beside C.
        If DsTopics.Fields("FormType").value <> PrevValue Then

            If (DsTopics.Fields("FormType").value = "F") Then
                EnType.Text = "Forms:"
            Else
                EnType.Text = "Topics:"
            End If
            PrevValue = DsTopics.Fields("FormType").value
        Else
            EnType.Text = ""
        End If
    End Sub

    Private Sub PageFooter1_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageFooter1.Format
        LFacility.Text = GetReg("Facility", "")
        EnProvidedBy.Text = Security.Practitioner
    End Sub


End Class
