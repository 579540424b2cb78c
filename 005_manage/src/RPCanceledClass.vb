''' <summary>
''' Clients marked between the report's dates with a status that uses no session (the
''' appointment called off, cancelled by the client, no show), by client.
''' </summary>
Public Class RPCanceledClass
    Inherits CListReport

    ''' <summary>
    ''' Sets the title, grouping and columns, then adds one row per matching status record. The Date
    ''' and Time columns both read Day and differ only in format.
    ''' </summary>
    Protected Overrides Function GetRows() As DataTable
        Dim Rows As DataTable = NewTable("Client", GetType(String), "Day", GetType(Date), "Session", GetType(String), "Status", GetType(String))
        Dim SQL As String

        Title = "Clients Missing Appointments " & Period()
        GroupField = "Client"
        AddColumn("Date", "Day", 1.2!, "Short Date")
        AddColumn("Time", "Day", 1.0!, "Short Time")
        AddColumn("Session / Class", "Session", 3.3!)
        AddColumn("Status", "Status", 2.0!)

        ' The subquery takes the lowest Subject among the appointments sharing the status row's
        ' DataKey. A status with several matching appointments therefore still gives one row, and
        ' one with none gives a Null session.
        SQL = "Select Client.Name, AppointmentStatus.StartDateTime, StatusId, "
        SQL &= "(Select Min(Subject) from Appointments where Appointments.DataKey = AppointmentStatus.DataKey) as Subject "
        SQL &= "from AppointmentStatus, Client where Client.ClientId = AppointmentStatus.ClientId "
        SQL &= "and StatusId in (?, ?, ?) and AppointmentStatus.StartDateTime >= ? and AppointmentStatus.StartDateTime <= ? "
        SQL &= "order by Client.Name, AppointmentStatus.StartDateTime"
        ' The arguments follow the order of the placeholders: the three status codes fill the In
        ' list, then FromDate and ToDate bound StartDateTime, both ends included.
        For Each R As DataRow In OpenTable(SQL, FAppointmentStatusEnum.UNSCHEDULED, FAppointmentStatusEnum.CLIENTCANCELED, FAppointmentStatusEnum.NOSHOW, FromDate, ToDate).Rows
            ' The status text is looked up in StatusList by the stored StatusId, so each id
            ' returned must be a valid index of that list.
            Rows.Rows.Add(R("Name"), R("StartDateTime"), R("Subject"), StatusList(R("StatusId")).Text)
        Next
        Return Rows
    End Function

End Class
