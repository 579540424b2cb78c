''' <summary>
''' The clients of the custom group (RptSettings.GetGroupSQLCriteria), by name.
''' </summary>
Public Class RPGroupList
    Public RptSettings As CReport
    Private Clients As DataTable = Nothing
    Private Row As Integer = -1

    Private Sub RPGroupList_ReportStart(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ReportStart
        RptSettings.GetMargins(Document.Printer.PrinterSettings, Me.PageSettings)
    End Sub

    Private Sub RPGroupList_FetchData(ByVal sender As Object, ByVal eArgs As DataDynamics.ActiveReports.ActiveReport.FetchEventArgs) Handles Me.FetchData
        If Clients Is Nothing Then
            ' Loaded on the first fetch, with the group's criteria put straight into the WHERE
            ' clause; the left join keeps clients without a practitioner, whose trainer then
            ' prints blank.
            Clients = DBTable("Select Client.Name, Client.ClientPTId, Client.Gender, Client.DOB, Practitioner_Name from Client left join Practitioner on " & _
                "Practitioner.Practitioner_Code = Client.Practitioner_Code where " & RptSettings.GetGroupSQLCriteria() & " order by Client.Name")
        End If
        Row += 1
        ' Same end test as the other group reports: with no clients, Row 0 is not EOF, so the
        ' detail prints "No Clients in the Group" once.
        eArgs.EOF = Row > 0 And Row >= Clients.Rows.Count
    End Sub

    Private Sub PageHeader1_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageHeader1.Format
        EnPage.Text = PageNumber.ToString
        EnDate.Text = Format(Now, "short date")
        ImLogo.Image = RptSettings.GetLogoImage()
    End Sub

    Private Sub Detail1_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles Detail1.Format
        Dim R As DataRow
        If Row >= Clients.Rows.Count Then
            EnName.Text = "No Clients in the Group"
            Exit Sub
        End If
        R = Clients.Rows(Row)
        ' Appending "" turns a DBNull field into an empty string rather than failing.
        EnName.Text = R("Name") & ""
        EnId.Text = R("ClientPTId") & ""
        ' Only the codes M and F become words; any other value, or null, prints blank.
        EnGender.Text = If(R("Gender") & "" = "M", "Male", If(R("Gender") & "" = "F", "Female", ""))
        EnAge.Text = If(IsDBNull(R("DOB")), "", Age(CDate(R("DOB"))).ToString)
        EnTrainer.Text = R("Practitioner_Name") & ""
    End Sub

    Private Sub PageFooter1_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageFooter1.Format
        LFacility.Text = GetReg("Facility", "")
        EnProvidedBy.Text = Security.Practitioner
    End Sub
End Class
