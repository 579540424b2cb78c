''' <summary>
''' The memberships that run at some time between the report's dates, with their monthly fee.
''' </summary>
Public Class RPMembership
    Inherits CListReport

    Protected Overrides Function GetRows() As DataTable
        Dim SQL As String

        Title = "Membership List " & Period()
        AddColumn("Client", "Name", 2.2!)
        AddColumn("Membership", "Description", 2.3!)
        AddColumn("Start", "StartDate", 1.0!, "Short Date")
        AddColumn("End", "EndDate", 1.0!, "Short Date")
        AddColumn("Fee", "Fee", 1.0!, "Currency", True)

        ' A membership is listed when it overlaps the period: it starts on or before ToDate and
        ' either has no end date or ends on or after FromDate.
        SQL = "Select Client.Name, Description, Membership.StartDate, Membership.EndDate, Fee from Membership, Client "
        SQL &= "where Client.ClientId = Membership.ClientId and Membership.StartDate <= ? "
        SQL &= "and (Membership.EndDate is null or Membership.EndDate >= ?) "
        If Not Security.Demo Then SQL &= "and Client.ClientId > 1 "
        SQL &= "order by Client.Name, Membership.StartDate"
        ' ToDate comes first because the first placeholder is the StartDate test and the second is
        ' the EndDate test.
        Return OpenTable(SQL, ToDate, FromDate)
    End Function

End Class
