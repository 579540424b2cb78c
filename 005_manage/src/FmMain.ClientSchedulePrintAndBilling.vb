' Builds the client tab's schedule and billing views: a printable weekly calendar of the current
' client's appointments, a sessions report, the membership summary, invoices with owed and overdue
' totals, and purchases not yet invoiced. PopulateClientBilling drives the billing refresh and
' runs its steps in a fixed order: membership status first, because it sets Client.HasFee, which
' AddMembershipFee checks before writing monthly fee rows. Grids are bound to their DataTables
' once. Later refreshes clear and refill the rows in place. Dates sent to the database go as
' #MM/dd/yyyy# literals built with invariant or escaped formats, so the local date separator
' cannot change them.
Imports Infragistics.Win.UltraWinSchedule
Imports C1.Win.C1TrueDBGrid

Partial Public Class FmMain
    Inherits System.Windows.Forms.Form

#Region "Clients"                                               ' CLIENT Tab

    ' Client personal info
    ' Client product information grid
    ' Client invoices grid

    ' Client scheduling display infos.


#Region "Client-Schedule"
    ''' <summary>
    ''' Fills INDoc with the client's appointments, widened to whole Monday-to-Sunday weeks, then
    ''' previews it when View is True or prints it otherwise. Demo mode blocks only real printing,
    ''' so preview still works.
    ''' </summary>
    Private Sub PrintClientSchedule(ByVal View As Boolean)
        ' generate the temporary data for printing

        If Security.Demo And View = False Then
            MsgBox("Unable to print in demonstration mode.  Please use Print Preview to see the report or purchase the program.", MsgBoxStyle.OkOnly, Security.Title)
            Exit Sub
        End If

        ' A print job still running on the shared INDoc stops a second one from starting.
        If INDoc.IsPrinting Then
            MsgBox("Unable to print. Please restart program and make sure your printers are configured properly.", MsgBoxStyle.OkOnly, Security.Title)
            Exit Sub
        End If

        Dim A As Appointment
        Dim ASubCol As AppointmentsSubsetCollection
        Dim StartDate As Date
        Dim EndDate As Date

        StartDate = CmClientStart.Value
        ' Moves StartDate back to Monday. Sunday (0) goes back 6 days, and any other day d goes
        ' back d-1 days, so a Wednesday (3) goes back 2 to Monday.
        If StartDate.DayOfWeek = DayOfWeek.Sunday Then
            StartDate = StartDate.AddDays(-6)
        ElseIf StartDate.DayOfWeek > 0 Then
            StartDate = StartDate.AddDays((StartDate.DayOfWeek - 1) * -1)
        End If
        INDoc.StartDate = StartDate

        EndDate = CmClientEnd.Value
        ' Moves EndDate forward to Sunday by 7-d days: a Wednesday moves 4 days forward. A Sunday
        ' stays as it is.
        If EndDate.DayOfWeek > 0 Then
            EndDate = EndDate.AddDays(7 - EndDate.DayOfWeek)
        End If
        INDoc.EndDate = EndDate

        ' DInfoReport is reused between runs, so it is cleared first; otherwise earlier clients'
        ' appointments would show up in the printout.
        DInfoReport.Appointments.Clear()
        ASubCol = DInfo.GetAppointmentsInRange(StartDate, EndDate)
        Dim E As CAppointment

        For Each A In ASubCol
            ' Each appointment in range is wrapped in a CAppointment only to test client
            ' membership. Matches are copied into the report calendar as subject plus the name of
            ' the staff member at ordinal 0.
            E = New CAppointment(A, DialogStatus.UNKNOWN)
            If E.ContainsClient(Client) = True Then
                DInfoReport.Appointments.Add(E.StartDateTime, E.EndDateTime, E.Subject & " - " & E.Staffs.GetStaffbyOrd(0).Name)
            End If
        Next

        INDoc.CalendarInfo = DInfoReport
        ' Set the print options
        INDoc.PrintRange = Infragistics.Win.UltraWinSchedule.SchedulePrintRange.CurrentPage
        ' Only the 05:00 to 20:00 band of each day is printed.
        INDoc.StartTime = New TimeSpan(5, 0, 0)
        INDoc.EndTime = New TimeSpan(20, 0, 0)
        INDoc.CompressWeekends = Infragistics.Win.DefaultableBoolean.False
        INDoc.DrawFilter = Nothing
        INDoc.PrintStyle = Infragistics.Win.UltraWinSchedule.SchedulePrintStyle.Calendar
        INDoc.WeeklyLayoutStyle = Infragistics.Win.UltraWinSchedule.WeeklyLayoutStyle.FitToWidth

        ' Setup the header and footer on the print document
        INDoc.Header.Margins.Top = 1
        INDoc.Header.Margins.Bottom = 1
        INDoc.Header.Height = 50
        INDoc.Header.TextCenter = "Calendar for " & Client.Name
        INDoc.Header.TextLeft = " "

        INDoc.Footer.TextRight = "Copyright Example Company 2007-10"
        ' The footer's left text is the facility information stored under the FacilityInfo
        ' setting, with an empty default.
        INDoc.Footer.TextLeft = GetReg("FacilityInfo", "")
        ' Preview or print errors are shown to the user rather than thrown.
        Try
            If View Then
                INPrintPreview.ShowDialog(Me)
            Else
                INDoc.Print()
            End If
        Catch ex As Exception
            MsgBox("Unable to print: " & ex.Message, MsgBoxStyle.OkOnly, Security.Title)
        End Try
    End Sub


    ''' <summary>
    ''' Runs each selected report in turn. The calendar preview is modal, so the sessions-by-client
    ''' report opens in its own window only after that dialog closes.
    ''' </summary>
    Private Sub PBClientSchView_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PBClientSchView.Click
        Dim RE As New CReport
        Dim PV As New FmPreview
        ' Both boxes unchecked leaves nothing to do, so the user is told and no report runs.
        If CBClientScheduleReport.Checked = False And CBClientApptReport.Checked = False Then
            MsgBox("At least one report must be selected.", MsgBoxStyle.OkOnly, Security.Title)
            Exit Sub
        End If

        If CBClientScheduleReport.Checked = True Then
            PrintClientSchedule(True)
        End If

        If CBClientApptReport.Checked = True Then
            RE.Client = Client
            RE.StartDate = CmClientStart.Value
            RE.EndDate = CmClientEnd.Value
            RE.rptSessionsByClient = True
            PV.RptSettings = RE
            PV.Show(Me)
        End If
    End Sub

    ''' <summary>
    ''' Prints the calendar through PrintClientSchedule, which does its own demo check. It then
    ''' prints the sessions-by-client report directly, without preview, after a separate demo check,
    ''' so demo mode with both boxes checked shows the warning twice.
    ''' </summary>
    Private Sub PBClientSchPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PBClientSchPrint.Click
        Dim RE As New CReport
        If CBClientScheduleReport.Checked = False And CBClientApptReport.Checked = False Then
            MsgBox("At least one report must be selected.", MsgBoxStyle.OkOnly, Security.Title)
            Exit Sub
        End If

        If CBClientScheduleReport.Checked = True Then
            PrintClientSchedule(False)
        End If

        If CBClientApptReport.Checked = False Then Exit Sub
        If Security.Demo Then
            MsgBox("Unable to print in demonstration mode.  Please use Print Preview to see the report or purchase the program.", MsgBoxStyle.OkOnly, Security.Title)
            Exit Sub
        End If
        RE.Client = Client
        RE.StartDate = CmClientStart.Value
        RE.EndDate = CmClientEnd.Value
        RE.rptSessionsByClient = True

        Dim report As DataDynamics.ActiveReports.ActiveReport3 = RE.GetReport()
        report.Document.Name = Security.Title
        Try
            ' Print is called with False and True for its two settings, and any error becomes a
            ' message box.
            report.Document.Print(False, True)
        Catch ex As Exception
            MsgBox("Unable to print: " & ex.Message, MsgBoxStyle.OkOnly, Security.Title)
        End Try
        report = Nothing
    End Sub


    Private Sub PBClientHelp2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PBClientHelp2.Click
        Help.ShowHelp(Me, HelpPath, "html\managementMakerhelp copy\admin_clientmgmt_billing.html")
    End Sub

#End Region

#Region "Client-Billing"
    Private Sub ResizeClientBilling()
        ' Stretches the invoices grid down to 6 pixels above the reprint button whenever the
        ' billing panel resizes.
        Me.GRClientInvoices.Height = Me.PBClientReprintInvoice.Top - Me.GRClientInvoices.Top - 6
    End Sub
    Private Sub pnlClientBilling_Resize(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pnlClientBilling.Resize
        ResizeClientBilling()
    End Sub

    ' Client billing datatables

    Private Sub PopulateClientBillingColumns()
        ' Setup columns for the C1 grid
        If GRClientBillingGridData.Columns.Count = 0 Then
            ' Columns are created on the first call only. Later calls just empty the rows, so the
            ' grid stays bound to the same table.
            GRClientBillingGridData.Columns.Add("PurchaseId")
            GRClientBillingGridData.Columns.Add("Date")
            GRClientBillingGridData.Columns.Add("Description")
            GRClientBillingGridData.Columns.Add("Quantity")
            GRClientBillingGridData.Columns.Add("Total")
        Else
            GRClientBillingGridData.Rows.Clear()
        End If
    End Sub

    ''' <summary>
    ''' The membership dialog may add or change memberships. Its steps must run in this order:
    ''' recount active memberships to update HasFee, bill any fee due this month, then redraw the
    ''' billing tab.
    ''' </summary>
    Private Sub PBAddFee_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PBAddFee.Click
        Dim F As New FmMemberships
        F.ClientId = Client.ClientId
        F.ShowDialog(Me)
        PopulateMembership()
        AddMembershipFee(Client)
        PopulateClientBilling()
    End Sub

    Private Sub PopulateMembership()
        Dim MS As New CADORecordset
        Dim sql As String
        ' Counts memberships whose start and end dates span the current moment. The timestamp uses
        ' the invariant culture so it reads as month/day in the # literal.
        sql = "Select Count(MembershipId) from Membership where ClientId = " & Client.ClientId.ToString & " and StartDate <= #" & Now.ToString("MM/dd/yyyy HH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "# and EndDate >= #" & Now.ToString("MM/dd/yyyy HH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "# "
        MS.Open(sql, DB)
        ' No row or a zero count clears HasFee. One or more sets it, and the wording and button
        ' image change to match.
        If MS.EOF = True OrElse MS.Fields(0).Value = 0 Then
            LMembership.Text = "This client has no active memberships."
            PBAddFee.Image = My.Resources.ManageRes._55X20_add
            Client.HasFee = False
        ElseIf MS.Fields(0).Value = 1 Then
            LMembership.Text = "This client has " & MS.Fields(0).Value.ToString & " active membership."
            PBAddFee.Image = My.Resources.ManageRes._55X20_modify
            Client.HasFee = True
        Else
            LMembership.Text = "This client has " & MS.Fields(0).Value.ToString & " active memberships."
            PBAddFee.Image = My.Resources.ManageRes._55X20_modify
            Client.HasFee = True
        End If
        MS.Close()
    End Sub

    'Loop through all active memberships for client.  For each active membership, determine if a membership fee has already been invoiced
    'This month.  If not, add the membership fee to the Purchases table with appropriate membership date.
    Private Sub AddMembershipFee(ByRef C As CClient)
        Dim MS As New CADORecordset
        Dim MMembership As DateTime
        Dim Fees As New CADORecordset
        Dim sql As String
        Dim MDate As Date
        Dim MDesc As String
        Dim PID As Long


        If C.HasFee = False Then Exit Sub

        sql = "Select MembershipId, StartDate, Description, Fee from Membership where ClientId = " & C.ClientId.ToString & " and StartDate <= #" & Now.ToString("MM/dd/yyyy HH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "# and EndDate >= #" & Now.ToString("MM/dd/yyyy HH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "# "
        MS.Open(sql, DB)
        Do Until MS.EOF
            MDate = MS.Fields("StartDate").value
            Try
                ' Fee date is the membership's start day in the current month. If that day does
                ' not exist in this month, for example the 31st in a 30-day month, the constructor
                ' throws and the last day of the month is used.
                MMembership = New Date(Now.Year, Now.Month, MDate.Day)
            Catch
                MMembership = New Date(Now.Year, Now.Month, DateTime.DaysInMonth(Now.Year, Now.Month))
            End Try


            ' A fee date still ahead of now belongs to next cycle, so the previous month's date is
            ' billed instead. AddMonths clamps the day, so the 31st of one month steps back to the
            ' last day of a shorter month.
            If MMembership > Now Then
                MMembership = MMembership.AddMonths(-1)
            End If

            ' A fee date before the membership began means no fee is due yet. Example: start on
            ' the 30th of one month, today the 15th of a 28-day month: the 28th is ahead, so the
            ' date steps back to the 28th of the start month, which is before the start. The next
            ' membership is looked at then.
            If MMembership < MDate.Date Then MS.MoveNext() : Continue Do

            ' A fee already billed is found by client, ItemId -2, PriceId equal to the membership
            ' id, and the same fee date. This makes repeated calls in one month add nothing new.
            sql = "Select MembershipDate from Purchases where ClientId = " & C.ClientId.ToString
            sql = sql & " and ItemId = -2 and PriceId = " & MS.Fields("MembershipId").value
            sql = sql & " and MembershipDate = " & Format(MMembership, "\#MM\/dd\/yyyy\#")
            Fees.Open(sql, DB)

            If Fees.EOF Then
                Fees.Close()
                ' Purchase ids are numbered within each client: the highest existing id plus one,
                ' or 1 when the client has no purchases yet.
                sql = "Select Max(PurchaseId) from Purchases where ClientId = " & C.ClientId.ToString
                Fees.Open(sql, DB)
                If IsDBNull(Fees.Fields(0).Value) Then
                    PID = 1
                Else
                    PID = Fees.Fields(0).Value + 1
                End If
                Fees.Close()
                MDesc = MS.Fields("Description").value
                'If the fee already ends with FEE change the fee name to ... for month yyyy.
                If MDesc.Length > 3 AndAlso MDesc.Trim.Substring(MDesc.Length - 3).ToUpper = "FEE" Then
                    MDesc = MDesc & " for "
                Else
                    MDesc = MDesc & " fee for "
                End If
                MDesc = MDesc & Format(MMembership, "MMMM yyyy")
                ' The fee row has a null InvoiceId, quantity 1 and zero tax, so it shows under
                ' pending purchases until it is invoiced. Single quotes in the description are
                ' doubled to keep the SQL literal intact.
                sql = "Insert into Purchases (PurchaseId, ClientId, ItemId, PriceId, InvoiceId, [DateTime], "
                sql = sql & "Description, Price, Quantity, Tax, MembershipDate) Values (" & PID.ToString & ", "
                sql = sql & C.ClientId.ToString & ", -2, " & MS.Fields("MembershipId").value.ToString
                sql = sql & ", null, " & Format(Now, "\#MM\/dd\/yyyy\#") & ", '" & MDesc.Replace("'", "''") & "', " & MS.Fields("Fee").value.ToString
                sql = sql & ", 1, 0, " & Format(MMembership, "\#MM\/dd\/yyyy\#") & ")"
                DC.Execute(sql)
            End If
            Fees.Close()
            MS.MoveNext()
        Loop
    End Sub

    ''' <summary>
    ''' Maps the one-letter status codes P, V and U. Any other value, empty included, is reported as
    ''' Partial Payment.
    ''' </summary>
    Private Function GetInvoiceStatus(ByVal S As String) As String
        If S = "P" Then
            GetInvoiceStatus = "Paid"
        ElseIf S = "V" Then
            GetInvoiceStatus = "Void"
        ElseIf S = "U" Then
            GetInvoiceStatus = "Unpaid"
        Else
            GetInvoiceStatus = "Partial Payment"
        End If
    End Function

    ''' <summary>
    ''' Rebuilds the invoices grid from the client's invoices, oldest first, and works out the owed,
    ''' overdue and days-overdue labels along the way. Field 4 is the amount minus partial payments
    ''' and field 5 is the full amount.
    ''' </summary>
    Private Sub PopulateClientInvoices()
        Dim RS As New CADORecordset
        Dim SQL As String
        Dim dr As DataRow
        Dim OwedTotal, Tamount As Double
        Dim days, hidedays As Short
        Dim itemdate As Date
        OwedTotal = 0
        Tamount = 0
        hidedays = 0
        ' Format the data grid
        If GRClientInvoicesGridData.Columns.Count = 0 Then
            GRClientInvoicesGridData.Columns.Add("Invoice Date")
            GRClientInvoicesGridData.Columns.Add("Invoice #")
            GRClientInvoicesGridData.Columns.Add("Invoice Amount")
            GRClientInvoicesGridData.Columns.Add("Amount Owed")
            GRClientInvoicesGridData.Columns.Add("Status")
            GRClientInvoicesGridData.Columns.Add("Last Date Printed")
        Else
            GRClientInvoicesGridData.Rows.Clear()
        End If
        'Populate the client invoices
        SQL = "Select Invoices.InvoiceId, Invoices.CreateDate, InvoiceStatus, LastPrintDate, "
        SQL = SQL & "Invoices.Amount - PartialPayment, Invoices.Amount From Invoices "
        SQL = SQL & "where Invoices.ClientId = "
        SQL = SQL & Client.ClientId.ToString & " order by Invoices.CreateDate "
        RS.Open(SQL, DB)
        Do Until RS.EOF
            dr = GRClientInvoicesGridData.NewRow()
            dr("Invoice Date") = Format(RS.Fields("CreateDate").value, "short date")
            dr("Invoice #") = RS.Fields("InvoiceId").value

            dr("Invoice Amount") = RS.Fields(5).value


            'If the invoice is paid set the amount owed to $0.00, Else if the invoice is unpaid set the amount owed to the invoice amount,
            'Else if the invoice is partially paid set the amount owed to the invoice amount minus the partial payments.
            dr("Amount Owed") = IIf(RS.Fields("InvoiceStatus").value = "P", 0, RS.Fields(4).value)
            ' Void invoices are still listed but are left out of all totals below.
            dr("Status") = GetInvoiceStatus(RS.Fields("InvoiceStatus").value)
            If RS.Fields("InvoiceStatus").value <> "V" Then

                ' Owed starts as the sum of full amounts of non-void invoices. All of the client's
                ' payments are subtracted after the loop, which is how partial payments end up
                ' counted.
                OwedTotal = OwedTotal + RS.Fields(5).value
                If RS.Fields("InvoiceStatus").value <> "P" Then
                    ' Check to see if the overdue days have passed since creation
                    itemdate = RS.Fields("CreateDate").value
                    ' An unpaid or partly paid invoice is overdue once more days have passed since
                    ' creation than the OverdueDays setting, 30 by default. Its remaining balance
                    ' is added to the overdue total.
                    If Now > itemdate.AddDays(CType(GetReg("OverdueDays", "30"), Integer)) Then

                        Tamount = Tamount + RS.Fields(4).value

                        ' hidedays keeps the largest age in days among overdue invoices. An
                        ' invoice created 45 days ago with the 30-day default counts 45.
                        days = Now.Subtract(itemdate).Days


                        If hidedays < days Then
                            hidedays = days
                        End If

                    End If
                End If
            End If
            dr("Last Date Printed") = Format(RS.Fields("LastPrintDate").value, "short date")
            GRClientInvoicesGridData.Rows.Add(dr)
            RS.MoveNext()
        Loop
        RS.Close()

        ' First binding only: sets widths, currency format, and FetchStyle on the amount column so
        ' FetchCellStyle is raised for it. Later calls only refresh and clear the selection.
        If GRClientInvoices.DataSource Is Nothing Then
            ' Initial setup
            GRClientInvoices.SetDataBinding(GRClientInvoicesGridData, "", False)
            GRClientInvoices.ColumnHeaders = True
            GRClientInvoices.Splits(0).DisplayColumns(0).Width = 80
            GRClientInvoices.Splits(0).DisplayColumns(1).Width = 76
            GRClientInvoices.Splits(0).DisplayColumns(2).Width = 90
            GRClientInvoices.Splits(0).DisplayColumns(3).Width = 80
            GRClientInvoices.Splits(0).DisplayColumns(4).Width = 90
            GRClientInvoices.Splits(0).DisplayColumns(5).Width = 80

            GRClientInvoices.Columns(2).NumberFormat = "Currency"
            GRClientInvoices.Columns(3).NumberFormat = "Currency"

            GRClientInvoices.Splits(0).DisplayColumns(2).FetchStyle = True

        Else
            GRClientInvoices.Refresh()
            GRClientInvoices.SelectedRows.Clear()
        End If

        ' Update the client info
        'Remove client's total payments from client's total owed.  
        SQL = "Select Sum(Amount) from Payments where ClientId = " & Client.ClientId.ToString
        RS.Open(SQL, DB)
        ' A client with no payments gets a null Sum, which is skipped so the total stays as it is.
        If Not IsDBNull(RS.Fields(0).Value) Then
            OwedTotal = OwedTotal - RS.Fields(0).Value
        End If
        RS.Close()
        LClientOwed.Text = Format(Math.Round(OwedTotal, 2), "currency")
        LClientOverdue.Text = Format(Math.Round(Tamount, 2), "currency")
        ' Zero when no invoice is overdue.
        LClientDaysOverdue.Text = hidedays.ToString
    End Sub

    ''' <summary>
    ''' Double-clicking an invoice reuses the view-invoice button handler, passing Nothing as its
    ''' event arguments.
    ''' </summary>
    Private Sub GRClientInvoices_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GRClientInvoices.DoubleClick
        ' Pass this onto show the whole invoice since it is clicked
        PBClientViewInvoice_Click(Me, Nothing)
    End Sub

    ' Change the color to red for negative invoices
    Private Sub GRClientInvoices_FetchCellStyle(ByVal sender As System.Object, ByVal e As C1.Win.C1TrueDBGrid.FetchCellStyleEventArgs) Handles GRClientInvoices.FetchCellStyle
        If e.Col = 2 Then
            ' Currency formatting shows negative amounts in parentheses, so a leading "(" marks a
            ' negative invoice amount.
            If GRClientInvoices.Columns(e.Col).CellText(e.Row).Substring(0, 1) = "(" Then
                e.CellStyle.ForeColor = Color.Red
            End If
        End If
    End Sub


    ''' <summary>
    ''' The order matters. PopulateMembership sets HasFee and the label, column setup clears the
    ''' purchase rows before they are refilled, and the invoices are reloaded before the pending
    ''' purchases are listed.
    ''' </summary>
    Private Sub PopulateClientBilling()
        ' This subroutine populates the client billing tab, including the
        ' invoice information and the client purchase information.
        Dim RS As New CADORecordset
        Dim C1 As Integer
        Dim dr As DataRow
        Dim SQL As String
        Dim GridSpace As Integer = 0

        Dim total As Double = 0

        ' Check to see if client has an active membership
        PopulateMembership()

        ' Setup columns for the C1 grid
        PopulateClientBillingColumns()

        ' Populate client invoices
        PopulateClientInvoices()

        'Get checkbox status fromn registry
        CBClientDuplicate.Checked = IIf(GetReg("DuplicateInvoices", "False") = "True", True, False)
        ' Both checkboxes are True only when the stored setting is exactly the text "True". A
        ' missing setting defaults to False.
        CBClientEnvelopes.Checked = IIf(GetReg("Envelopes", "False") = "True", True, False)

        ' Setup the product view grid
        SQL = "Select PurchaseId, DateTime, Description, Price, Quantity, Tax from Purchases where "
        ' Pending purchases are those with no InvoiceId, which includes membership fee rows
        ' written by AddMembershipFee.
        SQL = SQL & "InvoiceId is null and ClientId = " & Client.ClientId & " order by DateTime, Description "
        RS.Open(SQL, DB)
        Do Until RS.EOF
            dr = GRClientBillingGridData.NewRow()
            dr("PurchaseId") = RS.Fields("PurchaseId").value
            dr("Date") = Format(RS.Fields("DateTime").value, "short date")
            dr("Description") = RS.Fields("Description").value
            dr("Quantity") = RS.Fields("Quantity").value
            ' Row totals and the pending total are price times quantity. Tax is read by the query
            ' but not added here.
            dr("Total") = RS.Fields("Price").value * RS.Fields("Quantity").value
            total = total + (RS.Fields("Price").value * RS.Fields("Quantity").value)
            GRClientBillingGridData.Rows.Add(dr)
            RS.MoveNext()
        Loop
        RS.Close()

        If GRClientPurchaseInformation.DataSource Is Nothing Then
            ' Initial setup
            GRClientPurchaseInformation.SetDataBinding(GRClientBillingGridData, "", False)
            GRClientPurchaseInformation.ColumnHeaders = True
            ' PurchaseId stays in the table for lookups but is hidden from view.
            GRClientPurchaseInformation.Splits(0).DisplayColumns(0).Visible = False
            For C1 = 1 To GRClientPurchaseInformation.Columns.Count - 1
                GRClientPurchaseInformation.Splits(0).DisplayColumns(C1).HeadingStyle.HorizontalAlignment = AlignHorzEnum.Center
                If C1 = 1 Then
                    GRClientPurchaseInformation.Splits(0).DisplayColumns(C1).Width = 80
                ElseIf C1 = 4 Then
                    GRClientPurchaseInformation.Splits(0).DisplayColumns(C1).Width = 100
                Else
                    GRClientPurchaseInformation.Splits(0).DisplayColumns(C1).AutoSize()
                End If

                GridSpace = GridSpace + GRClientPurchaseInformation.Splits(0).DisplayColumns(C1).Width

            Next
            GRClientPurchaseInformation.Splits(0).DisplayColumns(1).Style.HorizontalAlignment = AlignHorzEnum.Center
            GRClientPurchaseInformation.Splits(0).DisplayColumns(3).Style.HorizontalAlignment = AlignHorzEnum.Center
            GRClientPurchaseInformation.Splits(0).DisplayColumns(4).Style.HorizontalAlignment = AlignHorzEnum.Center
            ' The description column gets the width left after the other visible columns and a
            ' 25-pixel margin, but never less than 100. For example, a 600-wide grid with columns
            ' of 80, 150, 60 and 100 (390 in total) gives 600-390-25+150 = 335.
            GridSpace = GRClientPurchaseInformation.Width - GridSpace - 25 + GRClientPurchaseInformation.Splits(0).DisplayColumns(2).Width
            If GridSpace < 100 Then GridSpace = 100
            GRClientPurchaseInformation.Splits(0).DisplayColumns(2).Width = GridSpace
            GRClientPurchaseInformation.Splits(0).DisplayColumns(4).FetchStyle = True
            GRClientPurchaseInformation.Columns(4).NumberFormat = "Currency"
            ' Give it a caption title
            GRClientPurchaseInformation.Splits(0).Caption = "Products Pending Invoice"
        Else
            GRClientPurchaseInformation.Refresh()
            GRClientPurchaseInformation.SelectedRows.Clear()
        End If

        LClientTotal.Text = Format(Math.Round(total, 2), "currency")

    End Sub
#End Region


#End Region
End Class
