''' <summary>
''' Each product's sales in two periods (StartDate-EndDate and StartDate2-EndDate2, chosen in
''' FmReportCompare) and the change.
''' </summary>
Public Class RPSalesCompare
    Inherits RPSalesDate

    Protected Overrides Function GetRows() As DataTable
        Dim Rows As DataTable = NewTable("Item", GetType(String), "First", GetType(Double), "Second", GetType(Double), "Change", GetType(Double))
        Dim R As DataRow

        Title = "Sales Compared by Date"
        AddColumn("Product", "Item", 2.7!)
        AddColumn(Format(RptSettings.StartDate, "short date") & " - " & Format(RptSettings.EndDate, "short date"), "First", 1.6!, "Currency", True)
        AddColumn(Format(RptSettings.StartDate2, "short date") & " - " & Format(RptSettings.EndDate2, "short date"), "Second", 1.6!, "Currency", True)
        AddColumn("Change", "Change", 1.6!, "Currency", True)

        ' The key on Item lets Find return the one row that accumulates a product across both
        ' periods.
        Rows.PrimaryKey = New DataColumn() {Rows.Columns("Item")}
        For Each Which As String In New String() {"First", "Second"}
            ' The first period's purchases are added, then the second period's, each to its own
            ' column.
            For Each P As DataRow In If(Which = "First", Purchases(RptSettings.StartDate, RptSettings.EndDate), Purchases(RptSettings.StartDate2, RptSettings.EndDate2)).Rows
                R = Rows.Rows.Find(P("Item"))
                ' A new product starts at zero in every column so the additions below begin from a
                ' number.
                If R Is Nothing Then R = Rows.Rows.Add(P("Item"), 0, 0, 0)
                R(Which) += P("Amount")
                ' Change is recomputed after each addition. For example, First 200 and Second 150
                ' give -50.
                R("Change") = R("Second") - R("First")
            Next
        Next
        Rows.DefaultView.Sort = "Item"
        Return Rows.DefaultView.ToTable
    End Function

End Class
