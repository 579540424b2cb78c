' Builds a report of one client's activity hours, with one detail row per distinct day and one
' column for each activity key from 0 to 5. FetchData walks a recordset of the client's distinct
' days. Detail1_Format queries that day's rows, fills the six columns and adds each value to the
' running totals T0 to T5. GroupFooter1_Format prints those totals, and ReportEnd closes the day
' recordset. rptSettings and its Client must be assigned before the report runs, because start,
' fetch and header handlers read them.
Option Strict Off
Option Explicit On

Imports DataDynamics.ActiveReports 
Imports DataDynamics.ActiveReports.Document 

Public Class RPClientActivity
    Public rptSettings As CReport
    Dim DsActivity As CADORecordset

    ''' <summary>
    ''' Running totals for each key. They are summed over all days by Detail1_Format and are never
    ''' reset within this instance.
    ''' </summary>
    Dim T0 As Double = 0, T1 As Double = 0, T2 As Double = 0, T3 As Double = 0, T4 As Double = 0, T5 As Double = 0

    Private Sub RPClientActivity_ReportStart(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ReportStart
        rptSettings.GetMargins(Document.Printer.PrinterSettings, PageSettings)

    End Sub

    ''' <summary>
    ''' Closes the day recordset and clears it, so a later FetchData would open a fresh query.
    ''' </summary>
    Private Sub RPClientActivity_ReportEnd(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ReportEnd
        If DsActivity IsNot Nothing Then
            DsActivity.Close()
            DsActivity = Nothing
        End If
    End Sub

    ''' <summary>
    ''' The first call opens the day query, and each later call moves to the next day. When EOF
    ''' becomes true, the report stops asking for detail rows.
    ''' </summary>
    Private Sub RPClientActivity_FetchData(ByVal sender As System.Object, ByVal eArgs As DataDynamics.ActiveReports.ActiveReport.FetchEventArgs) Handles Me.FetchData
        If DsActivity Is Nothing Then
            Dim sSQL As String

            sSQL = "Select Distinct DayVal from ClientActivity where ClientId = "
            sSQL = sSQL & rptSettings.Client.ClientId.ToString & " order by DayVal"

            DsActivity = New CADORecordset
            DsActivity.Open(sSQL, DB)
        Else
            DsActivity.MoveNext()
        End If
        eArgs.EOF = DsActivity.EOF

    End Sub

    Private Sub PageHeader1_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageHeader1.Format
        EnDate.Text = Format(Date.Now, "short date")
        EnPage.text = PageNumber.ToString
        ImLogo.Image = rptSettings.GetLogoImage
    End Sub

    Private Sub Detail1_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles Detail1.Format
        Dim DsHdr As New CADORecordset
        Dim sSQL As String

        ' Shows "No Data" when the day recordset has no current row.
        If DsActivity.EOF Then
            EnDay.Text = "No Data"
            Return
        End If

        EnDay.Text = "Day " & DsActivity.Fields("DayVal").value.ToString & ":"

        sSQL = "Select Key, Hours from ClientActivity where DayVal = " & DsActivity.Fields("DayVal").value.ToString
        sSQL = sSQL & " and ClientId = " & rptSettings.Client.ClientId.ToString & " order by Key "
        DsHdr.Open(sSQL, DB)
        ' The day's rows are ordered by Key and matched against 0 to 5 in turn. The cursor moves
        ' only on a match, so a missing key shows "0" without skipping the next row. For example,
        ' keys 0 and 2 fill En0, give En1 "0", then fill En2. Keys above 5 and repeated keys are
        ' never shown or totalled.
        If (Not DsHdr.EOF) AndAlso DsHdr.Fields("Key").value = 0 Then
            En0.Text = DsHdr.Fields("Hours").value.ToString
            T0 += DsHdr.Fields("Hours").value
            DsHdr.MoveNext()
        Else
            En0.Text = "0"
        End If
        If (Not DsHdr.EOF) AndAlso DsHdr.Fields("Key").value = 1 Then
            En1.Text = DsHdr.Fields("Hours").value.ToString
            T1 += DsHdr.Fields("Hours").value
            DsHdr.MoveNext()
        Else
            En1.Text = "0"
        End If
        If (Not DsHdr.EOF) AndAlso DsHdr.Fields("Key").value = 2 Then
            En2.Text = DsHdr.Fields("Hours").value.ToString
            T2 += DsHdr.Fields("Hours").value
            DsHdr.MoveNext()
        Else
            En2.Text = "0"
        End If
        If (Not DsHdr.EOF) AndAlso DsHdr.Fields("Key").value = 3 Then
            En3.Text = DsHdr.Fields("Hours").value.ToString
            T3 += DsHdr.Fields("Hours").value
            DsHdr.MoveNext()
        Else
            En3.Text = "0"
        End If
        If (Not DsHdr.EOF) AndAlso DsHdr.Fields("Key").value = 4 Then
            En4.Text = DsHdr.Fields("Hours").value.ToString
            T4 += DsHdr.Fields("Hours").value
            DsHdr.MoveNext()
        Else
            En4.Text = "0"
        End If
        If (Not DsHdr.EOF) AndAlso DsHdr.Fields("Key").value = 5 Then
            En5.Text = DsHdr.Fields("Hours").value.ToString
            T5 += DsHdr.Fields("Hours").value
            DsHdr.MoveNext()
        Else
            En5.Text = "0"
        End If
        DsHdr.Close()

    End Sub

    Private Sub GroupFooter1_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles GroupFooter1.Format
        ' Rounds each total to two decimals, so 3.456 shows as 3.46. The number is assigned to
        ' Text through the implicit conversion that Option Strict Off allows.
        EnT0.Text = System.Math.Round(T0, 2)
        EnT1.Text = System.Math.Round(T1, 2)
        EnT2.Text = System.Math.Round(T2, 2)
        EnT3.Text = System.Math.Round(T3, 2)
        EnT4.Text = System.Math.Round(T4, 2)
        EnT5.Text = System.Math.Round(T5, 2)
    End Sub

    Private Sub PageFooter1_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageFooter1.Format
        LFacility.Text = GetReg("Facility", "")
        EnProvidedBy.Text = Security.Practitioner
    End Sub
End Class
