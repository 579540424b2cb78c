Option Strict Off
Option Explicit On

Imports System
Imports C1.Win.C1TrueDBGrid
Imports System.Data.SqlClient
Imports Microsoft.VisualBasic.ErrObject
Imports System.Windows.Forms


Partial Public Class FmMain
	Inherits System.Windows.Forms.Form
#Region " Windows Form Designer generated code "
#End Region


    Private Sub GRClientPurchaseInformation_FetchCellStyle(ByVal sender As Object, ByVal e As C1.Win.C1TrueDBGrid.FetchCellStyleEventArgs) Handles GRClientPurchaseInformation.FetchCellStyle

        '-Checks to see if the cell color of the balance should be changed.
        If e.Col = 4 AndAlso GRClientPurchaseInformation.Columns(e.Col).CellText(e.Row).Substring(0, 1) = "(" Then
            ' A leading "(" marks a negative amount in this column's formatted text, which is
            ' shown in red.
            e.CellStyle.ForeColor = Color.Red
        End If

    End Sub

    Private Sub PBClientPurchaseItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PBClientPurchaseItem.Click

        '-Opens form to allow for purchases to be made.
        Dim FP As New FmPurchase
        FP.ClientId = Client.ClientId
        FP.ShowDialog()
        ' The billing data is reloaded after the dialog closes, whether or not a purchase was
        ' saved.
        PopulateClientBilling()
    End Sub

    Private Sub PBClientRemoveItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PBClientRemoveItem.Click

        '-Checks to make sure that a valid item was selected.
        Dim SQL As String

        If GRClientPurchaseInformation.Splits(0).Rows.Count = 0 Or _
            GRClientPurchaseInformation.Row = -1 Then
            MsgBox("A valid row must be selected to remove it.", MsgBoxStyle.OkOnly, Security.Title)
            Return
        End If

        '-Checks to see if the user is sure they want to remove the item.
        If MsgBox("Are you sure you want to remove this product?", MsgBoxStyle.YesNo, Security.Title) = MsgBoxResult.No Then Return

        '-Removes the purchase from the database.
        SQL = "Delete from Purchases where PurchaseId = " & _
                CType(GRClientPurchaseInformation.Columns(0).Value, Long).ToString
        ' ClientId is matched as well, so only a purchase that belongs to the current client can
        ' be deleted.
        SQL = SQL & " and ClientId = " & Client.ClientId.ToString
        DC.Execute(SQL)
        PopulateClientBilling()
    End Sub

    Private Sub PBClientCustomItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PBClientCustomItem.Click

        '-Allows a purchase to be made that is not db driven.
        Dim FP As New FmCustomPurchase
        FP.ClientId = Client.ClientId
        FP.ShowDialog()
        PopulateClientBilling()
    End Sub

    Private Sub PBClientAddCredit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PBClientAddCredit.Click

        '-Allows a credit to be applied, which is a negative purchase.
        Dim FP As New FmCustomPurchase
        FP.Credit = True
        FP.ClientId = Client.ClientId
        FP.ShowDialog()
        PopulateClientBilling()
    End Sub


    Private Function GenerateInvoice(ByVal C As CClient) As Long

        '-Sets the local variables.
        Dim RS, RS1 As New CADORecordset
        Dim SQL As String
        Dim Total As Double
        Dim INum As Long
        Dim RegV As String

        Total = 0

        '-Finds the last invoice number and sets all of the applicable purchases to the same invoice number.
        SQL = "Select PurchaseId, round((Price*Quantity)+(Price*Quantity*Tax),2) from Purchases where "
        SQL = SQL & "ClientId = " & C.ClientId.ToString & " And InvoiceId is null  "
        RS.Open(SQL, DB)

        '-Checks to see if purchases are available.
        If RS.EOF = True Then
            ' -1 tells the caller there were no uninvoiced purchases. No invoice number is taken
            ' or written.
            Return -1
        End If

        '-Loops through all of the purchases.
        Do While RS.EOF = False

            '-Calculates the total amount of the purchases.
            Total = Total + RS.Fields(1).Value
            RS.MoveNext()

        Loop
        RS.Close()

        '-Sets the new invoice number.
        SQL = "Select Max(InvoiceId) from Invoices"
        RS1.Open(SQL, DB)

        '-Checks to see if an initial invoice number is required.
        If IsDBNull(RS1.Fields(0).Value) Then
            RegV = "StartInvoice"
            INum = CLng(GetReg(RegV, "1000"))
        Else
            INum = RS1.Fields(0).Value + 1
        End If
        RS1.Close()

        '-Sets the values of the invoice number, create date, last print date,
        '-client Id, & amount.  This posts the invoice.
        SQL = "Insert Into Invoices (InvoiceId, CreateDate, LastPrintDate, ClientId, "
        SQL = SQL & "InvoiceStatus, Amount) Values (" & INum.ToString
        ' The date is written as a hash-delimited literal. The escaped slashes keep "/" even where
        ' the regional date separator differs.
        SQL = SQL & ", " & Format(DateTime.Now, "\#MM\/dd\/yyyy\#") & ", " & _
            Format(DateTime.Now, "\#MM\/dd\/yyyy\#") & ", " & C.ClientId.ToString & ", '"
        ' A zero or negative total, such as credits at least as large as purchases, leaves nothing
        ' owed, so the invoice is posted as 'P'. Any positive total posts as 'U'.
        SQL += IIf(Total <= 0, "P", "U") & "', " & Total.ToString(System.Globalization.CultureInfo.InvariantCulture) & ")"
        DC.Execute(SQL)

        '-Updates the status of the purchases so that they are associated with an invoice.
        SQL = "Update Purchases Set InvoiceId = " & INum.ToString & " where ClientId = "
        SQL = SQL & C.ClientId.ToString & " and InvoiceId is null"
        DC.Execute(SQL)

        '-Recalculate the invoices
        RecalcInvoices(C.ClientId)

        '-Returns the invoice number
        Return INum

    End Function

    Private Sub PrintInvoice(ByVal INumber As Long, Optional ByVal Paid As Boolean = False, Optional ByVal Tendered As Double = -1, Optional ByVal PaymentCode As String = "", Optional ByVal CheckNumber As String = "")

        '-Declares objects.
        Dim RPT As New CReport
        Dim Sec As DataDynamics.ActiveReports.ActiveReport3
        Dim SQL As String

        '-If demo version the invoices will not be printed.
        If Security.Demo Then
            MsgBox("Unable to print in demonstration mode.  Please use Print Preview to see the report or purchase the program.", MsgBoxStyle.OkOnly, Security.Title)
            Return
        End If

        '-Updates the print history for the invoice
        SQL = "Update Invoices set LastPrintDate = " & _
            Format(DateTime.Now, "\#MM\/dd\/yyyy\#") & " where InvoiceId = " & _
            INumber.ToString
        DC.Execute(SQL)

        '-Sets the cursor as a busy symbol.
        Windows.Forms.Cursor.Current = Windows.Forms.Cursors.WaitCursor

        '-Sets the values of the invoice number and if it was paid.
        RPT.rptInvoice = True
        RPT.InvoiceNumber = INumber
        RPT.Paid = Paid
        RPT.Tendered = Tendered
        RPT.PaymentCode = PaymentCode
        RPT.CheckNumber = CheckNumber

        '-Gets the generated report and saves it to Sec.
        Sec = RPT.GetReport

        Sec.Document.Name = Security.Title
        Try

            'Assigning the drawer to be opened and the document printed
            Sec.PageSettings.DefaultPaperSource = False
            Sec.PageSettings.PaperSource = Printing.PaperSourceKind.Lower
            Sec.Document.Print(False, True)

        Catch eX As Exception
            MsgBox("Unable to print: " & eX.Message, MsgBoxStyle.OkOnly, Security.Title)

        End Try
        Sec = Nothing
        ' The cursor is reset after the Try block, so a failed print still restores it.
        Windows.Forms.Cursor.Current = Windows.Forms.Cursors.Default

    End Sub

    Private Sub ExportInvoice(ByVal INumber As Long, ByVal CName As String, Optional ByVal Paid As Boolean = False, Optional ByVal Tendered As Double = -1)

        '-Declares objects.
        Dim RPT As New CReport
        Dim Sec As DataDynamics.ActiveReports.ActiveReport3
        Dim PE As DataDynamics.ActiveReports.Export.Pdf.PdfExport
        Dim SD As SaveFileDialog

        '-If demo version the invoices will not be exported.
        If Security.Demo Then
            MsgBox("Unable to export in demonstration mode.  Please use Print Preview to see the report or purchase the program.", MsgBoxStyle.OkOnly, Security.Title)
            Return
        End If

        '-Creates the save dialog.
        SD = New SaveFileDialog
        With SD
            .CheckPathExists = True
            .AddExtension = True
            .DefaultExt = ".pdf"
            ' The suggested file name is built from the invoice number and client name, e.g. "1043
            ' - <name> Invoice.pdf".
            .FileName = INumber.ToString & " - " & CName & " Invoice.pdf"
            .Filter = "PDF Files (*.pdf)|*.pdf"
            .OverwritePrompt = True
            .Title = "Specify where to save the exported invoice:"
            .ValidateNames = True
            ' Cancelling returns before the cursor changes or the report is built.
            If .ShowDialog = DialogResult.Cancel Then Exit Sub
        End With

        '-Sets the cursor as a busy symbol.
        Windows.Forms.Cursor.Current = Windows.Forms.Cursors.WaitCursor

        '-Sets the values of the invoice number and if it was paid.
        RPT.rptInvoice = True
        RPT.InvoiceNumber = INumber
        RPT.Paid = Paid
        RPT.Tendered = Tendered

        '-Gets the generated report and saves it to Sec.
        Sec = RPT.GetReport

        Sec.Document.Name = Security.Title

        '-Exports the invoice to a PDF
        PE = New DataDynamics.ActiveReports.Export.Pdf.PdfExport
        Try

            'Exporting the document
            PE.Export(Sec.Document, SD.FileName)

        Catch eX As Exception
            MsgBox("Unable to export. " & eX.Message, MsgBoxStyle.OkOnly, Security.Title)

        End Try
        Sec = Nothing
        Windows.Forms.Cursor.Current = Windows.Forms.Cursors.Default

    End Sub

    Private Sub PBClientGenerateInvoice_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PBClientGenerateInvoice.Click

        Dim RPT As New CReport
        Dim F As FmPreview
        Dim Number As Long
        Dim SQL As String

        '-Generates the invoice and if not successful then exit out.
        Number = GenerateInvoice(Client)
        ' GenerateInvoice has already written the invoice and linked the purchases when it
        ' returns. A cancel in the preview below must undo both.
        If Number > -1 Then

            '-If the invoice was generated, then...

            '-Sets the invoice number and if it was paid and if it is to be saved and printed.
            RPT.InvoiceNumber = Number
            RPT.rptInvoice = True
            RPT.SaveAndPrint = True
            F = New FmPreview
            F.RptSettings = RPT

            '-Show the preview options for printing and exporting.
            F.ShowDialog(Me)
            If F.CancelFlag = True Then

                '-Remove the invoice because it was cancelled during the printing phase.
                SQL = "Delete from Invoices where InvoiceId = " & Number.ToString
                DC.Execute(SQL)

                '-Remove references to that invoice for all applicable purchases.
                SQL = "Update Purchases Set InvoiceId = null where InvoiceId = " & _
                        Number.ToString
                DC.Execute(SQL)
                Exit Sub
            End If

            '-If duplicate is checked then print the duplicate.
            If CBClientDuplicate.Checked Then PrintInvoice(Number)

            '-If envelope is checked then print the envelope.
            If CBClientEnvelopes.Checked Then PrintEnvelope(Client)

            '-Update the invoices area of the tab
            PopulateClientBilling()

        Else

            '-Shows a message indicating that no purchases have been made since the last invoice.
            MsgBox("No purchases have been made since the last invoice.", MsgBoxStyle.OkOnly, Security.Title)
        End If
    End Sub

    Private Sub PBVoidInvoice_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PBVoidInvoice.Click

        '-Checks to see if there is a valid invoice to un/void.
        If GRClientInvoices.Row = -1 Or GRClientInvoices.Splits(0).Rows.Count = 0 Then
            MsgBox("An invoice must be selected.", MsgBoxStyle.OkOnly, Security.Title)
            Exit Sub
        End If

        '-Checks to see if the user is sure they want to un-void the invoice.
        If GRClientInvoices.Columns(4).Value = "Void" AndAlso _
            MsgBox("Are you sure you want to un-void this invoice?", MsgBoxStyle.YesNo, Security.Title) = _
            MsgBoxResult.No Then Exit Sub

        '-Checks to see if the user is sure they want to void the invoice.
        If GRClientInvoices.Columns(4).Value <> "Void" AndAlso _
            MsgBox("Are you sure you want to void this invoice?", MsgBoxStyle.YesNo, Security.Title) = _
            MsgBoxResult.No Then Exit Sub

        '-Updates the status of the invoice to void or unvoid as necessary.
        Dim SQL As String = "Update Invoices Set InvoiceStatus = '" & IIf(GRClientInvoices.Columns(4).Value = "Void", "U", "V")
        SQL = SQL & "' where InvoiceId = " & CType(GRClientInvoices.Columns(1).Value, Long).ToString
        DC.Execute(SQL)
        RecalcInvoices(Client.ClientId)
        PopulateClientInvoices()
    End Sub

    Private Sub PBClientPrintEnvelope_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PBClientPrintEnvelope.Click

        '-Prints an envelope.
        PrintEnvelope(Client)
    End Sub

    Private Sub PBClientReprintInvoice_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PBClientReprintInvoice.Click

        '-Check to see that a valid invoice was selected
        If GRClientInvoices.Row = -1 Or GRClientInvoices.Splits(0).Rows.Count = 0 Then
            MsgBox("An invoice must be selected.", MsgBoxStyle.OkOnly, Security.Title)
            Exit Sub
        End If

        '-Prints the appropriate reports.
        PrintInvoice(CType(GRClientInvoices.Columns(1).Value, Long))
        ' With duplicate checked, the same invoice prints twice, and each print updates
        ' LastPrintDate.
        If CBClientDuplicate.Checked Then PrintInvoice(CType(GRClientInvoices.Columns(1).Value, Long))
        If CBClientEnvelopes.Checked Then PrintEnvelope(Client)
        ' The billing data is reloaded so the new print dates show.
        PopulateClientBilling()
    End Sub

    Private Sub PBClientExportInvoice_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PBClientExportInvoice.Click

        '-Checks to see if there is a valid invoice to export.
        If GRClientInvoices.Row = -1 Or GRClientInvoices.Splits(0).Rows.Count = 0 Then
            MsgBox("An invoice must be selected.", MsgBoxStyle.OkOnly, Security.Title)
            Exit Sub
        End If

        '-Exports the invoice to a PDF. Passes Invoice number and client name
        ExportInvoice(CType(GRClientInvoices.Columns(1).Value, Long), Client.Name)
    End Sub

    Private Sub PBClientViewInvoice_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PBClientViewInvoice.Click

        Dim F As FmPreview
        Dim RPT As New CReport

        '-Checks to see if there is a valid invoice to preview.
        If GRClientInvoices.Row = -1 Or GRClientInvoices.Splits(0).Rows.Count = 0 Then
            MsgBox("An invoice must be selected.", MsgBoxStyle.OkOnly, Security.Title)
            Exit Sub
        End If

        '-Sets the values of the invoice number and if it was paid.
        RPT.InvoiceNumber = GRClientInvoices.Columns(1).Value
        RPT.rptInvoice = True
        F = New FmPreview
        F.RptSettings = RPT
        F.ShowDialog(Me)
    End Sub

    Private Sub PBClientPayment_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PBClientPayment.Click

        '-Sets the local variables.
        Dim F As New FmPaymentType
        Dim RS As New CADORecordset
        Dim SQL As String

        '-Checks to see if there is a valid invoice that payment is being associated with.
        If GRClientInvoices.Row = -1 Or GRClientInvoices.Splits(0).Rows.Count = 0 Then
            MsgBox("An invoice must be selected.", MsgBoxStyle.OkOnly, Security.Title)
            Exit Sub
        End If

        '-Sets the values to be tendered.
        F.ClientId = Client.ClientId
        F.ClientName = Client.Name
        ' Column 3 of the invoice grid prefills the payment amount; column 1 holds the InvoiceId.
        F.Amount = GRClientInvoices.Columns(3).Value
        F.ShowDialog(Me)

        '-Checks to see if a payment was created and if so then informs them
        '-that earlier unpaid invoices will be paid first.
        If F.CancelFlag = False Then
            ' This only warns. Any earlier invoice of this client with status 'U' or 'A' triggers
            ' the message. The aggregate returns a null row when there is none, which is why the
            ' value is checked for null as well as EOF.
            SQL = "Select first(InvoiceId) from Invoices where InvoiceId < " & _
                CType(GRClientInvoices.Columns(1).Value, Long).ToString
            SQL = SQL & " and ClientId = " & Client.ClientId.ToString & " and InvoiceStatus in ('U', 'A') "
            RS.Open(SQL, DB)
            If RS.EOF = False Then
                If Not (IsDBNull(RS.Fields(0).Value)) Then
                    MsgBox("Because the Client owes on previous invoices this amount will be allocated to those invoices before this invoice. This may result in this invoice showing up as unpaid or partially paid.", MsgBoxStyle.OkOnly, Security.Title)
                End If
            End If
            RS.Close()

            '-Recalculates the invoices & reload invoice data.
            RecalcInvoices(Client.ClientId)
            PopulateClientInvoices()
        End If
    End Sub


    Private Sub PBClientHelp3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PBClientHelp3.Click
        '-Opens the help screen.
        Help.ShowHelp(Me, HelpPath, "html\managementMakerhelp copy\admin_clientmgmt_history.html")
    End Sub

    Private Sub ResizeClientPayment()

        '-Resizes the screen for payment history
        GRClientPayments.Height = PBAddClientPayment.Top - GRClientPayments.Top - 6
    End Sub

    Private Sub pnlClientPayment_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles pnlClientPayment.Resize

        '-Resizes the area once it has been changed.
        ResizeClientPayment()
    End Sub

    Private Sub PopulateClientPayments()

        '-Declares objects & sets the values.
        Dim RS As New CADORecordset
        Dim SQL As String
        Dim PaymentCode As String
        Dim TenderUsed As String
        Dim OReceivable, OAmount As Double
        Dim Overdue As Short
        Dim DRow As DataRow
        OReceivable = 0
        OAmount = 0
        Overdue = 0 'previously set to 1.  Changed to zero 5/19/04

        '-Creates Dataset if necessary.
        If GRClientPaymentsGridData.Columns.Count = 0 Then
            GRClientPaymentsGridData.Columns.Add("PaymentId")
            GRClientPaymentsGridData.Columns.Add("Date")
            GRClientPaymentsGridData.Columns.Add("Amount")
            GRClientPaymentsGridData.Columns.Add("Tender Used")
            GRClientPaymentsGridData.Columns.Add("PaymentCode")
            GRClientPaymentsGridData.Columns.Add("CheckNumber")
        Else
            GRClientPaymentsGridData.Rows.Clear()
        End If

        '-Gets the payment history, also set up to get just the amount due, amount overdue,
        '-& age of overdue. This may be removed later.
        SQL = "Select PaymentId, PaymentDate, Amount, PaymentCode, CheckNumber from Payments where ClientId = "
        SQL = SQL & Client.ClientId.ToString & " order by PaymentDate "
        RS.Open(SQL, DB)
        While RS.EOF = False

            '-Adds a new row.
            DRow = GRClientPaymentsGridData.NewRow
            DRow("PaymentId") = RS.Fields("PaymentId").value
            DRow("Date") = Format(RS.Fields("PaymentDate").value, "short date")
            DRow("Amount") = RS.Fields("Amount").value

            '-Sets the tender used.
            PaymentCode = RS.Fields("PaymentCode").value.ToString
            ' Any code not listed shows as "Other". The raw code is kept in a hidden column so
            ' editing gets the original value back.
            If PaymentCode = "C" Then
                TenderUsed = "Cash"
            ElseIf PaymentCode = "H" Then
                TenderUsed = "Check"
            ElseIf PaymentCode = "A" Then
                TenderUsed = "American Express"
            ElseIf PaymentCode = "V" Then
                TenderUsed = "Visa"
            ElseIf PaymentCode = "M" Then
                TenderUsed = "MasterCard"
            ElseIf PaymentCode = "D" Then
                TenderUsed = "Discover"
            Else
                TenderUsed = "Other"
            End If
            DRow("Tender Used") = TenderUsed
            DRow("PaymentCode") = RS.Fields("PaymentCode").value
            DRow("CheckNumber") = RS.Fields("CheckNumber").value

            '-Adds row to grid.
            GRClientPaymentsGridData.Rows.Add(DRow)

            '-Gets the next row.
            RS.MoveNext()

        End While
        RS.Close()

        '-Creates the grid if necessary or refreshes it.
        If GRClientPayments.DataSource Is Nothing Then
            GRClientPayments.SetDataBinding(GRClientPaymentsGridData, "", False)
            GRClientPayments.ColumnHeaders = True                   'Changed 5/23/07 to the new dataset.
            GRClientPayments.Splits(0).DisplayColumns(0).Visible = False
            GRClientPayments.Splits(0).DisplayColumns(1).Width = 80
            GRClientPayments.Splits(0).DisplayColumns(2).Width = 80
            GRClientPayments.Splits(0).DisplayColumns(3).Width = 120
            GRClientPayments.Splits(0).DisplayColumns(4).Visible = False
            GRClientPayments.Splits(0).DisplayColumns(5).Visible = False
            GRClientPayments.Columns(2).NumberFormat = "Currency"
            With GRClientPayments.Splits(0).DisplayColumns(2)
                .FetchStyle = True
            End With
        Else
            GRClientPayments.Refresh()
        End If

        '-Gets the amount due.
        SQL = "Select Sum(Amount) from Invoices where InvoiceStatus <> 'V' and "
        SQL = SQL & "ClientId = " & Client.ClientId.ToString
        RS.Open(SQL, DB)
        If RS.EOF = True OrElse IsDBNull(RS.Fields(0).Value) Then
            OReceivable = 0
        Else
            OReceivable = RS.Fields(0).Value
        End If
        RS.Close()

        '-Subtracts all payments from the invoice, this is how the amount due is determined.
        SQL = "Select Sum(Amount) from Payments where ClientId = " & Client.ClientId.ToString
        RS.Open(SQL, DB)
        ' A Sum with no matching rows still returns one row holding null, which leaves the
        ' receivable unchanged.
        If Not (IsDBNull(RS.Fields(0).Value)) Then OReceivable = OReceivable - RS.Fields(0).Value
        RS.Close()

        '-Sets the amount overdue, & changed from 30 to the value set in the admin screen 8/10/06
        SQL = "Select Sum(Amount-PartialPayment) from Invoices where ClientId = "
        SQL = SQL & Client.ClientId.ToString & " and InvoiceStatus not in ('P','V') "
        SQL = SQL & "and CreateDate <= " & Format(DateTime.Now.AddDays(GetReg("OverdueDays", "30") * -1), "\#MM\/dd\/yyyy\#")
        RS.Open(SQL, DB)
        If RS.EOF = True OrElse IsDBNull(RS.Fields(0).Value) Then
            OAmount = 0
        Else
            OAmount = RS.Fields(0).Value
        End If
        RS.Close()

        '-Sets the age of the overdue period.
        SQL = "Select Min(CreateDate) from Invoices where ClientId = "
        SQL = SQL & Client.ClientId.ToString & " and InvoiceStatus not in ('P','V') "
        SQL = SQL & "and CreateDate <= " & Format(DateTime.Now.AddDays(GetReg("OverdueDays", "30") * -1), "\#MM\/dd\/yyyy\#")
        RS.Open(SQL, DB)
        If RS.EOF = True OrElse IsDBNull(RS.Fields(0).Value) Then
            Overdue = 0
        Else
            Overdue = DateTime.Now.Subtract(RS.Fields(0).Value).days
        End If
        RS.Close()

        '-Write the summary information.
        LClientPOwed.Text = Format(Math.Round(OReceivable, 2), "currency")
        LClientPAmount.Text = Format(Math.Round(OAmount, 2), "currency")
        LClientPOverdue.Text = Overdue.ToString
    End Sub

    Private Sub PBAddClientPayment_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PBAddClientPayment.Click

        '-Adds a payment.
        Dim F As New FmPaymentType

        F.ClientId = Client.ClientId
        F.ClientName = Client.Name
        F.ShowDialog(Me)
        If F.CancelFlag = False Then

            '-Recalculates invoices and repopulates the payment history.
            RecalcInvoices(Client.ClientId)
            PopulateClientPayments()
        End If
    End Sub

    Private Sub PBEditClientPayment_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PBEditClientPayment.Click

        '-Checks to make sure that a valid row was selected.
        Dim F As New FmPaymentType
        If GRClientPayments.Row = -1 Or GRClientPayments.Splits(0).Rows.Count = 0 Then
            MsgBox("A payment must be selected to edit.", MsgBoxStyle.OkOnly, Security.Title)
            Exit Sub
        End If

        '-Sets the values of the payment information.
        F.ClientId = Client.ClientId
        ' The indexes follow the column order built in PopulateClientPayments: 0 id, 1 date, 2
        ' amount, 4 code, 5 check number.
        F.PaymentId = CType(GRClientPayments.Columns(0).Value, Long)
        F.CheckNumber = GRClientPayments.Columns(5).Value
        F.Amount = GRClientPayments.Columns(2).Value
        F.PaymentDate = GRClientPayments.Columns(1).Value
        F.PaymentCode = GRClientPayments.Columns(4).Value
        F.ClientName = Client.Name
        F.ShowDialog(Me)

        '-Recalculates the invoices and repopulates the payment data.
        If F.CancelFlag = False Then
            RecalcInvoices(Client.ClientId)
            PopulateClientPayments()
        End If
    End Sub

    Private Sub PBDeleteClientPayment_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PBDeleteClientPayment.Click

        '-Checks to make sure a valid row was selected for deletion.
        Dim SQL As String
        If GRClientPayments.Row = -1 Or GRClientPayments.Splits(0).Rows.Count = 0 Then
            MsgBox("A payment must be selected to delete.", MsgBoxStyle.OkOnly, Security.Title)
            Exit Sub
        End If

        '-Checks to see if the user is sure they want to delete the payment.
        If MsgBox("Are you sure you want to delete this payment?", MsgBoxStyle.YesNo, Security.Title) = _
            MsgBoxResult.No Then Exit Sub

        '-Deletes the payment.
        SQL = "Delete from Payments where ClientId = " & Client.ClientId.ToString & " and "
        ' ClientId is matched as well, so only a payment that belongs to the current client can be
        ' deleted.
        SQL = SQL & "PaymentId = " & CType(GRClientPayments.Columns(0).Value, Long).ToString
        DC.Execute(SQL)

        '-Recalculates the invoices and repopulates the payment data.
        RecalcInvoices(Client.ClientId)
        PopulateClientPayments()
    End Sub

    Private Sub PBPrintClientPayment_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PBPrintClientPayment.Click

        '-Declares objects.
        Dim RPT As New CReport
        Dim Sec As DataDynamics.ActiveReports.ActiveReport3

        '-Prints the report unless demo, in which case shows an error message.
        If Security.Demo Then
            MsgBox("Unable to print in demonstration mode.  Please use Print Preview to see the report or purchase the program.", MsgBoxStyle.OkOnly, Security.Title)
            Exit Sub
        End If
        RPT.Client = Client
        RPT.rptPayments = True
        Sec = RPT.GetReport
        Sec.Document.Name = Security.Title
        Try
            Sec.Document.Print(False, True)
        Catch ex As Exception
            MsgBox("Unable to print: " & ex.Message, MsgBoxStyle.OkOnly, Security.Title)
        End Try
        Sec = Nothing
    End Sub

    Private Sub PBViewClientPayment_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PBViewClientPayment.Click

        '-Displays the report.
        Dim PRV As New FmPreview
        Dim RPT As New CReport
        RPT.Client = Client
        RPT.rptPayments = True
        PRV.RptSettings = RPT
        ' The preview opens non-modally here, unlike the invoice previews, which use ShowDialog.
        PRV.Show(Me)
    End Sub


End Class
