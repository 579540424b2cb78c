Imports AR = DataDynamics.ActiveReports

''' <summary>
''' Invoice RptSettings.InvoiceNumber: the facility and the client billed, the purchases on it,
''' the totals and what is still owed; with RptSettings.Paid the payment taken at the register
''' (and the change from RptSettings.Tendered). A void invoice is stamped "Void".
''' </summary>
Public Class RPInvoice
    Inherits CListReport

    ''' <summary>
    ''' GetRows loads Invoice and Client, and AddSections and ReportEnd read them, so GetRows must
    ''' run before either of them.
    ''' </summary>
    Private Invoice As DataRow
    Private Client As CClient
    ''' <summary>
    ''' GetRows adds to these once per purchase line, starting from zero in a new instance.
    ''' </summary>
    Private SubTotal, Tax As Double

    Protected Overrides Function GetRows() As DataTable
        Dim T As DataTable

        Title = "Invoice #" & RptSettings.InvoiceNumber
        ' This leaves room in the page header for the bill-to and facility blocks, which begin at
        ' 0.8, and the invoice date at 1.95.
        HeaderSpace = 1.4!
        AddColumn("Date", "Day", 0.9!, "Short Date")
        AddColumn("Description", "Description", 3.0!)
        AddColumn("Qty", "Quantity", 0.6!, "0")
        AddColumn("Price", "Price", 1.0!, "Currency")
        AddColumn("Tax", "TaxAmount", 0.9!, "Currency")
        AddColumn("Amount", "Amount", 1.1!, "Currency")

        T = OpenTable("Select InvoiceId, ClientId, CreateDate, InvoiceStatus, Amount, PartialPayment from Invoices where InvoiceId = ?", RptSettings.InvoiceNumber)
        ' An unknown invoice number throws instead of producing an empty invoice.
        If T.Rows.Count = 0 Then Throw New ArgumentException("No invoice " & RptSettings.InvoiceNumber)
        Invoice = T.Rows(0)
        Client = New CClient(Invoice("ClientId"))

        ' Purchases must match both the invoice and its client.
        T = OpenTable("Select [DateTime] as Day, Description, Quantity, Price, Tax from Purchases where InvoiceId = ? and ClientId = ? order by [DateTime]", Invoice("InvoiceId"), Invoice("ClientId"))
        T.Columns.Add("TaxAmount", GetType(Double))
        T.Columns.Add("Amount", GetType(Double))
        For Each R As DataRow In T.Rows
            ' Tax is a rate applied to the line total, with Null counting as zero. For example,
            ' price 10, quantity 3 and tax 0.08 give 2.40, so Amount is 30 + 2.40 = 32.40.
            R("TaxAmount") = Math.Round(R("Price") * R("Quantity") * IIf(IsDBNull(R("Tax")), 0, R("Tax")), 2)
            R("Amount") = Math.Round(R("Price") * R("Quantity"), 2) + R("TaxAmount")
            ' The subtotal adds the rounded pre-tax line totals. The footer's Total, however,
            ' shows the invoice's stored Amount, not SubTotal plus Tax.
            SubTotal += Math.Round(R("Price") * R("Quantity"), 2)
            Tax += R("TaxAmount")
        Next
        Return T
    End Function

    ''' <summary>
    ''' Every header and footer text goes through here: a label 0.19 high in 9-point Arial,
    ''' optionally bold and right-aligned.
    ''' </summary>
    Private Function Box(ByVal S As String, ByVal X As Single, ByVal Y As Single, ByVal W As Single, Optional ByVal Bold As Boolean = False, Optional ByVal Right As Boolean = False) As AR.Label
        Return New AR.Label With {.Text = S, .Location = New PointF(X, Y), .Size = New SizeF(W, 0.19!), .Font = New Font("Arial", 9, If(Bold, FontStyle.Bold, FontStyle.Regular)), .Alignment = IIf(Right, AR.TextAlignment.Right, AR.TextAlignment.Left)}
    End Function

    Protected Overrides Sub AddSections()
        Dim RF As New AR.ReportFooter
        Dim Y As Single, Due As Double, S As String
        Dim Facility As String() = {GetReg("Facility", ""), GetReg("Address1", ""), GetReg("Address2", ""), GetReg("Address3", ""), Trim(GetReg("City", "") & " " & GetReg("State", "") & " " & GetReg("Zip", "")), GetReg("Phone", "")}

        ' The client billed on the left, the facility and the invoice on the right.
        PH.Controls.Add(Box("Bill To:", 0, 0.8!, 3, True))
        ' Client lines start just under "Bill To:" and step by 0.19. Blank lines are skipped so
        ' the block closes up.
        Y = 1.0!
        For Each S In New String() {Client.Name, Client.Address1, Client.Address2, Trim(Client.City & " " & Client.State & " " & Client.Zip)}
            ' Appending "" turns a Nothing part into an empty string before Trim.
            If Trim(S & "") <> "" Then PH.Controls.Add(Box(S, 0, Y, 3.5!)) : Y += 0.19!
        Next
        Y = 0.8!
        For Each S In Facility
            ' The Bold argument Y = 0.8 is true only for the first facility line actually printed,
            ' so only that line is bold. All facility lines are right-aligned.
            If S <> "" Then PH.Controls.Add(Box(S, 4.0!, Y, 3.5!, Y = 0.8!, True)) : Y += 0.19!
        Next
        PH.Controls.Add(Box("Invoice Date: " & Format(Invoice("CreateDate"), "short date"), 4.0!, 1.95!, 3.5!, False, True))

        ' Subtotal, tax, total, then what is paid and owed.
        Y = 0.1!
        ' A rule across the totals column sits above the first total.
        RF.Controls.Add(New AR.Line With {.X1 = 4.5!, .Y1 = 0.05!, .X2 = PrintWidth, .Y2 = 0.05!})
        ' The three totals land at Y = 0.1, 0.3 and 0.5, leaving Y at 0.7 for the closing message.
        For Each L As Object() In New Object()() {New Object() {"Subtotal:", SubTotal}, New Object() {"Tax:", Tax}, New Object() {"Total:", Invoice("Amount")}}
            RF.Controls.Add(Box(L(0), 4.5!, Y, 1.9!, True, True))
            RF.Controls.Add(Box(Format(L(1), "currency"), 6.4!, Y, 1.1!, True, True))
            Y += 0.2!
        Next
        ' Appending "" makes a Null status a blank string, so it falls to Case Else.
        Select Case Invoice("InvoiceStatus") & ""
            Case "V"
                S = "This invoice is void."
            Case "P"
                S = "Paid in full. Thank you."
            Case Else
                ' A Null partial payment counts as zero. For example, Amount 100 with
                ' PartialPayment 40 gives Amount Due 60.
                Due = Invoice("Amount") - IIf(IsDBNull(Invoice("PartialPayment")), 0, Invoice("PartialPayment"))
                S = "Amount Due: " & Format(Due, "currency")
        End Select
        ' A payment taken at the register replaces the status message with the payment method.
        If RptSettings.Paid Then
            S = "Paid by " & Microsoft.VisualBasic.Switch(RptSettings.PaymentCode = "C", "Cash", RptSettings.PaymentCode = "H", "Check # " & RptSettings.CheckNumber, _
                RptSettings.PaymentCode = "A", "American Express", RptSettings.PaymentCode = "V", "Visa", RptSettings.PaymentCode = "M", "MasterCard", _
                RptSettings.PaymentCode = "D", "Discover", True, "Other") & ". Thank you."
            ' A negative Tendered means no amount was tendered. Otherwise, the change is Tendered
            ' minus the invoice Amount; for example, 50 tendered on 32.40 gives 17.60.
            If RptSettings.Tendered >= 0 Then
                RF.Controls.Add(Box("Amount Tendered: " & Format(RptSettings.Tendered, "currency"), 0, 0.1!, 4, False))
                RF.Controls.Add(Box("Change: " & Format(Math.Round(RptSettings.Tendered - Invoice("Amount"), 2), "currency"), 0, 0.3!, 4, False))
            End If
        End If
        ' The message goes under the totals, and the footer height follows it. With Y at 0.7, the
        ' message sits at 0.8 and the footer is 1.1 high.
        RF.Controls.Add(Box(S, 4.0!, Y + 0.1!, 3.5!, True, True))
        RF.Height = Y + 0.4!
        Sections.Add(RF)
    End Sub

    ''' <summary>
    ''' The watermark goes on only after the whole document is rendered, so it reaches every page of
    ''' a void invoice.
    ''' </summary>
    Private Sub RPInvoice_ReportEnd(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ReportEnd
        If Invoice("InvoiceStatus") & "" = "V" Then
            For I As Integer = 0 To Document.Pages.Count - 1
                RptSettings.PrintWatermark(Document.Pages(I))
            Next
        End If
    End Sub

End Class
