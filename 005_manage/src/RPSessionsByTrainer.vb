''' <summary>
''' Each staff member's appointments between the report's dates with their clients and hours.
''' </summary>
Public Class RPSessionsByTrainer
    Inherits CListReport

    Protected Overrides Function GetRows() As DataTable
        Dim Rows As DataTable = NewTable("Trainer", GetType(String), "Day", GetType(Date), "Session", GetType(String), "Clients", GetType(String), "Hours", GetType(Double))
        Dim Names As String, Owner As String

        Title = "Sessions by Trainer " & Period()
        GroupField = "Trainer"
        AddColumn("Date", "Day", 1.0!, "Short Date")
        AddColumn("Time", "Day", 0.9!, "Short Time")
        AddColumn("Session / Class", "Session", 2.0!)
        AddColumn("Clients", "Clients", 2.8!)
        AddColumn("Hours", "Hours", 0.8!, "0.00", True)

        ' Each staff member's own copy of a shared appointment counts for that staff member.
        For Each A As CAppointment In Sessions(FromDate, ToDate, False)
            Names = ""
            For Each C As CClient In A.Clients
                If A.IsInClass(C) Then Names &= IIf(Names = "", "", ", ") & C.Name
            Next
            Owner = FMain.DInfo.Owners(A.OwnerKey.ToString).Name
            Rows.Rows.Add(Owner, A.StartDateTime, IIf(A.SessionName = "", A.Subject, A.SessionName), Names, A.Duration / 60)
        Next
        Rows.DefaultView.Sort = "Trainer, Day"
        Return Rows.DefaultView.ToTable
    End Function

End Class
