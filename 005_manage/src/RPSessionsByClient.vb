''' <summary>
''' RptSettings.Client's appointments between the report's dates with trainer and status.
''' </summary>
Public Class RPSessionsByClient
    Inherits CListReport

    Protected Overrides Function GetRows() As DataTable
        Dim Rows As DataTable = NewTable("Day", GetType(Date), "Session", GetType(String), "Trainer", GetType(String), "Status", GetType(String))
        Dim C As CClient

        Title = "Appointments for " & RptSettings.Client.Name & " " & Period()
        AddColumn("Date", "Day", 1.1!, "Short Date")
        AddColumn("Time", "Day", 0.9!, "Short Time")
        AddColumn("Session / Class", "Session", 2.3!)
        AddColumn("Trainer", "Trainer", 1.8!)
        AddColumn("Status", "Status", 1.4!)

        For Each A As CAppointment In Sessions(FromDate, ToDate)
            ' GetClient gives Nothing when the report's client is not on this appointment, and
            ' such appointments are skipped.
            C = A.GetClient(RptSettings.Client.ClientId)
            If C IsNot Nothing Then
                ' Session falls back to Subject when SessionName is empty. The trainer is looked
                ' up by OwnerKey turned into a string.
                Rows.Rows.Add(A.StartDateTime, IIf(A.SessionName = "", A.Subject, A.SessionName), FMain.DInfo.Owners(A.OwnerKey.ToString).Name, A.AppointmentStatusText(C.ClientId))
            End If
        Next
        ' No sort is applied, so rows keep the order in which Sessions yields them.
        Return Rows
    End Function

End Class
