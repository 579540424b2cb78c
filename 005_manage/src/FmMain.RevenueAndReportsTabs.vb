' Drives the payments (revenue) tab and the reports tab of the main form. PopulateRevenue loads
' payments between the two payment date pickers into a DataTable bound to the payments grid and
' totals the same range into a label. The add, edit and delete handlers each call it again
' afterwards so the grid and total stay current. Payment print and preview pass that date range to
' CReport. PrintReports reads the report checkboxes: each schedule print is configured on the
' shared INDoc and output at once, while other selections set flags on one CReport that is printed
' or previewed at the end.
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinSchedule
Imports Infragistics.Win.UltraWinEditors

Partial Public Class FmMain
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Rebuilds the payments grid and revenue total for the EnPaymentStart to EnPaymentEnd range.
    ''' Columns are added only on the first call and later calls just clear rows, so column order
    ''' stays fixed. The edit and delete handlers read cells by that position: 0 PaymentId, 1
    ''' ClientId, 2 Date, 3 Client Name, 4 Amount, 5 Tender Used, 6 PaymentCode, 7 CheckNumber.
    ''' </summary>
    Private Sub PopulateRevenue()
        Dim Rs As New CADORecordset
        Dim sSql As String
        Dim sTemp As String
        Dim R As DataRow
        If GRPaymentsGridData.Columns.Count = 0 Then
            GRPaymentsGridData.Columns.Add("PaymentId")
            GRPaymentsGridData.Columns.Add("ClientId")
            GRPaymentsGridData.Columns.Add("Date")
            GRPaymentsGridData.Columns.Add("Client Name")
            GRPaymentsGridData.Columns.Add("Amount")
            GRPaymentsGridData.Columns.Add("Tender Used")
            GRPaymentsGridData.Columns.Add("PaymentCode")
            GRPaymentsGridData.Columns.Add("CheckNumber")
        Else
            GRPaymentsGridData.Rows.Clear()
        End If
        ' The first half of the union returns payments joined to an existing client, and the
        ' second returns payments whose ClientId has no Client row, labelled '<Deleted Client>'.
        ' Dates are written as #MM/dd/yyyy# literals, and the upper bound appends 23:59:59 so
        ' payments made at any time on the end day are included. "order by 2" sorts by the second
        ' selected column, PaymentDate.
        sSql = "Select PaymentId, PaymentDate, Amount, PaymentCode, CheckNumber, Client.ClientId, Name "
        sSql = sSql & "from Payments, Client where Payments.ClientId = Client.ClientId and "
        sSql = sSql & "PaymentDate >= " & Format(EnPaymentStart.Value.Date(), "\#MM\/dd\/yyyy\#") & " and PaymentDate <= "
        sSql = sSql & Format(EnPaymentEnd.Value.Date(), "\#MM\/dd\/yyyy") & " 23:59:59# "
        sSql = sSql & "union all "
        sSql = sSql & "Select PaymentId, PaymentDate, Amount, PaymentCode, CheckNumber, ClientId, '<Deleted Client>' as Name "
        sSql = sSql & "from Payments where Payments.ClientId not in (Select ClientId from Client) and "
        sSql = sSql & "PaymentDate >= " & Format(EnPaymentStart.Value.Date(), "\#MM\/dd\/yyyy\#") & " and PaymentDate <= "
        sSql = sSql & Format(EnPaymentEnd.Value.Date(), "\#MM\/dd\/yyyy") & " 23:59:59# "
        sSql = sSql & "order by 2 "
        Rs.Open(sSql, DB)
        Do Until Rs.EOF
            R = GRPaymentsGridData.NewRow()
            R("PaymentId") = Rs.Fields("PaymentId").value
            R("ClientId") = Rs.Fields("ClientId").value
            ' The columns were added without a type, so they hold strings; the date is formatted
            ' to short-date text before it is stored.
            R("Date") = Format(Rs.Fields("PaymentDate").value, "short date")
            R("Client Name") = Rs.Fields("Name").value
            R("Amount") = Rs.Fields("Amount").value
            ' Set Tender
            sTemp = Rs.Fields("PaymentCode").Value.ToString
            If sTemp = "C" Then
                sTemp = "Cash"
            ElseIf sTemp = "H" Then
                sTemp = "Check"
            ElseIf sTemp = "A" Then
                sTemp = "American Express"
            ElseIf sTemp = "V" Then
                sTemp = "Visa"
            ElseIf sTemp = "M" Then
                sTemp = "MasterCard"
            ElseIf sTemp = "D" Then
                sTemp = "Discover"
            Else
                sTemp = "Other"
            End If
            R("Tender Used") = sTemp

            R("PaymentCode") = Rs.Fields("PaymentCode").value
            R("CheckNumber") = Rs.Fields("CheckNumber").value
            GRPaymentsGridData.Rows.Add(R)
            Rs.MoveNext()
        Loop

        Rs.Close()

        ' Binding and column layout happen only on the first call. Afterwards the grid already
        ' points at the same DataTable and only needs a Refresh to show the reloaded rows. Columns
        ' 0, 1, 6 and 7 are hidden IDs and raw values kept for the edit handler.
        If GRPayments.DataSource Is Nothing Then
            GRPayments.SetDataBinding(GRPaymentsGridData, "", False)
            GRPayments.ColumnHeaders = True

            GRPayments.Splits(0).DisplayColumns.Item(0).Visible = False
            GRPayments.Splits(0).DisplayColumns.Item(1).Visible = False

            GRPayments.Splits(0).DisplayColumns.Item(2).Width = 80
            GRPayments.Splits(0).DisplayColumns.Item(3).Width = 120
            GRPayments.Splits(0).DisplayColumns.Item(4).Width = 80
            GRPayments.Splits(0).DisplayColumns.Item(5).Width = 120
            GRPayments.Splits(0).DisplayColumns.Item(6).Visible = False
            GRPayments.Splits(0).DisplayColumns.Item(7).Visible = False

            GRPayments.Columns.Item(4).NumberFormat = "Currency"

            GRPayments.Splits(0).DisplayColumns.Item(2).FetchStyle = True
        Else
            GRPayments.Refresh()
        End If

        GRPayments.Splits(0).Caption = "Payments from " & Format(EnPaymentStart.Value, "short date") & " through " & Format(EnPaymentEnd.Value, "short date")

        ' The total sums Payments directly, without the client join, so it counts both halves of
        ' the grid query, including deleted-client payments, over the same date bounds.
        sSql = "Select Sum(Amount) from Payments where PaymentDate >= " & Format(EnPaymentStart.Value.Date(), "\#MM\/dd\/yyyy\#")
        sSql = sSql & " and PaymentDate <= " & Format(EnPaymentEnd.Value.Date(), "\#MM\/dd\/yyyy") & " 23:59:59# "

        Rs.Open(sSql, DB)
        ' Sum over an empty range gives one NULL row, and the EOF branch covers a result with no
        ' row at all; both show zero currency. Otherwise the total is rounded to two decimals
        ' first, e.g. 1234.567 becomes 1234.57.
        If Rs.EOF Then
            LRevenue.Text = Format(0, "currency")
        ElseIf IsDBNull(Rs.Fields(0).Value) Then
            LRevenue.Text = Format(0, "currency")
        Else
            LRevenue.Text = Format(Math.Round(Rs.Fields(0).Value, 2), "currency")
        End If
        Rs.Close()
    End Sub


    ''' <summary>
    ''' Opens the payment dialog with ClientId -1 and no payment loaded. The grid and total are
    ''' reloaded only when the dialog reports it was not cancelled.
    ''' </summary>
    Private Sub PBAddPayment_Click(ByVal sender As Object, ByVal e As EventArgs) Handles PBAddPayment.Click
        Dim F As FmPaymentType = New FmPaymentType

        F.ClientId = -1
        F.ShowDialog(Me)
        If Not F.CancelFlag Then
            Call PopulateRevenue()
        End If
    End Sub

    ''' <summary>
    ''' Copies the selected row into the payment dialog by column position, so reordering the
    ''' columns in PopulateRevenue would feed wrong values here. The guard rejects both a missing
    ''' current row (-1) and an empty grid.
    ''' </summary>
    Private Sub PBEditPayment_Click(ByVal sender As Object, ByVal e As EventArgs) Handles PBEditPayment.Click
        Dim F As FmPaymentType = New FmPaymentType

        If GRPayments.Row = -1 Or GRPayments.Splits(0).Rows.Count = 0 Then
            MsgBox("A payment must be selected to edit.", MsgBoxStyle.OkOnly, Security.Title)
            Return
        End If
        F.ClientId = GRPayments.Columns.Item(1).Value
        F.PaymentId = GRPayments.Columns.Item(0).Value
        F.CheckNumber = GRPayments.Columns.Item(7).Value
        F.Amount = GRPayments.Columns.Item(4).Value
        F.PaymentDate = GRPayments.Columns.Item(2).Value
        F.PaymentCode = GRPayments.Columns.Item(6).Value
        F.ClientName = GRPayments.Columns.Item(3).Value
        F.ShowDialog(Me)
        If Not F.CancelFlag Then
            Call PopulateRevenue()
        End If
    End Sub

    ''' <summary>
    ''' Double-clicking a row behaves like the Edit button, including the no-selection message.
    ''' </summary>
    Private Sub GRPayments_DoubleClick(ByVal sender As Object, ByVal e As EventArgs) Handles GRPayments.DoubleClick
        Call PBEditPayment_Click(Me, Nothing)
    End Sub

    ''' <summary>
    ''' After a Yes confirmation, deletes the selected payment by matching both ClientId and
    ''' PaymentId from hidden grid columns 1 and 0, then reloads. Answering No returns before any
    ''' SQL runs.
    ''' </summary>
    Private Sub PBDeletePayment_Click(ByVal sender As Object, ByVal e As EventArgs) Handles PBDeletePayment.Click
        Dim sSql As String

        If GRPayments.Row = -1 Or GRPayments.Splits(0).Rows.Count = 0 Then
            MsgBox("A payment must be selected to delete.", MsgBoxStyle.OkOnly, Security.Title)
            Return
        End If
        If MsgBox("Are you sure you want to delete this payment?", MsgBoxStyle.YesNo, Security.Title) = MsgBoxResult.No Then Return
        sSql = "Delete from Payments where ClientId = " & GRPayments.Columns.Item(1).Value & " and "
        sSql = sSql & "PaymentId = " & (GRPayments.Columns.Item(0).Value).ToString
        DC.Execute(sSql)

        Call PopulateRevenue()
    End Sub

    ''' <summary>
    ''' Re-queries using whatever dates are currently in the two pickers.
    ''' </summary>
    Private Sub PBPaymentSearch_Click(ByVal sender As Object, ByVal e As EventArgs) Handles PBPaymentSearch.Click
        Call PopulateRevenue()
    End Sub

    ''' <summary>
    ''' Prints the payments report for the picker range straight to the printer. Demo mode blocks
    ''' only this path, while PBViewPayment still previews the same report. A print failure is shown
    ''' in a message box rather than raised.
    ''' </summary>
    Private Sub PBPrintPayment_Click(ByVal sender As Object, ByVal e As EventArgs) Handles PBPrintPayment.Click
        Dim R As DataDynamics.ActiveReports.ActiveReport3
        Dim Report As New CReport

        If Security.Demo Then
            MsgBox("Unable to print in demonstration mode.  Please use Print Preview to see the report or purchase the program.", MsgBoxStyle.OkOnly, Security.Title)
            Return
        End If

        Report.StartDate = EnPaymentStart.Value
        Report.EndDate = EnPaymentEnd.Value
        Report.rptPayments = True
        R = Report.GetReport()
        R.Document.Name = Security.Title
        Try
            R.Document.Print(False, True)
        Catch Ex As Exception
            MsgBox("Unable to print: " & Ex.Message, MsgBoxStyle.OkOnly, Security.Title)
        End Try
        R = Nothing
    End Sub

    ''' <summary>
    ''' Hands report settings, not a built report, to the preview form. The preview is shown
    ''' modeless, so the main form stays usable.
    ''' </summary>
    Private Sub PBViewPayment_Click(ByVal sender As Object, ByVal e As EventArgs) Handles PBViewPayment.Click
        Dim F As FmPreview = New FmPreview
        Dim myObject As New CReport()

        myObject.StartDate = EnPaymentStart.Value
        myObject.EndDate = EnPaymentEnd.Value
        myObject.rptPayments = True
        F.RptSettings = myObject
        F.Show(Me)
    End Sub

    Private Sub PBReportsHelp_Click(ByVal sender As Object, ByVal e As EventArgs) Handles PBReportsHelp.Click
        Help.ShowHelp(Me, HelpPath, "html\managementMakerhelp copy\admin_reports.html")
    End Sub

    Private Sub ResizeReports()
    End Sub

    ''' <summary>
    ''' Print chooses between sending output to the printer (True) and previewing it (False).
    ''' Schedule reports are each configured on INDoc and output immediately, in the order daily,
    ''' weekly by staff, weekly all staff, class. Every other checkbox only sets a flag on Report,
    ''' which is produced once at the end. Finding INDoc still printing returns from the whole
    ''' method, so later schedules and all flagged reports are skipped.
    ''' </summary>
    Private Sub PrintReports(ByVal Print As Boolean)
        Dim F As FmPreview = New FmPreview
        Dim R As DataDynamics.ActiveReports.ActiveReport3
        Dim Report As New CReport

        Report.StartDate = CmReportStartDate.Value
        Report.EndDate = CmReportEndDate.Value
        If CBActiveClientList.Checked Then Report.rptActiveClientList = True
        If CBInactiveClientList.Checked Then Report.rptInactiveClientList = True
        If CBMailingList.Checked Then Report.rptClientMailingList = True
        If CBMembershipReport.Checked Then Report.rptMembership = True
        If CBDailyAllStaff.Checked Then
            ' INDoc cannot be reconfigured while a print job is still running on it, so the user
            ' is told to restart instead.
            If INDoc.IsPrinting Then
                MsgBox("Unable to print. Please restart program and make sure your printers are configured properly.", MsgBoxStyle.OkOnly, Security.Title)
                Return
            End If

            'Print schedule for day
            INDoc.CalendarInfo = DInfo
            ' INDoc keeps its settings across branches and calls, so each branch sets the
            ' properties it relies on. Any property a branch leaves unset, such as CreationFilter,
            ' carries over from an earlier run.
            INDoc.StartDate = CmReportStartDate.Value  'Note: show start and end dates are same
            INDoc.EndDate = CmReportStartDate.Value
            INDoc.DrawFilter = New CScheduleDrawFilter()
            INDoc.WeeklyLayoutStyle = CType(0, WeeklyLayoutStyle)
            INDoc.PrintRange = Infragistics.Win.UltraWinSchedule.SchedulePrintRange.Days
            INDoc.CompressWeekends = DefaultableBoolean.False
            INDoc.TemplateDayView = DDay
            ' The printed day runs from 4:00 to midnight; the end is a one-day TimeSpan (1 day, 0
            ' hours), that is, 24:00.
            INDoc.StartTime = New TimeSpan(4, 0, 0)
            INDoc.EndTime = New TimeSpan(1, 0, 0, 0)
            INDoc.DefaultPageSettings.Margins = New System.Drawing.Printing.Margins(25, 50, 25, 50)
            INDoc.PrintStyle = Infragistics.Win.UltraWinSchedule.SchedulePrintStyle.Daily
            INDoc.Header.Margins.Top = 1
            INDoc.Header.Margins.Bottom = 1
            INDoc.Header.Height = 50
            INDoc.Header.TextCenter = "Daily Schedule for All Staff"
            INDoc.Header.TextLeft = " "
            INDoc.Footer.TextRight = "Copyright ElteTo Systems, Inc. 2007-10"
            INDoc.Footer.TextLeft = GetReg("FacilityInfo", "")
            Try
                If Print Then
                    INDoc.Print()
                Else
                    INPrintPreview.ShowDialog(Me)
                End If
            Catch Ex As Exception
                MsgBox("Unable to print: " & Ex.Message, MsgBoxStyle.OkOnly, Security.Title)
            End Try
        End If
        ' Uses the same setup as the daily print but covers the whole start-to-end range in the
        ' Weekly print style.
        If CBWeeklyAllStaff.Checked Then
            If INDoc.IsPrinting Then
                MsgBox("Unable to print. Please restart program and make sure your printers are configured properly.", MsgBoxStyle.OkOnly, Security.Title)
                Return
            End If
            'Print schedule by Pract
            INDoc.CalendarInfo = DInfo
            INDoc.StartDate = CmReportStartDate.Value
            INDoc.EndDate = CmReportEndDate.Value
            INDoc.DrawFilter = New CScheduleDrawFilter()
            INDoc.WeeklyLayoutStyle = CType(0, WeeklyLayoutStyle)
            INDoc.PrintRange = Infragistics.Win.UltraWinSchedule.SchedulePrintRange.Days
            INDoc.TemplateDayView = DDay
            INDoc.StartTime = New TimeSpan(4, 0, 0)
            INDoc.EndTime = New TimeSpan(1, 0, 0, 0)
            INDoc.DefaultPageSettings.Margins = New System.Drawing.Printing.Margins(25, 50, 25, 50)
            INDoc.PrintStyle = Infragistics.Win.UltraWinSchedule.SchedulePrintStyle.Weekly
            INDoc.Header.Margins.Top = 1
            INDoc.Header.Margins.Bottom = 1
            INDoc.Header.Height = 50
            INDoc.Header.TextCenter = "Weekly Schedule by Staff Member"
            INDoc.Header.TextLeft = " "
            INDoc.Footer.TextRight = "Copyright ElteTo Systems, Inc. 2007-10"
            INDoc.Footer.TextLeft = GetReg("FacilityInfo", "")
            Try
                If Print Then
                    INDoc.Print()
                Else
                    INPrintPreview.ShowDialog(Me)
                End If
            Catch Ex As Exception
                MsgBox("Unable to print: " & Ex.Message, MsgBoxStyle.OkOnly, Security.Title)
            End Try
        End If
        If CBScheduleAllStaff.Checked Then
            If INDoc.IsPrinting Then
                MsgBox("Unable to print. Please restart program and make sure your printers are configured properly.", MsgBoxStyle.OkOnly, Security.Title)
                Return
            End If
            Dim i As Integer

            ' Makes every owner whose key is numeric visible on DInfo before printing, so all of
            ' them appear in the weekly printout.
            For i = 0 To DInfo.Owners.Count - 1
                If IsNumber(DInfo.Owners.Item(i).Key) Then DInfo.Owners.Item(i).Visible = True
            Next
            INDoc.CalendarInfo = DInfo
            INDoc.StartDate = CmReportStartDate.Value
            INDoc.EndDate = CmReportEndDate.Value
            INDoc.PrintRange = Infragistics.Win.UltraWinSchedule.SchedulePrintRange.Days
            ' This print draws through a creation filter rather than the draw filter used by the
            ' daily and weekly-by-staff prints, with layout style 1 instead of 0.
            INDoc.DrawFilter = Nothing
            INDoc.CreationFilter = New CScheduleCreateFilter
            INDoc.CompressWeekends = DefaultableBoolean.False
            INDoc.WeeklyLayoutStyle = CType(1, WeeklyLayoutStyle)
            INDoc.DefaultPageSettings.Margins = New System.Drawing.Printing.Margins(25, 50, 25, 50)
            INDoc.PrintStyle = Infragistics.Win.UltraWinSchedule.SchedulePrintStyle.Weekly
            INDoc.Header.Margins.Top = 1
            INDoc.Header.Margins.Bottom = 1
            INDoc.Header.Height = 50
            INDoc.Header.TextCenter = "Weekly Schedule for All Staff"
            INDoc.Header.TextLeft = " "
            INDoc.Footer.TextRight = "Copyright ElteTo Systems, Inc. 2007-10"
            INDoc.Footer.TextLeft = GetReg("FacilityInfo", "")
            Try
                If Print Then
                    INDoc.Print()
                Else
                    INPrintPreview.ShowDialog(Me)
                End If
            Catch Ex As Exception
                MsgBox("Unable to print: " & Ex.Message, MsgBoxStyle.OkOnly, Security.Title)
            End Try
            ' Runs the active-day handler once printing is done, after owner visibility on DInfo
            ' was changed above.
            Call DInfo_AfterActiveDayChanged(Me, Nothing)


        End If
        If CBUnscheduledReport.Checked Then Report.rptUnscheduledClients = True
        If CBClassReport.Checked Then

            If INDoc.IsPrinting Then
                MsgBox("Unable to print. Please restart program and make sure your printers are configured properly.", MsgBoxStyle.OkOnly, Security.Title)
                Return
            End If
            'Print schedule by class by week
            Dim dStart As Date
            Dim dEnd As Date

            ' The range is widened to whole Monday-to-Sunday weeks. A Sunday start moves back six
            ' days to the Monday before it. Any other day moves back by its distance from Monday;
            ' e.g. Thursday (4) moves back 3 days.
            dStart = CmReportStartDate.Value
            If dStart.DayOfWeek = DayOfWeek.Sunday Then
                dStart = dStart.AddDays(-6)
            ElseIf dStart.DayOfWeek > DayOfWeek.Sunday Then
                dStart = dStart.AddDays(((dStart.DayOfWeek - DayOfWeek.Monday) * -1))
            End If
            INDoc.StartDate = dStart


            ' The end moves forward to the following Sunday: Wednesday (3) gets 7 - 3 = 4 days
            ' added, and a Sunday end (0) is left as is.
            dEnd = CmReportEndDate.Value
            If dEnd.DayOfWeek > DayOfWeek.Sunday Then
                dEnd = dEnd.AddDays(7 - dEnd.DayOfWeek)
            End If

            INDoc.EndDate = dEnd
            Dim AppData As AppointmentsSubsetCollection
            Dim AppTemp As Appointment
            Dim Appointment As CAppointment
            Dim I As Integer


            ' DInfoReport is cleared first so a repeat run does not keep the previous run's
            ' appointments. Only appointments that CAppointment marks as classes are copied in.
            ' Each is labelled with its subject followed by the name of the staff member at
            ' ordinal 0.
            DInfoReport.Appointments.Clear()
            For I = 0 To DInfo.Owners.Count - 1
                If IsNumber(DInfo.Owners.Item(I).Key) Then DInfo.Owners.Item(I).Visible = True
            Next
            AppData = DInfo.GetAppointmentsInRange(dStart, dEnd)
            For Each AppTemp In AppData
                Appointment = New CAppointment(AppTemp, DialogStatus.UNKNOWN)
                If Appointment.IsClass Then
                    DInfoReport.Appointments.Add(Appointment.StartDateTime, Appointment.EndDateTime, Appointment.Subject & " - " & Appointment.Staffs.GetStaffbyOrd(0).Name)
                End If
            Next


            ' The print reads the separate DInfoReport rather than DInfo, so the class-only
            ' listing adds nothing to DInfo's appointments.
            INDoc.CalendarInfo = DInfoReport
            INDoc.PrintRange = Infragistics.Win.UltraWinSchedule.SchedulePrintRange.Days
            INDoc.CompressWeekends = DefaultableBoolean.False
            INDoc.DrawFilter = Nothing
            INDoc.PrintStyle = Infragistics.Win.UltraWinSchedule.SchedulePrintStyle.Weekly
            INDoc.Header.Margins.Top = 1
            INDoc.Header.Margins.Bottom = 1
            INDoc.Header.Height = 50
            INDoc.Header.TextCenter = "Class Schedule"
            INDoc.Header.TextLeft = " "
            INDoc.Footer.TextRight = "Copyright ElteTo Systems, Inc. 2007-10"
            INDoc.Footer.TextLeft = GetReg("FacilityInfo", "")
            Try
                If Print Then
                    INDoc.Print()
                Else
                    INPrintPreview.ShowDialog(Me)
                End If
            Catch Ex As Exception
                MsgBox("Unable to print: " & Ex.Message, MsgBoxStyle.OkOnly, Security.Title)
            End Try
            Call DInfo_AfterActiveDayChanged(Me, Nothing)

        End If
        If CBReportUnpurchased.Checked Then Report.rptUnpurchased = True
        If CBReportCanceled.Checked Then Report.rptCanceledClass = True
        If CBSessionSummary.Checked Then Report.rptSessionStatus = True
        If CBReportSessionsByTrainer.Checked Then Report.rptSessionsByTrainer = True
        If CBReportClassRoster.Checked Then Report.rptClassRoster = True
        If CBReportSalesDate.Checked Then Report.rptSalesDate = True
        If CBReportSalesItem.Checked Then Report.rptSalesItem = True
        If CBReportSalesTrainer.Checked Then Report.rptSalesTrainer = True
        If CBReportSalesCompare.Checked Then Report.rptSalesCompare = True
        If CBReportPriceList.Checked Then Report.rptPriceList = True
        If CBReportClientPurchases.Checked Then Report.rptClientPurchases = True
        ' The cover page carries GlobalPractitioner as the issuer and the email of the staff
        ' member found by GlobalPractitionerCode.
        If CBReportCover.Checked Then
            Report.rptCover = True
            Report.IssuedBy = GlobalPractitioner
            Report.IssuedByEmail = Staffs.GetStaff(GlobalPractitionerCode).Email
        End If


        ' CBReport builds all flagged reports together. Printing sends the built report straight
        ' to the printer, while preview hands the settings to FmPreview instead.
        If Report.HasReport Then
            If Print Then
                R = Report.GetReport
                R.Document.Name = Security.Title
                Try
                    R.Document.Print(False, True)
                Catch Ex As Exception
                    MsgBox("Unable to print: " & Ex.Message, MsgBoxStyle.OkOnly, Security.Title)
                End Try
                R = Nothing
            Else
                F.RptSettings = Report
                F.Show(Me)
            End If
        Else
            ' Nothing was flagged on Report. The message appears only if no schedule checkbox was
            ' ticked either, since those were already printed or previewed above.
            If CBClassReport.Checked = False And CBScheduleAllStaff.Checked = False And CBDailyAllStaff.Checked = False And CBWeeklyAllStaff.Checked = False Then
                MsgBox("You must select a report to view or print.", MsgBoxStyle.OkOnly, Security.Title)
            End If
        End If
    End Sub


End Class
