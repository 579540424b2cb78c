' Builds a report with one row per practitioner name, counting that practitioner's clients with
' status 'A' as active and all others as inactive. FetchData opens the grouped query on its first
' call and advances one row on each later call, and Detail1_Format reads the row it is on.
' rptSettings must be set before the report runs, because the margins and the logo come from it.
Imports System.Drawing.Printing

Public Class RPTrainers

    Public rptSettings As CReport

    Public DsUsers As CADORecordset

    Private Sub RPTrainers_ReportStart(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ReportStart
        rptSettings.GetMargins(Document.Printer.PrinterSettings, Me.PageSettings)
    End Sub
    ''' <summary>
    ''' Setting eArgs.EOF from the recordset tells the engine when to stop asking for rows.
    ''' </summary>
    Private Sub RPTrainers_FetchData(ByVal sender As Object, ByVal eArgs As DataDynamics.ActiveReports.ActiveReport.FetchEventArgs) Handles Me.FetchData
        If DsUsers Is Nothing Then
            Dim SQL As String
            ' For example, clients with statuses A, A and X under one name give Active 2 and
            ' Inactive 1.
            SQL = "Select Practitioner_Name, sum(iif(Status='A',1,0)) as Active, "
            SQL = SQL & "sum(iif(Status='A',0,1)) as Inactive "
            SQL = SQL & "from Practitioner, Client where Practitioner.Practitioner_Code = "
            ' The join drops practitioners without clients, and code 1 is excluded.
            SQL = SQL & "Client.Practitioner_Code and  Practitioner.practitioner_Code <> 1 "
            SQL = SQL & "group by Practitioner_Name "
            DsUsers = New CADORecordset
            DsUsers.Open(SQL, DB)
        Else
            DsUsers.MoveNext()
        End If
        eArgs.EOF = DsUsers.EOF
    End Sub


    Private Sub PageHeader1_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageHeader1.Format
        EnPage.Text = Me.PageNumber.ToString
        EnDate.Text = Format(Now, "short date")

        ImLogo.Image = rptSettings.GetLogoImage()
    End Sub

    Private Sub Detail1_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles Detail1.Format
        ' Field values can't be read at the end of the recordset, so placeholder text is shown
        ' instead.
        If DsUsers.EOF Then
            EnName.Text = "No Staff Found"
        Else
            EnName.Text = DsUsers.Fields("Practitioner_Name").value
            EnActive.Text = DsUsers.Fields("Active").value.ToString
            EnInactive.Text = DsUsers.Fields("Inactive").value.ToString
        End If
    End Sub

    Private Sub PageFooter1_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageFooter1.Format
        LFacility.Text = GetReg("Facility", "")
        EnProvidedBy.Text = Security.Practitioner
    End Sub

End Class
