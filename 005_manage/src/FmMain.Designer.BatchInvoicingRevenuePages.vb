Partial Public Class FmMain
    Inherits System.Windows.Forms.Form

    'Do not modify the contents of this method with the code editor.

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart7()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FmMain))
        Dim Style31 As C1.Win.C1TrueDBGrid.Style = New C1.Win.C1TrueDBGrid.Style()
        Dim Style32 As C1.Win.C1TrueDBGrid.Style = New C1.Win.C1TrueDBGrid.Style()
        Dim Style33 As C1.Win.C1TrueDBGrid.Style = New C1.Win.C1TrueDBGrid.Style()
        Dim Style34 As C1.Win.C1TrueDBGrid.Style = New C1.Win.C1TrueDBGrid.Style()
        Dim Style35 As C1.Win.C1TrueDBGrid.Style = New C1.Win.C1TrueDBGrid.Style()
        Dim Style36 As C1.Win.C1TrueDBGrid.Style = New C1.Win.C1TrueDBGrid.Style()
        Dim Style37 As C1.Win.C1TrueDBGrid.Style = New C1.Win.C1TrueDBGrid.Style()
        Dim Style38 As C1.Win.C1TrueDBGrid.Style = New C1.Win.C1TrueDBGrid.Style()
        Dim Style39 As C1.Win.C1TrueDBGrid.Style = New C1.Win.C1TrueDBGrid.Style()
        Dim Style40 As C1.Win.C1TrueDBGrid.Style = New C1.Win.C1TrueDBGrid.Style()
        Dim Style41 As C1.Win.C1TrueDBGrid.Style = New C1.Win.C1TrueDBGrid.Style()
        Dim Style42 As C1.Win.C1TrueDBGrid.Style = New C1.Win.C1TrueDBGrid.Style()
        Dim Style43 As C1.Win.C1TrueDBGrid.Style = New C1.Win.C1TrueDBGrid.Style()
        Dim DateButton9 As Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton = New Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton()
        Dim DateButton10 As Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton = New Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton()
        Dim Style46 As C1.Win.C1TrueDBGrid.Style = New C1.Win.C1TrueDBGrid.Style()
        Dim Style47 As C1.Win.C1TrueDBGrid.Style = New C1.Win.C1TrueDBGrid.Style()
        Dim Style48 As C1.Win.C1TrueDBGrid.Style = New C1.Win.C1TrueDBGrid.Style()
        Dim Style49 As C1.Win.C1TrueDBGrid.Style = New C1.Win.C1TrueDBGrid.Style()
        Dim Style50 As C1.Win.C1TrueDBGrid.Style = New C1.Win.C1TrueDBGrid.Style()
        Dim Style51 As C1.Win.C1TrueDBGrid.Style = New C1.Win.C1TrueDBGrid.Style()
        Dim Style52 As C1.Win.C1TrueDBGrid.Style = New C1.Win.C1TrueDBGrid.Style()
        Dim Style53 As C1.Win.C1TrueDBGrid.Style = New C1.Win.C1TrueDBGrid.Style()
        Dim Style54 As C1.Win.C1TrueDBGrid.Style = New C1.Win.C1TrueDBGrid.Style()
        Dim Style55 As C1.Win.C1TrueDBGrid.Style = New C1.Win.C1TrueDBGrid.Style()
        Dim Style56 As C1.Win.C1TrueDBGrid.Style = New C1.Win.C1TrueDBGrid.Style()
        Dim Style57 As C1.Win.C1TrueDBGrid.Style = New C1.Win.C1TrueDBGrid.Style()
        Dim Style58 As C1.Win.C1TrueDBGrid.Style = New C1.Win.C1TrueDBGrid.Style()
        Dim Style59 As C1.Win.C1TrueDBGrid.Style = New C1.Win.C1TrueDBGrid.Style()
        Dim Style60 As C1.Win.C1TrueDBGrid.Style = New C1.Win.C1TrueDBGrid.Style()
        Dim Style61 As C1.Win.C1TrueDBGrid.Style = New C1.Win.C1TrueDBGrid.Style()
        Dim Style62 As C1.Win.C1TrueDBGrid.Style = New C1.Win.C1TrueDBGrid.Style()
        Dim Style63 As C1.Win.C1TrueDBGrid.Style = New C1.Win.C1TrueDBGrid.Style()
        Dim Style64 As C1.Win.C1TrueDBGrid.Style = New C1.Win.C1TrueDBGrid.Style()
        Dim Style65 As C1.Win.C1TrueDBGrid.Style = New C1.Win.C1TrueDBGrid.Style()
        Dim Style66 As C1.Win.C1TrueDBGrid.Style = New C1.Win.C1TrueDBGrid.Style()
        Dim Style67 As C1.Win.C1TrueDBGrid.Style = New C1.Win.C1TrueDBGrid.Style()
        Dim Style68 As C1.Win.C1TrueDBGrid.Style = New C1.Win.C1TrueDBGrid.Style()
        Dim Style69 As C1.Win.C1TrueDBGrid.Style = New C1.Win.C1TrueDBGrid.Style()
        Dim Style70 As C1.Win.C1TrueDBGrid.Style = New C1.Win.C1TrueDBGrid.Style()
        Dim Style71 As C1.Win.C1TrueDBGrid.Style = New C1.Win.C1TrueDBGrid.Style()
        Me.CBActiveClientList.Size = New System.Drawing.Size(107, 18)
        Me.CBActiveClientList.TabIndex = 0
        Me.CBActiveClientList.Text = "Active Client List"
        Me.GroupBox24.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.GroupBox24.Controls.Add(Me.GroupBox10)
        Me.GroupBox24.Controls.Add(Me.GroupBox9)
        Me.GroupBox24.Controls.Add(Me.CmReportEndDate)
        Me.GroupBox24.Controls.Add(Me.CmReportStartDate)
        Me.GroupBox24.Controls.Add(Me.Label69)
        Me.GroupBox24.Controls.Add(Me.Label68)
        Me.GroupBox24.Controls.Add(Me.CBReportCover)
        Me.GroupBox24.Location = New System.Drawing.Point(18, 50)
        Me.GroupBox24.Name = "GroupBox24"
        Me.GroupBox24.Size = New System.Drawing.Size(747, 178)
        Me.GroupBox24.TabIndex = 9
        Me.GroupBox24.TabStop = False
        Me.GroupBox24.Text = "Scheduling && Sales Reports:"
        Me.GroupBox10.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.GroupBox10.Controls.Add(Me.CBReportPriceList)
        Me.GroupBox10.Controls.Add(Me.CBReportClientPurchases)
        Me.GroupBox10.Controls.Add(Me.CBReportSalesCompare)
        Me.GroupBox10.Controls.Add(Me.CBReportSalesTrainer)
        Me.GroupBox10.Controls.Add(Me.CBReportSalesItem)
        Me.GroupBox10.Controls.Add(Me.CBReportSalesDate)
        Me.GroupBox10.Location = New System.Drawing.Point(6, 130)
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.Size = New System.Drawing.Size(735, 42)
        Me.GroupBox10.TabIndex = 11
        Me.GroupBox10.TabStop = False
        Me.GroupBox10.Text = "Sales Reports"
        Me.CBReportPriceList.Location = New System.Drawing.Point(643, 17)
        Me.CBReportPriceList.Name = "CBReportPriceList"
        Me.CBReportPriceList.Size = New System.Drawing.Size(77, 18)
        Me.CBReportPriceList.TabIndex = 4
        Me.CBReportPriceList.Text = "Price List"
        Me.CBReportClientPurchases.Location = New System.Drawing.Point(480, 17)
        Me.CBReportClientPurchases.Name = "CBReportClientPurchases"
        Me.CBReportClientPurchases.Size = New System.Drawing.Size(163, 18)
        Me.CBReportClientPurchases.TabIndex = 5
        Me.CBReportClientPurchases.Text = "Client Purchases by Trainer"
        Me.CBReportSalesCompare.Location = New System.Drawing.Point(329, 17)
        Me.CBReportSalesCompare.Name = "CBReportSalesCompare"
        Me.CBReportSalesCompare.Size = New System.Drawing.Size(154, 18)
        Me.CBReportSalesCompare.TabIndex = 3
        Me.CBReportSalesCompare.Text = "Sales Compared by Date"
        Me.CBReportSalesTrainer.Location = New System.Drawing.Point(216, 17)
        Me.CBReportSalesTrainer.Name = "CBReportSalesTrainer"
        Me.CBReportSalesTrainer.Size = New System.Drawing.Size(116, 18)
        Me.CBReportSalesTrainer.TabIndex = 2
        Me.CBReportSalesTrainer.Text = "Sales by Trainer"
        Me.CBReportSalesItem.Location = New System.Drawing.Point(110, 17)
        Me.CBReportSalesItem.Name = "CBReportSalesItem"
        Me.CBReportSalesItem.Size = New System.Drawing.Size(117, 18)
        Me.CBReportSalesItem.TabIndex = 1
        Me.CBReportSalesItem.Text = "Sales by Product"
        Me.CBReportSalesDate.Location = New System.Drawing.Point(6, 17)
        Me.CBReportSalesDate.Name = "CBReportSalesDate"
        Me.CBReportSalesDate.Size = New System.Drawing.Size(94, 18)
        Me.CBReportSalesDate.TabIndex = 0
        Me.CBReportSalesDate.Text = "Sales by Date"
        Me.GroupBox9.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.GroupBox9.Controls.Add(Me.CBClassReport)
        Me.GroupBox9.Controls.Add(Me.CBReportCanceled)
        Me.GroupBox9.Controls.Add(Me.CBScheduleAllStaff)
        Me.GroupBox9.Controls.Add(Me.CBReportUnpurchased)
        Me.GroupBox9.Controls.Add(Me.CBUnscheduledReport)
        Me.GroupBox9.Controls.Add(Me.CBWeeklyAllStaff)
        Me.GroupBox9.Controls.Add(Me.CBDailyAllStaff)
        Me.GroupBox9.Controls.Add(Me.CBSessionSummary)
        Me.GroupBox9.Controls.Add(Me.CBReportClassRoster)
        Me.GroupBox9.Controls.Add(Me.CBReportSessionsByTrainer)
        Me.GroupBox9.Location = New System.Drawing.Point(6, 40)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Size = New System.Drawing.Size(735, 84)
        Me.GroupBox9.TabIndex = 10
        Me.GroupBox9.TabStop = False
        Me.GroupBox9.Text = "Scheduling Reports"
        Me.CBClassReport.Location = New System.Drawing.Point(596, 19)
        Me.CBClassReport.Name = "CBClassReport"
        Me.CBClassReport.Size = New System.Drawing.Size(130, 23)
        Me.CBClassReport.TabIndex = 4
        Me.CBClassReport.Text = "Class Schedule"
        Me.CBReportCanceled.Location = New System.Drawing.Point(423, 38)
        Me.CBReportCanceled.Name = "CBReportCanceled"
        Me.CBReportCanceled.Size = New System.Drawing.Size(173, 23)
        Me.CBReportCanceled.TabIndex = 3
        Me.CBReportCanceled.Text = "Clients Missing Appointments"
        Me.CBScheduleAllStaff.Location = New System.Drawing.Point(423, 19)
        Me.CBScheduleAllStaff.Name = "CBScheduleAllStaff"
        Me.CBScheduleAllStaff.Size = New System.Drawing.Size(183, 23)
        Me.CBScheduleAllStaff.TabIndex = 0
        Me.CBScheduleAllStaff.Text = "Weekly Schedule for All Staff"
        Me.CBReportUnpurchased.Location = New System.Drawing.Point(213, 38)
        Me.CBReportUnpurchased.Name = "CBReportUnpurchased"
        Me.CBReportUnpurchased.Size = New System.Drawing.Size(229, 23)
        Me.CBReportUnpurchased.TabIndex = 2
        Me.CBReportUnpurchased.Text = "Sessions Scheduled but Unpurchased"
        Me.CBUnscheduledReport.Location = New System.Drawing.Point(3, 38)
        Me.CBUnscheduledReport.Name = "CBUnscheduledReport"
        Me.CBUnscheduledReport.Size = New System.Drawing.Size(221, 23)
        Me.CBUnscheduledReport.TabIndex = 1
        Me.CBUnscheduledReport.Text = "Unscheduled Client Classes/Sessions"
        Me.CBWeeklyAllStaff.Location = New System.Drawing.Point(213, 19)
        Me.CBWeeklyAllStaff.Name = "CBWeeklyAllStaff"
        Me.CBWeeklyAllStaff.Size = New System.Drawing.Size(229, 23)
        Me.CBWeeklyAllStaff.TabIndex = 6
        Me.CBWeeklyAllStaff.Text = "Weekly Schedule by Staff Member"
        Me.CBDailyAllStaff.Location = New System.Drawing.Point(3, 19)
        Me.CBDailyAllStaff.Name = "CBDailyAllStaff"
        Me.CBDailyAllStaff.Size = New System.Drawing.Size(235, 23)
        Me.CBDailyAllStaff.TabIndex = 5
        Me.CBDailyAllStaff.Text = "Daily Schedule for All Staff (One Day)"
        Me.CBSessionSummary.Location = New System.Drawing.Point(596, 38)
        Me.CBSessionSummary.Name = "CBSessionSummary"
        Me.CBSessionSummary.Size = New System.Drawing.Size(124, 23)
        Me.CBSessionSummary.TabIndex = 7
        Me.CBSessionSummary.Text = "Session Summary"
        Me.CBReportClassRoster.Location = New System.Drawing.Point(213, 57)
        Me.CBReportClassRoster.Name = "CBReportClassRoster"
        Me.CBReportClassRoster.Size = New System.Drawing.Size(229, 23)
        Me.CBReportClassRoster.TabIndex = 9
        Me.CBReportClassRoster.Text = "Class Roster by Date Range"
        Me.CBReportSessionsByTrainer.Location = New System.Drawing.Point(3, 57)
        Me.CBReportSessionsByTrainer.Name = "CBReportSessionsByTrainer"
        Me.CBReportSessionsByTrainer.Size = New System.Drawing.Size(185, 23)
        Me.CBReportSessionsByTrainer.TabIndex = 8
        Me.CBReportSessionsByTrainer.Text = "Sessions by Trainer"
        Me.CmReportEndDate.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.CmReportEndDate.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.CmReportEndDate.Location = New System.Drawing.Point(356, 18)
        Me.CmReportEndDate.Name = "CmReportEndDate"
        Me.CmReportEndDate.Size = New System.Drawing.Size(100, 20)
        Me.CmReportEndDate.TabIndex = 7
        Me.CmReportStartDate.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.CmReportStartDate.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.CmReportStartDate.Location = New System.Drawing.Point(180, 18)
        Me.CmReportStartDate.Name = "CmReportStartDate"
        Me.CmReportStartDate.Size = New System.Drawing.Size(100, 20)
        Me.CmReportStartDate.TabIndex = 6
        Me.Label69.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label69.Location = New System.Drawing.Point(286, 19)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(64, 18)
        Me.Label69.TabIndex = 9
        Me.Label69.Text = "Report End:"
        Me.Label68.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label68.Location = New System.Drawing.Point(108, 19)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(70, 18)
        Me.Label68.TabIndex = 8
        Me.Label68.Text = "Report Start:"
        Me.CBReportCover.Location = New System.Drawing.Point(6, 17)
        Me.CBReportCover.Name = "CBReportCover"
        Me.CBReportCover.Size = New System.Drawing.Size(89, 18)
        Me.CBReportCover.TabIndex = 0
        Me.CBReportCover.Text = "Cover Page"
        Me.UltraTabPageControl5.Controls.Add(Me.pnlInvoices)
        Me.UltraTabPageControl5.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl5.Name = "UltraTabPageControl5"
        Me.UltraTabPageControl5.Padding = New System.Windows.Forms.Padding(2)
        Me.UltraTabPageControl5.Size = New System.Drawing.Size(778, 526)
        Me.pnlInvoices.BackColor = System.Drawing.SystemColors.Control
        Me.pnlInvoices.BackgroundImage = My.Resources.ManageRes.BGTile_Stripe
        Me.pnlInvoices.Controls.Add(Me.PBExportInvoice)
        Me.pnlInvoices.Controls.Add(Me.PBMakePayment)
        Me.pnlInvoices.Controls.Add(Me.PBPrintBatchEnvelope)
        Me.pnlInvoices.Controls.Add(Me.GroupBox6)
        Me.pnlInvoices.Controls.Add(Me.PBGenerateInvoice)
        Me.pnlInvoices.Controls.Add(Me.GRClientPurchases)
        Me.pnlInvoices.Controls.Add(Me.GroupBox1)
        Me.pnlInvoices.Controls.Add(Me.GroupBox14)
        Me.pnlInvoices.Controls.Add(Me.PBGenerateInvoices)
        Me.pnlInvoices.Controls.Add(Me.PBInvoiceHelp)
        Me.pnlInvoices.Controls.Add(Me.LInvoiceStatus)
        Me.pnlInvoices.Controls.Add(Me.PBInvoiceView)
        Me.pnlInvoices.Controls.Add(Me.PBInvoiceReprint)
        Me.pnlInvoices.Controls.Add(Me.GRInvoices)
        Me.pnlInvoices.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlInvoices.Location = New System.Drawing.Point(2, 2)
        Me.pnlInvoices.Name = "pnlInvoices"
        Me.pnlInvoices.Size = New System.Drawing.Size(774, 522)
        Me.pnlInvoices.TabIndex = 0
        Me.PBExportInvoice.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.PBExportInvoice.BackColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.PBExportInvoice.Image = My.Resources.ManageRes._95X30_export_invoice
        Me.PBExportInvoice.Location = New System.Drawing.Point(339, 429)
        Me.PBExportInvoice.Name = "PBExportInvoice"
        Me.PBExportInvoice.Size = New System.Drawing.Size(95, 35)
        Me.PBExportInvoice.TabIndex = 8
        Me.PBExportInvoice.UseVisualStyleBackColor = False
        Me.PBMakePayment.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.PBMakePayment.BackColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.PBMakePayment.Image = My.Resources.ManageRes._95X30_make_payment
        Me.PBMakePayment.Location = New System.Drawing.Point(544, 429)
        Me.PBMakePayment.Name = "PBMakePayment"
        Me.PBMakePayment.Size = New System.Drawing.Size(95, 35)
        Me.PBMakePayment.TabIndex = 10
        Me.PBMakePayment.UseVisualStyleBackColor = False
        Me.PBPrintBatchEnvelope.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.PBPrintBatchEnvelope.BackColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.PBPrintBatchEnvelope.Image = My.Resources.ManageRes._95X30_print_envelope
        Me.PBPrintBatchEnvelope.Location = New System.Drawing.Point(442, 429)
        Me.PBPrintBatchEnvelope.Name = "PBPrintBatchEnvelope"
        Me.PBPrintBatchEnvelope.Size = New System.Drawing.Size(95, 35)
        Me.PBPrintBatchEnvelope.TabIndex = 9
        Me.PBPrintBatchEnvelope.UseVisualStyleBackColor = False
        Me.GroupBox6.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.GroupBox6.Controls.Add(Me.CBInvoiceDoNotPrint)
        Me.GroupBox6.Controls.Add(Me.CBInvoiceEnvelopes)
        Me.GroupBox6.Controls.Add(Me.CBInvoiceDuplicate)
        Me.GroupBox6.Location = New System.Drawing.Point(521, 58)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(232, 92)
        Me.GroupBox6.TabIndex = 3
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "Invoice Print Options:"
        Me.CBInvoiceDoNotPrint.Location = New System.Drawing.Point(6, 65)
        Me.CBInvoiceDoNotPrint.Name = "CBInvoiceDoNotPrint"
        Me.CBInvoiceDoNotPrint.Size = New System.Drawing.Size(220, 18)
        Me.CBInvoiceDoNotPrint.TabIndex = 2
        Me.CBInvoiceDoNotPrint.Text = "Do Not Print when Generating Invoices"
        Me.CBInvoiceEnvelopes.Location = New System.Drawing.Point(6, 19)
        Me.CBInvoiceEnvelopes.Name = "CBInvoiceEnvelopes"
        Me.CBInvoiceEnvelopes.Size = New System.Drawing.Size(138, 16)
        Me.CBInvoiceEnvelopes.TabIndex = 0
        Me.CBInvoiceEnvelopes.Text = "Print Envelopes"
        Me.CBInvoiceDuplicate.Location = New System.Drawing.Point(6, 41)
        Me.CBInvoiceDuplicate.Name = "CBInvoiceDuplicate"
        Me.CBInvoiceDuplicate.Size = New System.Drawing.Size(171, 18)
        Me.CBInvoiceDuplicate.TabIndex = 1
        Me.CBInvoiceDuplicate.Text = "Print all Invoices in Duplicate"
        Me.PBGenerateInvoice.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.PBGenerateInvoice.BackColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.PBGenerateInvoice.Image = My.Resources.ManageRes._95X30_generateandprint_invoice
        Me.PBGenerateInvoice.Location = New System.Drawing.Point(390, 170)
        Me.PBGenerateInvoice.Name = "PBGenerateInvoice"
        Me.PBGenerateInvoice.Size = New System.Drawing.Size(95, 35)
        Me.PBGenerateInvoice.TabIndex = 2
        Me.PBGenerateInvoice.UseVisualStyleBackColor = False
        Me.GRClientPurchases.AllowUpdate = False
        Me.GRClientPurchases.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.GRClientPurchases.BackgroundImage = My.Resources.ManageRes.BlueStripeTile
        Me.GRClientPurchases.CaptionHeight = 17
        Me.GRClientPurchases.CaptionStyle = Style31
        Me.GRClientPurchases.CollapseColor = System.Drawing.Color.Black
        Me.GRClientPurchases.EditorStyle = Style32
        Me.GRClientPurchases.EvenRowStyle = Style33
        Me.GRClientPurchases.ExpandColor = System.Drawing.Color.Black
        Me.GRClientPurchases.FilterBarStyle = Style34
        Me.GRClientPurchases.FooterStyle = Style35
        Me.GRClientPurchases.GroupByCaption = "Drag a column header here to group by that column"
        Me.GRClientPurchases.GroupStyle = Style36
        Me.GRClientPurchases.HeadingStyle = Style37
        Me.GRClientPurchases.HighLightRowStyle = Style38
        Me.GRClientPurchases.Images.Add(CType(resources.GetObject("GRClientPurchases.Images"), System.Drawing.Image))
        Me.GRClientPurchases.InactiveStyle = Style39
        Me.GRClientPurchases.Location = New System.Drawing.Point(263, 12)
        Me.GRClientPurchases.MarqueeStyle = C1.Win.C1TrueDBGrid.MarqueeEnum.DottedCellBorder
        Me.GRClientPurchases.Name = "GRClientPurchases"
        Me.GRClientPurchases.OddRowStyle = Style40
        Me.GRClientPurchases.PreviewInfo.Location = New System.Drawing.Point(0, 0)
        Me.GRClientPurchases.PreviewInfo.Size = New System.Drawing.Size(0, 0)
        Me.GRClientPurchases.PreviewInfo.ZoomFactor = 75.0R
        Me.GRClientPurchases.PrintInfo.PageSettings = CType(resources.GetObject("GRClientPurchases.PrintInfo.PageSettings"), System.Drawing.Printing.PageSettings)
        Me.GRClientPurchases.RecordSelectorStyle = Style41
        Me.GRClientPurchases.RecordSelectorWidth = 17
        Me.GRClientPurchases.RowDivider.Color = System.Drawing.Color.DarkGray
        Me.GRClientPurchases.RowDivider.Style = C1.Win.C1TrueDBGrid.LineStyleEnum.Single
        Me.GRClientPurchases.RowHeight = 15
        Me.GRClientPurchases.RowSubDividerColor = System.Drawing.Color.DarkGray
        Me.GRClientPurchases.SelectedStyle = Style42
        Me.GRClientPurchases.Size = New System.Drawing.Size(249, 152)
        Me.GRClientPurchases.Style = Style43
        Me.GRClientPurchases.TabIndex = 0
        Me.GRClientPurchases.Text = "C1TrueDBGrid4"
        Me.GRClientPurchases.PropBag = resources.GetString("GRClientPurchases.PropBag")
        Me.GroupBox1.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.GroupBox1.Controls.Add(Me.PBPrintAllInvoices)
        Me.GroupBox1.Controls.Add(Me.EnInvoicesDays)
        Me.GroupBox1.Controls.Add(Me.Label40)
        Me.GroupBox1.Controls.Add(Me.RBOverdueDays)
        Me.GroupBox1.Controls.Add(Me.RBInvoiceOverdue)
        Me.GroupBox1.Location = New System.Drawing.Point(115, 466)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(542, 53)
        Me.GroupBox1.TabIndex = 11
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Print "
        Me.PBPrintAllInvoices.BackColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.PBPrintAllInvoices.Image = My.Resources.ManageRes._63X39_print
        Me.PBPrintAllInvoices.Location = New System.Drawing.Point(460, 13)
        Me.PBPrintAllInvoices.Name = "PBPrintAllInvoices"
        Me.PBPrintAllInvoices.Size = New System.Drawing.Size(65, 39)
        Me.PBPrintAllInvoices.TabIndex = 3
        Me.PBPrintAllInvoices.UseVisualStyleBackColor = False
        Me.EnInvoicesDays.Location = New System.Drawing.Point(366, 19)
        Me.EnInvoicesDays.Maximum = New Decimal(New Integer() {365, 0, 0, 0})
        Me.EnInvoicesDays.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.EnInvoicesDays.Name = "EnInvoicesDays"
        Me.EnInvoicesDays.Size = New System.Drawing.Size(46, 20)
        Me.EnInvoicesDays.TabIndex = 2
        Me.EnInvoicesDays.Value = New Decimal(New Integer() {30, 0, 0, 0})
        Me.Label40.Location = New System.Drawing.Point(416, 23)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(38, 17)
        Me.Label40.TabIndex = 4
        Me.Label40.Text = "days."
        Me.RBOverdueDays.Location = New System.Drawing.Point(135, 22)
        Me.RBOverdueDays.Name = "RBOverdueDays"
        Me.RBOverdueDays.Size = New System.Drawing.Size(251, 18)
        Me.RBOverdueDays.TabIndex = 1
        Me.RBOverdueDays.Text = "All Overdue Invoices not printed in the last "
        Me.RBInvoiceOverdue.Checked = True
        Me.RBInvoiceOverdue.Location = New System.Drawing.Point(10, 22)
        Me.RBInvoiceOverdue.Name = "RBInvoiceOverdue"
        Me.RBInvoiceOverdue.Size = New System.Drawing.Size(133, 18)
        Me.RBInvoiceOverdue.TabIndex = 0
        Me.RBInvoiceOverdue.TabStop = True
        Me.RBInvoiceOverdue.Text = "All Overdue Invoices"
        Me.GroupBox14.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.GroupBox14.Controls.Add(Me.CmEndInvoice)
        Me.GroupBox14.Controls.Add(Me.CmStartInvoice)
        Me.GroupBox14.Controls.Add(Me.RBPast)
        Me.GroupBox14.Controls.Add(Me.RBOverdue)
        Me.GroupBox14.Controls.Add(Me.RBOutstanding)
        Me.GroupBox14.Controls.Add(Me.Label92)
        Me.GroupBox14.Location = New System.Drawing.Point(124, 208)
        Me.GroupBox14.Name = "GroupBox14"
        Me.GroupBox14.Size = New System.Drawing.Size(526, 46)
        Me.GroupBox14.TabIndex = 4
        Me.GroupBox14.TabStop = False
        Me.GroupBox14.Text = "Invoice Search Options:"
        Me.CmEndInvoice.AllowNull = False
        Me.CmEndInvoice.AutoSelect = False
        Me.CmEndInvoice.AutoSelectionUpdate = True
        Me.CmEndInvoice.DateButtons.Add(DateButton9)
        Me.CmEndInvoice.Format = "M/d/yyyy"
        Me.CmEndInvoice.Location = New System.Drawing.Point(420, 19)
        Me.CmEndInvoice.Name = "CmEndInvoice"
        Me.CmEndInvoice.NonAutoSizeHeight = 21
        Me.CmEndInvoice.Size = New System.Drawing.Size(94, 21)
        Me.CmEndInvoice.TabIndex = 12
        Me.CmEndInvoice.Value = New Date(2007, 2, 20, 0, 0, 0, 0)
        Me.CmStartInvoice.AllowNull = False
        Me.CmStartInvoice.AutoSelect = False
        Me.CmStartInvoice.AutoSelectionUpdate = True
        Me.CmStartInvoice.DateButtons.Add(DateButton10)
        Me.CmStartInvoice.Format = "M/d/yyyy"
        Me.CmStartInvoice.Location = New System.Drawing.Point(304, 19)
        Me.CmStartInvoice.Name = "CmStartInvoice"
        Me.CmStartInvoice.NonAutoSizeHeight = 21
        Me.CmStartInvoice.Size = New System.Drawing.Size(94, 21)
        Me.CmStartInvoice.TabIndex = 11
        Me.CmStartInvoice.Value = New Date(2007, 2, 20, 0, 0, 0, 0)
        Me.RBPast.Location = New System.Drawing.Point(200, 22)
        Me.RBPast.Name = "RBPast"
        Me.RBPast.Size = New System.Drawing.Size(140, 18)
        Me.RBPast.TabIndex = 2
        Me.RBPast.Text = "All Invoices from "
        Me.RBOverdue.Location = New System.Drawing.Point(120, 22)
        Me.RBOverdue.Name = "RBOverdue"
        Me.RBOverdue.Size = New System.Drawing.Size(74, 18)
        Me.RBOverdue.TabIndex = 1
        Me.RBOverdue.Text = "Overdue"
        Me.RBOutstanding.Checked = True
        Me.RBOutstanding.Location = New System.Drawing.Point(10, 22)
        Me.RBOutstanding.Name = "RBOutstanding"
        Me.RBOutstanding.Size = New System.Drawing.Size(102, 18)
        Me.RBOutstanding.TabIndex = 0
        Me.RBOutstanding.TabStop = True
        Me.RBOutstanding.Text = "All Outstanding"
        Me.Label92.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label92.BackColor = System.Drawing.Color.Transparent
        Me.Label92.Location = New System.Drawing.Point(400, 22)
        Me.Label92.Name = "Label92"
        Me.Label92.Size = New System.Drawing.Size(21, 18)
        Me.Label92.TabIndex = 67
        Me.Label92.Text = "to"
        Me.PBGenerateInvoices.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.PBGenerateInvoices.BackColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.PBGenerateInvoices.Image = My.Resources.ManageRes._95X30_generateandprint_invoices
        Me.PBGenerateInvoices.Location = New System.Drawing.Point(289, 170)
        Me.PBGenerateInvoices.Name = "PBGenerateInvoices"
        Me.PBGenerateInvoices.Size = New System.Drawing.Size(95, 35)
        Me.PBGenerateInvoices.TabIndex = 1
        Me.PBGenerateInvoices.UseVisualStyleBackColor = False
        Me.PBInvoiceHelp.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PBInvoiceHelp.BackColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.PBInvoiceHelp.Image = My.Resources.ManageRes._63X39_help
        Me.PBInvoiceHelp.Location = New System.Drawing.Point(701, 479)
        Me.PBInvoiceHelp.Name = "PBInvoiceHelp"
        Me.PBInvoiceHelp.Size = New System.Drawing.Size(65, 39)
        Me.PBInvoiceHelp.TabIndex = 12
        Me.PBInvoiceHelp.UseVisualStyleBackColor = False
        Me.LInvoiceStatus.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.LInvoiceStatus.BackColor = System.Drawing.Color.Transparent
        Me.LInvoiceStatus.Location = New System.Drawing.Point(518, 13)
        Me.LInvoiceStatus.Name = "LInvoiceStatus"
        Me.LInvoiceStatus.Size = New System.Drawing.Size(253, 18)
        Me.LInvoiceStatus.TabIndex = 66
        Me.LInvoiceStatus.Text = "There are 10 ungenerated invoices."
        Me.PBInvoiceView.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.PBInvoiceView.BackColor = System.Drawing.Color.Transparent
        Me.PBInvoiceView.Image = My.Resources.ManageRes._95X30_view_invoice
        Me.PBInvoiceView.Location = New System.Drawing.Point(237, 429)
        Me.PBInvoiceView.Name = "PBInvoiceView"
        Me.PBInvoiceView.Size = New System.Drawing.Size(94, 35)
        Me.PBInvoiceView.TabIndex = 7
        Me.PBInvoiceView.UseVisualStyleBackColor = False
        Me.PBInvoiceReprint.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.PBInvoiceReprint.BackColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.PBInvoiceReprint.Image = My.Resources.ManageRes._95X30_reprint_invoice
        Me.PBInvoiceReprint.Location = New System.Drawing.Point(135, 429)
        Me.PBInvoiceReprint.Margin = New System.Windows.Forms.Padding(0)
        Me.PBInvoiceReprint.Name = "PBInvoiceReprint"
        Me.PBInvoiceReprint.Size = New System.Drawing.Size(93, 35)
        Me.PBInvoiceReprint.TabIndex = 6
        Me.PBInvoiceReprint.UseVisualStyleBackColor = False
        Me.GRInvoices.AllowUpdate = False
        Me.GRInvoices.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.GRInvoices.BackgroundImage = My.Resources.ManageRes.BlueStripeTile
        Me.GRInvoices.CaptionHeight = 17
        Me.GRInvoices.CaptionStyle = Style46
        Me.GRInvoices.CollapseColor = System.Drawing.Color.Black
        Me.GRInvoices.EditorStyle = Style47
        Me.GRInvoices.EvenRowStyle = Style48
        Me.GRInvoices.ExpandColor = System.Drawing.Color.Black
        Me.GRInvoices.FilterBarStyle = Style49
        Me.GRInvoices.FooterStyle = Style50
        Me.GRInvoices.GroupByCaption = "Drag a column header here to group by that column"
        Me.GRInvoices.GroupStyle = Style51
        Me.GRInvoices.HeadingStyle = Style52
        Me.GRInvoices.HighLightRowStyle = Style53
        Me.GRInvoices.Images.Add(CType(resources.GetObject("GRInvoices.Images"), System.Drawing.Image))
        Me.GRInvoices.InactiveStyle = Style54
        Me.GRInvoices.Location = New System.Drawing.Point(56, 260)
        Me.GRInvoices.MarqueeStyle = C1.Win.C1TrueDBGrid.MarqueeEnum.DottedCellBorder
        Me.GRInvoices.Name = "GRInvoices"
        Me.GRInvoices.OddRowStyle = Style55
        Me.GRInvoices.PreviewInfo.Location = New System.Drawing.Point(0, 0)
        Me.GRInvoices.PreviewInfo.Size = New System.Drawing.Size(0, 0)
        Me.GRInvoices.PreviewInfo.ZoomFactor = 75.0R
        Me.GRInvoices.PrintInfo.PageSettings = CType(resources.GetObject("GRInvoices.PrintInfo.PageSettings"), System.Drawing.Printing.PageSettings)
        Me.GRInvoices.RecordSelectorStyle = Style56
        Me.GRInvoices.RecordSelectorWidth = 17
        Me.GRInvoices.RowDivider.Color = System.Drawing.Color.DarkGray
        Me.GRInvoices.RowDivider.Style = C1.Win.C1TrueDBGrid.LineStyleEnum.Single
        Me.GRInvoices.RowHeight = 15
        Me.GRInvoices.RowSubDividerColor = System.Drawing.Color.DarkGray
        Me.GRInvoices.SelectedStyle = Style57
        Me.GRInvoices.Size = New System.Drawing.Size(663, 151)
        Me.GRInvoices.Style = Style58
        Me.GRInvoices.TabIndex = 5
        Me.GRInvoices.Text = "C1TrueDBGrid4"
        Me.GRInvoices.PropBag = resources.GetString("GRInvoices.PropBag")
        Me.UltraTabPageControl17.Controls.Add(Me.pnlRevenueSummary)
        Me.UltraTabPageControl17.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl17.Name = "UltraTabPageControl17"
        Me.UltraTabPageControl17.Size = New System.Drawing.Size(778, 526)
        Me.pnlRevenueSummary.BackColor = System.Drawing.SystemColors.Control
        Me.pnlRevenueSummary.BackgroundImage = My.Resources.ManageRes.BGTile_Stripe
        Me.pnlRevenueSummary.Controls.Add(Me.PBPrintPayment)
        Me.pnlRevenueSummary.Controls.Add(Me.PBViewPayment)
        Me.pnlRevenueSummary.Controls.Add(Me.GroupBox19)
        Me.pnlRevenueSummary.Controls.Add(Me.PBDeletePayment)
        Me.pnlRevenueSummary.Controls.Add(Me.PBEditPayment)
        Me.pnlRevenueSummary.Controls.Add(Me.GRPayments)
        Me.pnlRevenueSummary.Controls.Add(Me.PBAddPayment)
        Me.pnlRevenueSummary.Controls.Add(Me.PBPaymentHelp)
        Me.pnlRevenueSummary.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlRevenueSummary.Location = New System.Drawing.Point(0, 0)
        Me.pnlRevenueSummary.Name = "pnlRevenueSummary"
        Me.pnlRevenueSummary.Size = New System.Drawing.Size(778, 526)
        Me.pnlRevenueSummary.TabIndex = 68
        Me.PBPrintPayment.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.PBPrintPayment.BackColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.PBPrintPayment.Image = My.Resources.ManageRes._63X39_print
        Me.PBPrintPayment.Location = New System.Drawing.Point(321, 484)
        Me.PBPrintPayment.Name = "PBPrintPayment"
        Me.PBPrintPayment.Size = New System.Drawing.Size(65, 39)
        Me.PBPrintPayment.TabIndex = 5
        Me.PBPrintPayment.UseVisualStyleBackColor = False
        Me.PBViewPayment.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.PBViewPayment.BackColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.PBViewPayment.Image = My.Resources.ManageRes._63X39_view
        Me.PBViewPayment.Location = New System.Drawing.Point(393, 484)
        Me.PBViewPayment.Name = "PBViewPayment"
        Me.PBViewPayment.Size = New System.Drawing.Size(65, 39)
        Me.PBViewPayment.TabIndex = 6
        Me.PBViewPayment.UseVisualStyleBackColor = False
        Me.GroupBox19.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.GroupBox19.Controls.Add(Me.PBPaymentSearch)
        Me.GroupBox19.Controls.Add(Me.LRevenue)
        Me.GroupBox19.Controls.Add(Me.Label73)
        Me.GroupBox19.Controls.Add(Me.EnPaymentEnd)
        Me.GroupBox19.Controls.Add(Me.EnPaymentStart)
        Me.GroupBox19.Controls.Add(Me.Label2)
        Me.GroupBox19.Controls.Add(Me.Label65)
        Me.GroupBox19.Location = New System.Drawing.Point(196, 13)
        Me.GroupBox19.Name = "GroupBox19"
        Me.GroupBox19.Size = New System.Drawing.Size(386, 74)
        Me.GroupBox19.TabIndex = 0
        Me.GroupBox19.TabStop = False
        Me.GroupBox19.Text = "Revenue Summary Date Range:"
        Me.PBPaymentSearch.BackColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.PBPaymentSearch.Image = My.Resources.ManageRes._63X39_search
        Me.PBPaymentSearch.Location = New System.Drawing.Point(302, 16)
        Me.PBPaymentSearch.Name = "PBPaymentSearch"
        Me.PBPaymentSearch.Size = New System.Drawing.Size(65, 39)
        Me.PBPaymentSearch.TabIndex = 2
        Me.PBPaymentSearch.UseVisualStyleBackColor = False
        Me.LRevenue.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LRevenue.ForeColor = System.Drawing.Color.Black
        Me.LRevenue.Location = New System.Drawing.Point(220, 52)
        Me.LRevenue.Name = "LRevenue"
        Me.LRevenue.Size = New System.Drawing.Size(88, 16)
        Me.LRevenue.TabIndex = 74
        Me.LRevenue.Text = "$49.95"
        Me.Label73.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label73.Location = New System.Drawing.Point(14, 52)
        Me.Label73.Name = "Label73"
        Me.Label73.Size = New System.Drawing.Size(200, 16)
        Me.Label73.TabIndex = 73
        Me.Label73.Text = "Total Revenue for Time Period:"
        Me.Label73.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.EnPaymentEnd.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.EnPaymentEnd.Location = New System.Drawing.Point(178, 25)
        Me.EnPaymentEnd.Name = "EnPaymentEnd"
        Me.EnPaymentEnd.Size = New System.Drawing.Size(100, 20)
        Me.EnPaymentEnd.TabIndex = 1
        Me.EnPaymentStart.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.EnPaymentStart.Location = New System.Drawing.Point(44, 25)
        Me.EnPaymentStart.Name = "EnPaymentStart"
        Me.EnPaymentStart.Size = New System.Drawing.Size(100, 20)
        Me.EnPaymentStart.TabIndex = 0
        Me.Label2.Location = New System.Drawing.Point(150, 29)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(64, 18)
        Me.Label2.TabIndex = 69
        Me.Label2.Text = "End:"
        Me.Label65.Location = New System.Drawing.Point(14, 29)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(70, 18)
        Me.Label65.TabIndex = 68
        Me.Label65.Text = "Start:"
        Me.PBDeletePayment.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.PBDeletePayment.BackColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.PBDeletePayment.Image = My.Resources.ManageRes._95X30_delete_payment
        Me.PBDeletePayment.Location = New System.Drawing.Point(443, 446)
        Me.PBDeletePayment.Name = "PBDeletePayment"
        Me.PBDeletePayment.Size = New System.Drawing.Size(96, 32)
        Me.PBDeletePayment.TabIndex = 4
        Me.PBDeletePayment.UseVisualStyleBackColor = False
        Me.PBEditPayment.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.PBEditPayment.BackColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.PBEditPayment.Image = My.Resources.ManageRes._95X30_edit_payment
        Me.PBEditPayment.Location = New System.Drawing.Point(341, 446)
        Me.PBEditPayment.Name = "PBEditPayment"
        Me.PBEditPayment.Size = New System.Drawing.Size(96, 32)
        Me.PBEditPayment.TabIndex = 3
        Me.PBEditPayment.UseVisualStyleBackColor = False
        Me.GRPayments.AllowUpdate = False
        Me.GRPayments.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.GRPayments.BackgroundImage = My.Resources.ManageRes.BlueStripeTile
        Me.GRPayments.CaptionHeight = 17
        Me.GRPayments.CaptionStyle = Style59
        Me.GRPayments.CollapseColor = System.Drawing.Color.Black
        Me.GRPayments.EditorStyle = Style60
        Me.GRPayments.EvenRowStyle = Style61
        Me.GRPayments.ExpandColor = System.Drawing.Color.Black
        Me.GRPayments.FilterBarStyle = Style62
        Me.GRPayments.FooterStyle = Style63
        Me.GRPayments.GroupByCaption = "Drag a column header here to group by that column"
        Me.GRPayments.GroupStyle = Style64
        Me.GRPayments.HeadingStyle = Style65
        Me.GRPayments.HighLightRowStyle = Style66
        Me.GRPayments.Images.Add(CType(resources.GetObject("GRPayments.Images"), System.Drawing.Image))
        Me.GRPayments.InactiveStyle = Style67
        Me.GRPayments.Location = New System.Drawing.Point(177, 93)
        Me.GRPayments.MarqueeStyle = C1.Win.C1TrueDBGrid.MarqueeEnum.DottedCellBorder
        Me.GRPayments.Name = "GRPayments"
        Me.GRPayments.OddRowStyle = Style68
        Me.GRPayments.PreviewInfo.Location = New System.Drawing.Point(0, 0)
        Me.GRPayments.PreviewInfo.Size = New System.Drawing.Size(0, 0)
        Me.GRPayments.PreviewInfo.ZoomFactor = 75.0R
        Me.GRPayments.PrintInfo.PageSettings = CType(resources.GetObject("GRPayments.PrintInfo.PageSettings"), System.Drawing.Printing.PageSettings)
        Me.GRPayments.RecordSelectorStyle = Style69
        Me.GRPayments.RecordSelectorWidth = 17
        Me.GRPayments.RowDivider.Color = System.Drawing.Color.DarkGray
        Me.GRPayments.RowDivider.Style = C1.Win.C1TrueDBGrid.LineStyleEnum.Single
        Me.GRPayments.RowHeight = 15
        Me.GRPayments.RowSubDividerColor = System.Drawing.Color.DarkGray
        Me.GRPayments.SelectedStyle = Style70
        Me.GRPayments.Size = New System.Drawing.Size(425, 330)
        Me.GRPayments.Style = Style71
        Me.GRPayments.TabIndex = 1
        Me.GRPayments.Text = "C1TrueDBGrid2"
        Me.GRPayments.PropBag = resources.GetString("GRPayments.PropBag")
        Me.PBAddPayment.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.PBAddPayment.BackColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.PBAddPayment.Image = My.Resources.ManageRes._95X30_add_payment
        Me.PBAddPayment.Location = New System.Drawing.Point(239, 446)
        Me.PBAddPayment.Name = "PBAddPayment"
        Me.PBAddPayment.Size = New System.Drawing.Size(96, 32)
        Me.PBAddPayment.TabIndex = 2
        Me.PBAddPayment.UseVisualStyleBackColor = False
        Me.PBPaymentHelp.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PBPaymentHelp.BackColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.PBPaymentHelp.Image = My.Resources.ManageRes._63X39_help
        Me.PBPaymentHelp.Location = New System.Drawing.Point(703, 477)
        Me.PBPaymentHelp.Name = "PBPaymentHelp"
        Me.PBPaymentHelp.Size = New System.Drawing.Size(65, 39)
        Me.PBPaymentHelp.TabIndex = 7
        Me.PBPaymentHelp.UseVisualStyleBackColor = False
        Me.UltraTabPageControl4.Controls.Add(Me.pnlRegister)
        Me.UltraTabPageControl4.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl4.Name = "UltraTabPageControl4"
        Me.UltraTabPageControl4.Padding = New System.Windows.Forms.Padding(2)
        Me.UltraTabPageControl4.Size = New System.Drawing.Size(778, 526)
        Me.pnlRegister.BackColor = System.Drawing.SystemColors.Control
        Me.pnlRegister.BackgroundImage = My.Resources.ManageRes.BGTile_Stripe
        Me.pnlRegister.Controls.Add(Me.GroupBox2)
        Me.pnlRegister.Controls.Add(Me.LRegClient)
        Me.pnlRegister.Controls.Add(Me.PBRegClientSearch)
        Me.pnlRegister.Controls.Add(Me.PBRegComplete)
        Me.pnlRegister.Controls.Add(Me.EnRegPaid)
        Me.pnlRegister.Controls.Add(Me.CBRegDup)
        Me.pnlRegister.Controls.Add(Me.Label94)
        Me.pnlRegister.Controls.Add(Me.PBRegCredit)
        Me.pnlRegister.Controls.Add(Me.LRegOwed)
        Me.pnlRegister.Controls.Add(Me.Label74)
        Me.pnlRegister.Controls.Add(Me.PBRegCustom)
        Me.pnlRegister.Controls.Add(Me.PBRegRemove)
        Me.pnlRegister.Controls.Add(Me.PBRegPurchase)
        Me.pnlRegister.Controls.Add(Me.GRRegister)
        Me.pnlRegister.Controls.Add(Me.PBRegisterHelp)
        Me.pnlRegister.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlRegister.Location = New System.Drawing.Point(2, 2)
        Me.pnlRegister.Name = "pnlRegister"
        Me.pnlRegister.Size = New System.Drawing.Size(774, 522)
        Me.pnlRegister.TabIndex = 1
        Me.GroupBox2.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.GroupBox2.Controls.Add(Me.GCreditCard)
        Me.GroupBox2.Controls.Add(Me.GCheck)
        Me.GroupBox2.Controls.Add(Me.RBCreditCard)
        Me.GroupBox2.Controls.Add(Me.RBCheck)
        Me.GroupBox2.Controls.Add(Me.RBCash)
        Me.GroupBox2.Location = New System.Drawing.Point(218, 380)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(339, 91)
        Me.GroupBox2.TabIndex = 8
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Paid via:"
        Me.GCreditCard.Controls.Add(Me.RBOther)
        Me.GCreditCard.Controls.Add(Me.RBDiscover)
        Me.GCreditCard.Controls.Add(Me.RBVisa)
        Me.GCreditCard.Controls.Add(Me.RBMasterCard)
        Me.GCreditCard.Controls.Add(Me.RBAmex)
        Me.GCreditCard.Location = New System.Drawing.Point(7, 43)
        Me.GCreditCard.Name = "GCreditCard"
        Me.GCreditCard.Size = New System.Drawing.Size(325, 42)
        Me.GCreditCard.TabIndex = 3
        Me.GCreditCard.TabStop = False
        Me.GCreditCard.Text = "Credit Card Type:"
        Me.GCreditCard.Visible = False
        Me.RBOther.AutoSize = True
        Me.RBOther.Location = New System.Drawing.Point(267, 15)
        Me.RBOther.Name = "RBOther"
        Me.RBOther.Size = New System.Drawing.Size(51, 17)
        Me.RBOther.TabIndex = 4
        Me.RBOther.Text = "Other"
        Me.RBOther.UseVisualStyleBackColor = True
        Me.RBDiscover.AutoSize = True
        Me.RBDiscover.Location = New System.Drawing.Point(194, 15)
        Me.RBDiscover.Name = "RBDiscover"
    End Sub

End Class
