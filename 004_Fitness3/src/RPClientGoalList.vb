''' <summary>
''' Lists one client's goals as an ActiveReports report. On the first FetchData call it opens a
''' recordset of that client's goals joined to their descriptions; each later call moves one row
''' forward, and the recordset's EOF ends the report. Detail1_Format reads the current row, the page
''' header and footer show client, date, page and facility details, and ReportEnd closes the
''' recordset. RptSettings, including its Client, must be set before the report runs.
''' </summary>
Public Class RPClientGoalList
    Public RptSettings As CReport
    Private DsGoals As CADORecordset

    Private Sub RPClientGoalList_ReportStart(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ReportStart
        RptSettings.GetMargins(Document.Printer.PrinterSettings, Me.PageSettings)
    End Sub

    Private Sub RPClientGoalList_ReportEnd(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ReportEnd
        ' Clearing the field matters because FetchData opens a new query only while DsGoals is
        ' Nothing.
        If DsGoals IsNot Nothing Then
            DsGoals.Close()
            DsGoals = Nothing
        End If
    End Sub

    Private Sub RPClientGoalList_FetchData(ByVal sender As Object, ByVal eArgs As DataDynamics.ActiveReports.ActiveReport.FetchEventArgs) Handles Me.FetchData
        Dim SQL As String
        If DsGoals Is Nothing Then
            SQL = "Select Description, ClientGoals.CreateDate, iif(Status='A', 'Achieved', 'Not Achieved') as GoalStatus, "
            ' Goals that are not achieved get an empty ADate, which Detail1_Format checks so that
            ' it leaves the achieved date blank.
            SQL += "iif(Status='A',AchievedDate, '') as ADate from ClientGoals, Goals where "
            SQL += "ClientGoals.GoalId = Goals.GoalId and ClientGoals.GoalCode = Goals.GoalCode "
            SQL += "and ClientId = " & RptSettings.Client.ClientId & " order by ClientGoals.CreateDate, Description"

            DsGoals = New CADORecordset
            DsGoals.Open(SQL, DB)
        Else
            DsGoals.MoveNext()
        End If
        ' Copying EOF tells ActiveReports whether another detail record follows; otherwise
        ' Detail1_Format shows the current row.
        If DsGoals.EOF Then
            eArgs.EOF = True
        Else
            eArgs.EOF = False
        End If
    End Sub

    Private Sub PageHeader1_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageHeader1.Format
        EnDate.Text = Format(Date.Now, "short date")
        EnPage.Text = PageNumber.ToString
        LTitle.Text = "Goals for " & RptSettings.Client.Name
        ImLogo.Image = RptSettings.GetLogoImage
    End Sub

    Private Sub Detail1_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles Detail1.Format
        If DsGoals.EOF Then
            EnGoals.Text = "No Goals assigned to Client"
        Else
            EnGoals.Text = DsGoals.Fields("Description").value
            EnStartDate.Text = Format(DsGoals.Fields("CreateDate").value, "short date")
            EnStatus.Text = DsGoals.Fields("GoalStatus").value
            ' The empty string comes from the query's iif for goals that are not achieved.
            If DsGoals.Fields("ADate").value = "" Then
                EnAchieved.Text = ""
            Else
                EnAchieved.Text = Format(DsGoals.Fields("ADate").value, "short date")
            End If
        End If

    End Sub

    Private Sub PageFooter1_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageFooter1.Format
        LFacility.Text = GetReg("Facility", "")
        EnProvidedBy.Text = Security.Practitioner
    End Sub
End Class
