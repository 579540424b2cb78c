' Runs the batch invoicing panel of the main form, along with the client tab switch and the
' revenue panel's resize. PopulateInvoices is the central refresh. It rebuilds the
' uninvoiced-purchases grid through PopulatePurchases, refills the invoice grid from the filter
' radio buttons and date pickers, and updates the pending-invoice count label. Most actions call
' it again when they finish, so the grids track database changes. Both grids are bound to
' form-level DataTables: the first fill creates their columns and layout, and later fills only
' clear and reload rows. The do-not-print, duplicate and envelope checkboxes steer every generate
' and print path.
Option Strict Off
Option Explicit On
Imports System.Math
Imports C1.Win.C1TrueDBGrid
Imports Infragistics.Win.UltraWinTabControl
Imports DataDynamics.ActiveReports
Imports DataDynamics.ActiveReports.PdfExport
Imports DataDynamics.ActiveReports.Export.Pdf
Imports DataDynamics.ActiveReports.Export.Interfaces
Imports System.Windows.Forms
Partial Public Class FmMain
	Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Blocks the switch while EnClientName is disabled, which means no client is loaded. It also
    ''' blocks the switch when the current page fails to save. Otherwise it loads the target tab by
    ''' index: 1 is billing, 2 is payments and 3 is schedule; index 0 loads nothing here.
    ''' </summary>
    Private Sub TBClient_ActiveTabChanging(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinTabControl.ActiveTabChangingEventArgs) Handles TBClient.ActiveTabChanging
        ' OnStart is checked so tab events raised while the form is still being set up do nothing.
        If OnStart Then Exit Sub
        If EnClientName.Enabled = False Then
            e.Cancel = True
            MsgBox("A client must be selected to view information. Search for client above.", , Security.Title)
            Exit Sub
        End If
        ' A False result from SavePage cancels the change, so the user stays on the page whose
        ' data could not be saved.
        If Not SavePage(TBClient.SelectedTab.Text) Then
            e.Cancel = True
            Exit Sub
        End If

        If e.Tab.Index = 1 Then
            ' AddMembershipFee runs before PopulateClientBilling, so the billing list is loaded
            ' only after it has run for Client.
            AddMembershipFee(Client)
            PopulateClientBilling()
        ElseIf e.Tab.Index = 2 Then
            PopulateClientPayments()
        ElseIf e.Tab.Index = 3 Then
            PopulateClientSchedule()
        End If

    End Sub

    ''' <summary>
    ''' Checking do-not-print clears duplicate and envelopes, because both only apply to printed
    ''' output. Unchecking it does not restore them. The button Text is emptied because the swapped
    ''' image carries each button's label.
    ''' </summary>
    Private Sub CBInvoiceDoNotPrint_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CBInvoiceDoNotPrint.CheckedChanged
        If CBInvoiceDoNotPrint.Checked = True Then
            CBInvoiceEnvelopes.Checked = False
            CBInvoiceDuplicate.Checked = False
            PBGenerateInvoices.Image = My.Resources.ManageRes._95X30_generate_invoices
            PBGenerateInvoices.Text = ""
            PBGenerateInvoice.Image = My.Resources.ManageRes._95X30_generate_invoice
            PBGenerateInvoice.Text = ""
        Else
            PBGenerateInvoices.Image = My.Resources.ManageRes._95X30_generateandprint_invoices
            PBGenerateInvoices.Text = ""
            PBGenerateInvoice.Image = My.Resources.ManageRes._95X30_generateandprint_invoice
            PBGenerateInvoice.Text = ""
        End If
    End Sub

    Private Sub PBInvoiceHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PBInvoiceHelp.Click
        Help.ShowHelp(Me, HelpPath, "html\managementMakerhelp copy\admin_batch.html")
    End Sub

    ''' <summary>
    ''' Either date picker refreshes the grid on every change, even while the range filter is not
    ''' the selected mode.
    ''' </summary>
    Private Sub CmStartInvoice_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmStartInvoice.ValueChanged
        PopulateInvoices()
    End Sub

    Private Sub CmEndInvoice_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmEndInvoice.ValueChanged
        PopulateInvoices()
    End Sub

    ''' <summary>
    ''' The grid is stretched to end 6 pixels above the reprint button whenever the panel is
    ''' resized.
    ''' </summary>
    Private Sub ResizeInvoices()
        GRInvoices.Height = PBInvoiceReprint.Top - GRInvoices.Top - 6
    End Sub
    Private Sub pnlInvoices_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles pnlInvoices.Resize
        ResizeInvoices()
    End Sub
    ''' <summary>
    ''' One row per client that has at least one purchase with no InvoiceId, summed with tax as a
    ''' fraction. For example, price 10, quantity 3 and tax 0.08 give 30 + 2.4 = 32.40.
    ''' </summary>
    Private Sub PopulatePurchases()
        'This populates the purchases grid on the invoice window
        Dim RS As New CADORecordset
        Dim SQL As String
        Dim NewRow As DataRow
        ' Columns are created only on the first call; later calls clear rows, so the existing grid
        ' binding stays valid.
        If GRPurchasesGridData.Columns.Count = 0 Then
            GRPurchasesGridData.Columns.Add("ClientId")
            GRPurchasesGridData.Columns.Add("Client Name")
            GRPurchasesGridData.Columns.Add("Amount")
        Else : GRPurchasesGridData.Rows.Clear()
        End If
        SQL = "Select Client.ClientId, Name, Sum((Price*Quantity) + ((Price*Quantity)*Tax)) "
        SQL = SQL & "from Purchases, "
        SQL = SQL & "Client where InvoiceId is null and Purchases.ClientId = Client.ClientId "
        SQL = SQL & "group by Client.ClientId, Name"
        RS.Open(SQL, DB)
        Do Until RS.EOF
            NewRow = GRPurchasesGridData.NewRow
            NewRow("ClientId") = RS.Fields(0).Value
            NewRow("Client Name") = RS.Fields(1).Value
            NewRow("Amount") = RS.Fields(2).Value
            GRPurchasesGridData.Rows.Add(NewRow)
            RS.MoveNext()
        Loop
        RS.Close()
        ' Layout is set only when the grid is first bound. Column 0 holds ClientId, which is
        ' hidden but read by PBGenerateInvoice_Click.
        If GRClientPurchases.DataSource Is Nothing Then
            GRClientPurchases.SetDataBinding(GRPurchasesGridData, "")

            GRClientPurchases.ColumnHeaders = True
            GRClientPurchases.Splits(0).DisplayColumns(0).Visible = False
            GRClientPurchases.Splits(0).DisplayColumns(1).Width = 150
            GRClientPurchases.Splits(0).DisplayColumns(2).Width = 75
            GRClientPurchases.Columns(2).NumberFormat = "Currency"
            GRClientPurchases.Splits(0).DisplayColumns(2).FetchStyle = True
        Else
            ' Selection is cleared after a reload so no action works on a row index that now
            ' points at different data.
            GRClientPurchases.Refresh()
            GRClientPurchases.SelectedRows.Clear()
        End If

    End Sub
    Private Sub PopulateInvoices()
        Dim RS As New CADORecordset
        Dim SQL As String
        Dim NewRow As DataRow
        Dim TempDate As Date
        ' Returning during startup also skips the purchases grid, because PopulatePurchases is
        ' only reached from here.
        If OnStart Then Exit Sub
        PopulatePurchases()
        If GrInvoicesGridData.Columns.Count = 0 Then
            GrInvoicesGridData.Columns.Add("Invoice Date")
            GrInvoicesGridData.Columns.Add("Invoice #")
            GrInvoicesGridData.Columns.Add("Amount")
            GrInvoicesGridData.Columns.Add("Amount Owed")
            GrInvoicesGridData.Columns.Add("Client Name")
            GrInvoicesGridData.Columns.Add("Status")
            GrInvoicesGridData.Columns.Add("Last Date Printed")
            GrInvoicesGridData.Columns.Add("ClientId")
            ' Checkbox defaults are read from the registry only once, on the first fill; the
            ' stored value must be exactly the string "True".
            CBInvoiceDuplicate.Checked = IIf(GetReg("DuplicateInvoices", "False") = "True", True, False)
            CBInvoiceEnvelopes.Checked = IIf(GetReg("Envelopes", "False") = "True", True, False)
        Else : GrInvoicesGridData.Rows.Clear()
        End If
        SQL = "Select Invoices.InvoiceId, Invoices.CreateDate, InvoiceStatus, LastPrintDate, "
        SQL = SQL & "Amount, Name, Invoices.ClientId, Amount-PartialPayment From Invoices, "
        SQL = SQL & "Client where Invoices.ClientId = "
        SQL = SQL & "Client.ClientId "
        ' Outstanding means any status except P and V. Overdue also requires CreateDate on or
        ' before today minus OverdueDays, which defaults to 30. For example, an OverdueDays of 45
        ' makes the cutoff 45 days back.
        If RBOutstanding.Checked Then
            GRInvoices.Splits(0).Caption = "Outstanding Invoices"
            SQL = SQL & "and InvoiceStatus not in ('P','V') "
        ElseIf RBOverdue.Checked Then
            GRInvoices.Splits(0).Caption = "Overdue Invoices"
            SQL = SQL & "and InvoiceStatus not in ('P','V') and Invoices.CreateDate <= "
            ' The format string escapes # and / so the result is a literal #MM/dd/yyyy# date, and
            ' the slashes do not follow the machine's locale.
            SQL = SQL & Format(Date.Now.AddDays(CInt(GetReg("OverdueDays", "30")) * -1), "\#MM\/dd\/yyyy\#")
        Else
            TempDate = CmStartInvoice.Value
            GRInvoices.Splits(0).Caption = "Invoices from " & Format(CmStartInvoice.Value, "short date") & " to " & Format(CmEndInvoice.Value, "short date")

            SQL = SQL & "and Invoices.CreateDate >= " & Format(TempDate.Date, "\#MM\/dd\/yyyy\#")
            SQL = SQL & " and Invoices.CreateDate <= "
            TempDate = CmEndInvoice.Value
            ' The end date gets 23:59:59 so invoices created at any time on the last day are
            ' included; the start date uses midnight through TempDate.Date.
            SQL = SQL & Format(TempDate.Date, "\#MM\/dd\/yyyy") & " 23:59:59# "
        End If
        SQL = SQL & "order by Invoices.InvoiceId "
        RS.Open(SQL, DB)
        Do Until RS.EOF
            NewRow = GrInvoicesGridData.NewRow
            ' Fields are read partly by position: index 4 is Amount and index 7 is
            ' Amount-PartialPayment, so the SELECT column order must not change.
            NewRow("Invoice Date") = Format(RS.Fields("CreateDate").value, "short date")
            NewRow("Invoice #") = RS.Fields("InvoiceId").value
            NewRow("Amount") = RS.Fields(4).Value
            ' Paid invoices show zero owed, whatever the partial-payment arithmetic gives.
            NewRow("Amount Owed") = IIf(RS.Fields("InvoiceStatus").value = "P", 0, RS.Fields(7).Value)
            NewRow("Client Name") = RS.Fields("Name").value
            NewRow("Status") = GetInvoiceStatus(RS.Fields("InvoiceStatus").value)
            NewRow("Last Date Printed") = Format(RS.Fields("LastPrintDate").value, "short date")
            NewRow("ClientId") = RS.Fields("ClientId").value
            GrInvoicesGridData.Rows.Add(NewRow)
            RS.MoveNext()
        Loop
        RS.Close()
        ' Column 1 (invoice number), column 4 (client name) and hidden column 7 (ClientId) are
        ' read by position in the view, reprint, export, envelope and payment handlers. Reordering
        ' the DataTable columns would break them.
        If Me.GRInvoices.DataSource Is Nothing Then
            GRInvoices.SetDataBinding(GrInvoicesGridData, "")

            GRInvoices.ColumnHeaders = True
            Me.GRInvoices.Splits(0).DisplayColumns(0).Width = 75
            Me.GRInvoices.Splits(0).DisplayColumns(1).Width = 75
            Me.GRInvoices.Splits(0).DisplayColumns(2).Width = 75
            Me.GRInvoices.Splits(0).DisplayColumns(3).Width = 85
            Me.GRInvoices.Splits(0).DisplayColumns(4).Width = 140
            Me.GRInvoices.Splits(0).DisplayColumns(5).Width = 85
            Me.GRInvoices.Splits(0).DisplayColumns(6).Width = 100
            Me.GRInvoices.Splits(0).DisplayColumns(7).Visible = False
            GRInvoices.Columns(2).NumberFormat = "Currency"
            GRInvoices.Columns(3).NumberFormat = "Currency"
            GRInvoices.Splits(0).DisplayColumns(2).FetchStyle = True
        Else
            GRInvoices.Refresh()
            GRInvoices.SelectedRows.Clear()
        End If
        ' Invoices are generated one per client, so the pending count is the number of distinct
        ' clients with uninvoiced purchases.
        SQL = "Select distinct ClientId from Purchases where InvoiceId is null"
        RS.Open(SQL, DB)
        If RS.EOF = True Then
            LInvoiceStatus.Text = "There are no invoices to be generated."
        ElseIf RS.RecordCount = 1 Then
            LInvoiceStatus.Text = "There is 1 invoice to be generated."
        Else
            LInvoiceStatus.Text = "There are " & RS.RecordCount.ToString & " invoices to be generated."
        End If
        RS.Close()
    End Sub
    ''' <summary>
    ''' A double-click opens the same preview as the View button.
    ''' </summary>
    Private Sub GRInvoices_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GRInvoices.DoubleClick
        PBInvoiceView_Click(Me, Nothing)
    End Sub

    ''' <summary>
    ''' Amount text that starts with an opening parenthesis, the currency format's form of a
    ''' negative value, is drawn in red.
    ''' </summary>
    Private Sub GRInvoices_FetchCellStyle(ByVal sender As Object, ByVal e As C1.Win.C1TrueDBGrid.FetchCellStyleEventArgs) Handles GRInvoices.FetchCellStyle
        If e.Col = 2 Then
            If GRInvoices.Columns(e.Col).CellText(e.Row).Substring(0, 1) = "(" Then
                e.CellStyle.ForeColor = Color.Red
            End If
        End If
    End Sub

    ''' <summary>
    ''' Refuses in demo mode and when the client has no address. Otherwise it builds the envelope
    ''' report through CReport and prints it on #10 envelope paper. Print errors are shown in a
    ''' message box and swallowed, so batch loops that call this keep going.
    ''' </summary>
    Private Sub PrintEnvelope(ByRef C As CClient)
        Dim RS As New CReport
        Dim Rpt As ActiveReport3
        If Security.Demo = True Then
            MsgBox("Unable to print in demonstration mode.  Please use Print Preview to see the report or purchase the program.", , Security.Title)
            Exit Sub
        End If
        If C.HasAddress() = False Then
            MsgBox("Unable to print envelope for " & C.Name & ". Please add address information.", , Security.Title)
            Exit Sub
        End If
        RS.Client = C
        RS.rptEnvelope = True
        Rpt = RS.GetReport

        Try
            Rpt.Document.Name = "Envelope"

            Rpt.Document.Printer.PaperKind = Printing.PaperKind.Number10Envelope
            Rpt.Document.Print(False, True)
        Catch ex As Exception
            MsgBox("Unable to print: " & ex.Message, , Security.Title)
        End Try

        Rpt = Nothing
    End Sub
    Private Sub PBGenerateInvoice_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PBGenerateInvoice.Click
        ' Requires both a current row and at least one row in the purchases grid.
        If GRClientPurchases.Row = -1 Or GRClientPurchases.Splits(0).Rows.Count = 0 Then
            MsgBox("A Client must be selected.", , Security.Title)
            Exit Sub
        End If
        If CBInvoiceDoNotPrint.Checked = True Then
            If MsgBox("Are you sure you want to generate an invoice without printing?", MsgBoxStyle.YesNo, Security.Title) = MsgBoxResult.No Then Exit Sub
        End If
        ' The client comes from hidden column 0 of the purchases grid.
        Dim C As New CClient(GRClientPurchases.Columns(0).Value)
        Dim InvId As Long
        InvId = GenerateInvoice(C)
        ' -1: the client had nothing left to invoice.
        If InvId = -1 Then PopulateInvoices() : Exit Sub
        ' The original and the duplicate are separate prints of the same invoice id; envelopes
        ' follow only after both.
        If CBInvoiceDoNotPrint.Checked = False Then
            PrintInvoice(InvId, False, -1)
        End If
        If CBInvoiceDuplicate.Checked = True Then
            PrintInvoice(InvId, False, -1)
        End If

        If CBInvoiceEnvelopes.Checked = True Then
            PrintEnvelope(C)
        End If
        PopulateInvoices()
    End Sub
    ''' <summary>
    ''' Generates one invoice per client with uninvoiced purchases, printing as the checkboxes
    ''' direct. The same client recordset is reused for a second envelope pass. Unlike the
    ''' single-client button, the returned id is passed to PrintInvoice without a -1 check.
    ''' </summary>
    Private Sub PBGenerateInvoices_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PBGenerateInvoices.Click
        Dim C As CClient
        Dim RS As New CADORecordset
        Dim SQL As String
        Dim N As Long
        If CBInvoiceDoNotPrint.Checked = True Then
            If MsgBox("Are you sure you want to generate invoices without printing them?", MsgBoxStyle.YesNo, Security.Title) = MsgBoxResult.No Then Exit Sub
        End If
        SQL = "Select distinct ClientId from Purchases where InvoiceId is null"
        RS.Open(SQL, DB)
        If CBInvoiceEnvelopes.Checked = True Then
            ' This prompt comes before any invoice is generated, so Cancel leaves every purchase
            ' uninvoiced.
            If MsgBox("Invoices will print first followed by envelopes. Push OK to start printing invoices.", MsgBoxStyle.OkCancel, Security.Title) = MsgBoxResult.Cancel Then Exit Sub
        End If
        Do While RS.EOF = False
            C = New CClient(RS.Fields("ClientId").value)
            N = GenerateInvoice(C)
            If CBInvoiceDoNotPrint.Checked = False Then
                PrintInvoice(N, False, -1)
            End If
            If CBInvoiceDuplicate.Checked = True Then
                PrintInvoice(N, False, -1)
            End If
            RS.MoveNext()
        Loop
        If CBInvoiceEnvelopes.Checked = True Then
            Dim Res As MsgBoxResult
            Res = MsgBox("Envelopes will now be printed. Push OK to start printing envelopes.", MsgBoxStyle.OkCancel, Security.Title)
            If Res = MsgBoxResult.Ok Then
                ' Rewinding the same recordset sends envelopes to exactly the clients just
                ' invoiced, in the same order as their invoices.
                RS.MoveFirst()
                Do While RS.EOF = False
                    C = New CClient(RS.Fields("ClientId").value)
                    PrintEnvelope(C)
                    RS.MoveNext()
                Loop
            End If
        End If
        PopulateInvoices()
    End Sub

    ''' <summary>
    ''' Preview goes through CReport in invoice mode and has no demo-mode check, which matches the
    ''' demo message pointing users to Print Preview.
    ''' </summary>
    Private Sub PBInvoiceView_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PBInvoiceView.Click
        Dim RS As New CReport
        Dim Q As FmPreview
        If GRInvoices.Row = -1 Or GRInvoices.Splits(0).Rows.Count = 0 Then
            MsgBox("An invoice must be selected.", , Security.Title)
            Exit Sub
        End If

        RS.InvoiceNumber = GRInvoices.Columns(1).Value
        RS.rptInvoice = True
        Q = New FmPreview
        Q.RptSettings = RS
        Q.ShowDialog(Me)
    End Sub

    ''' <summary>
    ''' Reprint prints a single copy whatever the duplicate checkbox says; the envelope follows only
    ''' if envelopes is checked.
    ''' </summary>
    Private Sub PBInvoiceReprint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PBInvoiceReprint.Click
        If GRInvoices.Row = -1 Or GRInvoices.Splits(0).Rows.Count = 0 Then
            MsgBox("An invoice must be selected in order to reprint.", , Security.Title)
            Exit Sub
        End If
        PrintInvoice(GRInvoices.Columns(1).Value, False, -1)
        If CBInvoiceEnvelopes.Checked = True Then
            PrintEnvelope(New CClient(GRInvoices.Columns(7).Value))
        End If
        PopulateInvoices()
    End Sub

    Private Sub PBExportInvoice_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PBExportInvoice.Click
        If GRInvoices.Row = -1 Or GRInvoices.Splits(0).Rows.Count = 0 Then
            MsgBox("An invoice must be selected in order to export.", , Security.Title)
            Exit Sub
        End If
        ' The client name (column 4) names the exported file.
        ExportInvoice(GRInvoices.Columns(1).Value, GRInvoices.Columns(4).Value, False, -1)
    End Sub


    ''' <summary>
    ''' Prints only the envelope, for the client in hidden column 7 of the selected invoice.
    ''' </summary>
    Private Sub PBPrintBatchEnvelope_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PBPrintBatchEnvelope.Click
        If GRInvoices.Row = -1 Or GRInvoices.Splits(0).Rows.Count = 0 Then
            MsgBox("An invoice must be selected in order to print an envelope.", , Security.Title)
            Exit Sub
        End If
        PrintEnvelope(New CClient(GRInvoices.Columns(7).Value))
    End Sub
    Private Sub PBMakePayment_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PBMakePayment.Click
        Dim F As New FmPaymentType

        If GRInvoices.Row = -1 Or GRInvoices.Splits(0).Rows.Count = 0 Then
            MsgBox("An invoice must be selected in order to make a payment.", , Security.Title)
            Exit Sub
        End If
        ' The payment form is filled from the selected row: ClientId from column 7, name from
        ' column 4, amount owed from column 3.
        F.ClientId = GRInvoices.Columns(7).Value
        F.PaymentDate = Date.Now
        F.ClientName = GRInvoices.Columns(4).Value
        F.Amount = GRInvoices.Columns(3).Value
        F.ShowDialog(Me)
        ' Invoices are recalculated for the client and the grid is reloaded only when the payment
        ' form was not cancelled.
        If Not F.CancelFlag Then
            RecalcInvoices(GRInvoices.Columns(7).Value)
            PopulateInvoices()

        End If
    End Sub
    Private Sub RBOutstanding_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RBOutstanding.CheckedChanged
        PopulateInvoices()
    End Sub

    Private Sub RBOverdue_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RBOverdue.CheckedChanged
        PopulateInvoices()
    End Sub

    Private Sub RBPast_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RBPast.CheckedChanged
        PopulateInvoices()
    End Sub

    Private Sub EnPast_ValueChanged(ByVal sender As Object, ByVal e As EventArgs)
        PopulateInvoices()
    End Sub

    ''' <summary>
    ''' Prints unpaid ('U') invoices in one of two modes. With the overdue option, it picks invoices
    ''' created at least OverdueDays ago. Otherwise it picks invoices last printed at least
    ''' EnInvoicesDays ago; for example, 14 selects invoices whose last print is 14 or more days
    ''' back. An invoice with a null LastPrintDate fails the &lt;= test, so it is not picked in that
    ''' mode.
    ''' </summary>
    Private Sub PBPrintAllInvoices_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PBPrintAllInvoices.Click
        Dim RS As New CADORecordset
        Dim C As CClient

        Dim SQL As String
        If Security.Demo = True Then
            MsgBox("Unable to print in demonstration mode.  Please use Print Preview to see the report or purchase the program.", , Security.Title)
            Exit Sub
        End If
        ' This filter is narrower than the grid's outstanding filter, which excludes only P and V;
        ' here only status U qualifies.
        If RBInvoiceOverdue.Checked Then
            SQL = "Select InvoiceId, ClientId from Invoices where InvoiceStatus = 'U' and CreateDate <= "
            SQL = SQL & Format(Date.Now.AddDays(CInt(GetReg("OverdueDays", "30")) * -1), "\#MM\/dd\/yyyy\#")
            RS.Open(SQL, DB)
            ' With no matching rows the message is shown and the loop below simply does not run.
            If RS.EOF Then MsgBox("No overdue invoices.", , Security.Title)
        Else
            SQL = "Select InvoiceId, ClientId from Invoices where InvoiceStatus = 'U' and LastPrintDate <= "
            SQL = SQL & Format(Date.Now.AddDays(EnInvoicesDays.Value * -1), "\#MM\/dd\/yyyy\#")
            RS.Open(SQL, DB)
            If RS.EOF Then MsgBox("No overdue invoices need to be printed.", , Security.Title)
        End If
        Do Until RS.EOF
            PrintInvoice(RS.Fields("InvoiceId").value, False, -1)
            If CBInvoiceDuplicate.Checked = True Then
                PrintInvoice(RS.Fields("InvoiceId").value, False, -1)
            End If
            ' Here each envelope prints straight after its own invoice, unlike batch generation,
            ' which prints all envelopes at the end.
            If CBInvoiceEnvelopes.Checked = True Then
                C = New CClient(RS.Fields("ClientId").value)
                PrintEnvelope(C)
            End If
            RS.MoveNext()
        Loop
        RS.Close()
    End Sub
    Private Sub PBPaymentHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PBPaymentHelp.Click
        Help.ShowHelp(Me, HelpPath, "html\managementMakerhelp copy\admin_revenuesummary.html")
    End Sub


    ''' <summary>
    ''' The payments grid is stretched to end 6 pixels above the add-payment button.
    ''' </summary>
    Private Sub ResizeRevenue()
        GRPayments.Height = PBAddPayment.Top - GRPayments.Top - 6
    End Sub
    Private Sub pnlRevenueSummary_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles pnlRevenueSummary.Resize
        ResizeRevenue()
    End Sub
End Class
