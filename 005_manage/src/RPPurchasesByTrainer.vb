''' <summary>
''' Each client's purchases between the report's dates, under the client's trainer.
''' </summary>
Public Class RPPurchasesByTrainer
    Inherits RPSalesDate

    ''' <summary>
    ''' Uses the inherited Purchases, where clients without a trainer already read "(no trainer)",
    ''' so every row has a Trainer to group on.
    ''' </summary>
    Protected Overrides Function GetRows() As DataTable
        Dim T As DataTable = Purchases(RptSettings.StartDate, RptSettings.EndDate)

        Title = "Client Purchases by Trainer " & Period()
        GroupField = "Trainer"
        AddColumn("Client", "Client", 1.8!)
        AddColumn("Date", "Day", 0.9!, "Short Date")
        AddColumn("Description", "Description", 2.6!)
        AddColumn("Qty", "Quantity", 0.7!, "0", True)
        AddColumn("Amount", "Amount", 1.5!, "Currency", True)
        ' Returns a copy sorted so that each trainer's rows, then each client's, come together in
        ' date order.
        T.DefaultView.Sort = "Trainer, Client, Day"
        Return T.DefaultView.ToTable
    End Function

End Class
