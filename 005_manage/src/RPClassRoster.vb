''' <summary>
''' The clients of each class between the report's dates, or of the one class RptSettings.A,
''' with their phone and attendance status.
''' </summary>
Public Class RPClassRoster
    Inherits CListReport

    ''' <summary>
    ''' For each class there is one row per client in the class. A class with none gets a single
    ''' "(no clients)" row, so it still shows under its heading.
    ''' </summary>
    Protected Overrides Function GetRows() As DataTable
        Dim Rows As DataTable = NewTable("Class", GetType(String), "Client", GetType(String), "Phone", GetType(String), "Status", GetType(String))
        Dim Classes As List(Of CAppointment), Name As String, N As Integer

        GroupField = "Class"
        AddColumn("Client", "Client", 3.0!)
        AddColumn("Phone", "Phone", 2.0!)
        AddColumn("Status", "Status", 2.5!)

        ' With no appointment chosen, the report covers every class among the sessions in the date
        ' range. With one chosen, only that class is listed, and the title carries no period.
        If RptSettings.A Is Nothing Then
            Title = "Class Roster " & Period()
            Classes = Sessions(FromDate, ToDate).FindAll(Function(A As CAppointment) A.IsClass)
        Else
            Title = "Class Roster"
            Classes = New List(Of CAppointment)
            Classes.Add(RptSettings.A)
        End If

        For Each A As CAppointment In Classes
            ' The group heading is the session name, or the subject when the name is blank,
            ' followed by the weekday, the short date and the short time of the start.
            Name = IIf(A.SessionName = "", A.Subject, A.SessionName) & " - " & Format(A.StartDateTime, "ddd") & ", " & Format(A.StartDateTime, "short date") & " " & Format(A.StartDateTime, "short time")
            N = 0
            For Each C As CClient In A.Clients
                ' Only clients for whom IsInClass is true are listed and counted in N.
                If A.IsInClass(C) Then
                    Rows.Rows.Add(Name, C.Name, C.GetClientPhone(), A.AppointmentStatusText(C.ClientId))
                    N += 1
                End If
            Next
            If N = 0 Then Rows.Rows.Add(Name, "(no clients)", "", "")
        Next
        Return Rows
    End Function

End Class
