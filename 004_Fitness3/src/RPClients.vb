''' <summary>
''' The active clients, or with RptSettings.Inactive the inactive ones (Client.Status "A" / "I"), by
''' name. The sample client (ClientId 1) is listed only in the demonstration copy.
''' </summary>
Public Class RPClients
    ''' <summary>
    ''' Must be set before the report runs, and Inactive picks which status is listed.
    ''' </summary>
    Public RptSettings As CReport
    ''' <summary>
    ''' Filled on the first fetch only.
    ''' </summary>
    Private Clients As DataTable = Nothing
    Private Row As Integer = -1

    Private Sub RPClients_ReportStart(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ReportStart
        RptSettings.GetMargins(Document.Printer.PrinterSettings, Me.PageSettings)
        LTitle.Text = If(RptSettings.Inactive, "Inactive Clients", "Active Clients")
    End Sub

    Private Sub RPClients_FetchData(ByVal sender As Object, ByVal eArgs As DataDynamics.ActiveReports.ActiveReport.FetchEventArgs) Handles Me.FetchData
        If Clients Is Nothing Then
            ' The left join keeps clients with no practitioner, who get an empty trainer. When
            ' Security.Demo is True the second parameter makes the ClientId test pass for every
            ' row, so client 1 is included.
            Clients = DBTable("Select Client.Name, Client.ClientPTId, Client.Gender, Client.DOB, Client.StartDate, Practitioner_Name from Client left join Practitioner on " & _
                "Practitioner.Practitioner_Code = Client.Practitioner_Code where Client.Status = ? and (Client.ClientId > 1 or ?) order by Client.Name", _
                If(RptSettings.Inactive, "I", "A"), Security.Demo)
        End If
        Row += 1
        ' An empty list still prints one detail, which shows "No Clients Found".
        eArgs.EOF = Row > 0 And Row >= Clients.Rows.Count
    End Sub

    Private Sub PageHeader1_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageHeader1.Format
        ' Pages are always numbered within this report alone.
        EnPage.Text = PageNumber.ToString
        EnDate.Text = Format(Now, "short date")
        ImLogo.Image = RptSettings.GetLogoImage()
    End Sub

    Private Sub Detail1_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles Detail1.Format
        Dim R As DataRow
        If Row >= Clients.Rows.Count Then
            EnName.Text = "No Clients Found"
            Exit Sub
        End If
        R = Clients.Rows(Row)
        EnName.Text = R("Name") & ""
        EnId.Text = R("ClientPTId") & ""
        ' "M" and "F" are spelled out, and any other code is left blank.
        EnGender.Text = If(R("Gender") & "" = "M", "Male", If(R("Gender") & "" = "F", "Female", ""))
        ' A null date prints blank instead of failing in Format.
        EnDOB.Text = If(IsDBNull(R("DOB")), "", Format(R("DOB"), "short date"))
        EnStart.Text = If(IsDBNull(R("StartDate")), "", Format(R("StartDate"), "short date"))
        EnTrainer.Text = R("Practitioner_Name") & ""
    End Sub

    Private Sub PageFooter1_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageFooter1.Format
        LFacility.Text = GetReg("Facility", "")
        EnProvidedBy.Text = Security.Practitioner
    End Sub
End Class
