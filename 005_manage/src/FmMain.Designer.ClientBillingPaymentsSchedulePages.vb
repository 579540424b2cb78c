Partial Public Class FmMain
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FmMain))
        Dim Style41 As C1.Win.C1TrueDBGrid.Style = New C1.Win.C1TrueDBGrid.Style
        Dim Style42 As C1.Win.C1TrueDBGrid.Style = New C1.Win.C1TrueDBGrid.Style
        Dim Style43 As C1.Win.C1TrueDBGrid.Style = New C1.Win.C1TrueDBGrid.Style
        Dim Style44 As C1.Win.C1TrueDBGrid.Style = New C1.Win.C1TrueDBGrid.Style
        Dim Style45 As C1.Win.C1TrueDBGrid.Style = New C1.Win.C1TrueDBGrid.Style
        Dim Style46 As C1.Win.C1TrueDBGrid.Style = New C1.Win.C1TrueDBGrid.Style
        Dim Style47 As C1.Win.C1TrueDBGrid.Style = New C1.Win.C1TrueDBGrid.Style
        Dim Style48 As C1.Win.C1TrueDBGrid.Style = New C1.Win.C1TrueDBGrid.Style
        Dim Style49 As C1.Win.C1TrueDBGrid.Style = New C1.Win.C1TrueDBGrid.Style
        Dim Style50 As C1.Win.C1TrueDBGrid.Style = New C1.Win.C1TrueDBGrid.Style
        Dim Style51 As C1.Win.C1TrueDBGrid.Style = New C1.Win.C1TrueDBGrid.Style
        Dim Style52 As C1.Win.C1TrueDBGrid.Style = New C1.Win.C1TrueDBGrid.Style
        Dim Style53 As C1.Win.C1TrueDBGrid.Style = New C1.Win.C1TrueDBGrid.Style
        Dim Style55 As C1.Win.C1TrueDBGrid.Style = New C1.Win.C1TrueDBGrid.Style
        Dim Style56 As C1.Win.C1TrueDBGrid.Style = New C1.Win.C1TrueDBGrid.Style
        Dim Style57 As C1.Win.C1TrueDBGrid.Style = New C1.Win.C1TrueDBGrid.Style
        Dim Style58 As C1.Win.C1TrueDBGrid.Style = New C1.Win.C1TrueDBGrid.Style
        Dim Style59 As C1.Win.C1TrueDBGrid.Style = New C1.Win.C1TrueDBGrid.Style
        Dim Style60 As C1.Win.C1TrueDBGrid.Style = New C1.Win.C1TrueDBGrid.Style
        Dim Style61 As C1.Win.C1TrueDBGrid.Style = New C1.Win.C1TrueDBGrid.Style
        Dim Style62 As C1.Win.C1TrueDBGrid.Style = New C1.Win.C1TrueDBGrid.Style
        Dim Style63 As C1.Win.C1TrueDBGrid.Style = New C1.Win.C1TrueDBGrid.Style
        Dim Style64 As C1.Win.C1TrueDBGrid.Style = New C1.Win.C1TrueDBGrid.Style
        Dim Style65 As C1.Win.C1TrueDBGrid.Style = New C1.Win.C1TrueDBGrid.Style
        Dim Style66 As C1.Win.C1TrueDBGrid.Style = New C1.Win.C1TrueDBGrid.Style
        Dim Style67 As C1.Win.C1TrueDBGrid.Style = New C1.Win.C1TrueDBGrid.Style
        Dim Style68 As C1.Win.C1TrueDBGrid.Style = New C1.Win.C1TrueDBGrid.Style
        Dim Style69 As C1.Win.C1TrueDBGrid.Style = New C1.Win.C1TrueDBGrid.Style
        Dim Style70 As C1.Win.C1TrueDBGrid.Style = New C1.Win.C1TrueDBGrid.Style
        Dim Style71 As C1.Win.C1TrueDBGrid.Style = New C1.Win.C1TrueDBGrid.Style
        Dim Style72 As C1.Win.C1TrueDBGrid.Style = New C1.Win.C1TrueDBGrid.Style
        Dim Style73 As C1.Win.C1TrueDBGrid.Style = New C1.Win.C1TrueDBGrid.Style
        Dim Style1 As C1.Win.C1TrueDBGrid.Style = New C1.Win.C1TrueDBGrid.Style
        Dim Style2 As C1.Win.C1TrueDBGrid.Style = New C1.Win.C1TrueDBGrid.Style
        Dim Style3 As C1.Win.C1TrueDBGrid.Style = New C1.Win.C1TrueDBGrid.Style
        Dim Style4 As C1.Win.C1TrueDBGrid.Style = New C1.Win.C1TrueDBGrid.Style
        Dim Style5 As C1.Win.C1TrueDBGrid.Style = New C1.Win.C1TrueDBGrid.Style
        Dim Style6 As C1.Win.C1TrueDBGrid.Style = New C1.Win.C1TrueDBGrid.Style
        Dim Style7 As C1.Win.C1TrueDBGrid.Style = New C1.Win.C1TrueDBGrid.Style
        Dim Style8 As C1.Win.C1TrueDBGrid.Style = New C1.Win.C1TrueDBGrid.Style
        Dim Style9 As C1.Win.C1TrueDBGrid.Style = New C1.Win.C1TrueDBGrid.Style
        Dim Style10 As C1.Win.C1TrueDBGrid.Style = New C1.Win.C1TrueDBGrid.Style
        Dim Style11 As C1.Win.C1TrueDBGrid.Style = New C1.Win.C1TrueDBGrid.Style
        Dim Style12 As C1.Win.C1TrueDBGrid.Style = New C1.Win.C1TrueDBGrid.Style
        Dim Style13 As C1.Win.C1TrueDBGrid.Style = New C1.Win.C1TrueDBGrid.Style
        Dim Style14 As C1.Win.C1TrueDBGrid.Style = New C1.Win.C1TrueDBGrid.Style
        Dim Style15 As C1.Win.C1TrueDBGrid.Style = New C1.Win.C1TrueDBGrid.Style
        Dim Style16 As C1.Win.C1TrueDBGrid.Style = New C1.Win.C1TrueDBGrid.Style
        Dim Style17 As C1.Win.C1TrueDBGrid.Style = New C1.Win.C1TrueDBGrid.Style
        Dim Style18 As C1.Win.C1TrueDBGrid.Style = New C1.Win.C1TrueDBGrid.Style
        Dim Style19 As C1.Win.C1TrueDBGrid.Style = New C1.Win.C1TrueDBGrid.Style
        Dim Style20 As C1.Win.C1TrueDBGrid.Style = New C1.Win.C1TrueDBGrid.Style
        Dim DateButton7 As Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton = New Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton
        Dim DateButton8 As Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton = New Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton
        Dim Style21 As C1.Win.C1TrueDBGrid.Style = New C1.Win.C1TrueDBGrid.Style
        Dim Style22 As C1.Win.C1TrueDBGrid.Style = New C1.Win.C1TrueDBGrid.Style
        Dim Style23 As C1.Win.C1TrueDBGrid.Style = New C1.Win.C1TrueDBGrid.Style
        Dim Style24 As C1.Win.C1TrueDBGrid.Style = New C1.Win.C1TrueDBGrid.Style
        Dim Style25 As C1.Win.C1TrueDBGrid.Style = New C1.Win.C1TrueDBGrid.Style
        Dim Style26 As C1.Win.C1TrueDBGrid.Style = New C1.Win.C1TrueDBGrid.Style
        Dim Style27 As C1.Win.C1TrueDBGrid.Style = New C1.Win.C1TrueDBGrid.Style
        Dim Style28 As C1.Win.C1TrueDBGrid.Style = New C1.Win.C1TrueDBGrid.Style
        Dim Style29 As C1.Win.C1TrueDBGrid.Style = New C1.Win.C1TrueDBGrid.Style
        Dim Style30 As C1.Win.C1TrueDBGrid.Style = New C1.Win.C1TrueDBGrid.Style
        Dim Style31 As C1.Win.C1TrueDBGrid.Style = New C1.Win.C1TrueDBGrid.Style
        Dim Style32 As C1.Win.C1TrueDBGrid.Style = New C1.Win.C1TrueDBGrid.Style
        Dim Style33 As C1.Win.C1TrueDBGrid.Style = New C1.Win.C1TrueDBGrid.Style
        '
        'PBClientAddCredit
        '
        Me.PBClientAddCredit.BackColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.PBClientAddCredit.Image = My.Resources.ManageRes._95X30_add_credit
        Me.PBClientAddCredit.Location = New System.Drawing.Point(381, 210)
        Me.PBClientAddCredit.Name = "PBClientAddCredit"
        Me.PBClientAddCredit.Size = New System.Drawing.Size(96, 32)
        Me.PBClientAddCredit.TabIndex = 5
        Me.PBClientAddCredit.UseVisualStyleBackColor = False
        '
        'LClientTotal
        '
        Me.LClientTotal.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.LClientTotal.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LClientTotal.Location = New System.Drawing.Point(555, 213)
        Me.LClientTotal.Name = "LClientTotal"
        Me.LClientTotal.Size = New System.Drawing.Size(76, 16)
        Me.LClientTotal.TabIndex = 68
        Me.LClientTotal.Text = "$0.00"
        Me.LClientTotal.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label113
        '
        Me.Label113.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label113.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label113.Location = New System.Drawing.Point(477, 213)
        Me.Label113.Name = "Label113"
        Me.Label113.Size = New System.Drawing.Size(79, 36)
        Me.Label113.TabIndex = 67
        Me.Label113.Text = "Total Before Tax:"
        Me.Label113.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'PBClientCustomItem
        '
        Me.PBClientCustomItem.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.PBClientCustomItem.BackColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.PBClientCustomItem.Image = My.Resources.ManageRes._95X30_custom_line_item
        Me.PBClientCustomItem.Location = New System.Drawing.Point(279, 210)
        Me.PBClientCustomItem.Name = "PBClientCustomItem"
        Me.PBClientCustomItem.Size = New System.Drawing.Size(96, 32)
        Me.PBClientCustomItem.TabIndex = 4
        Me.PBClientCustomItem.UseVisualStyleBackColor = False
        '
        'LClientDaysOverdue
        '
        Me.LClientDaysOverdue.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.LClientDaysOverdue.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LClientDaysOverdue.Location = New System.Drawing.Point(106, 56)
        Me.LClientDaysOverdue.Name = "LClientDaysOverdue"
        Me.LClientDaysOverdue.Size = New System.Drawing.Size(88, 16)
        Me.LClientDaysOverdue.TabIndex = 65
        Me.LClientDaysOverdue.Text = "5"
        '
        'Label112
        '
        Me.Label112.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label112.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label112.Location = New System.Drawing.Point(4, 56)
        Me.Label112.Name = "Label112"
        Me.Label112.Size = New System.Drawing.Size(100, 16)
        Me.Label112.TabIndex = 64
        Me.Label112.Text = "Days Overdue:"
        Me.Label112.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'PBClientViewInvoice
        '
        Me.PBClientViewInvoice.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.PBClientViewInvoice.BackColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.PBClientViewInvoice.Image = My.Resources.ManageRes._95X30_view_invoice
        Me.PBClientViewInvoice.Location = New System.Drawing.Point(128, 411)
        Me.PBClientViewInvoice.Name = "PBClientViewInvoice"
        Me.PBClientViewInvoice.Size = New System.Drawing.Size(96, 32)
        Me.PBClientViewInvoice.TabIndex = 11
        Me.PBClientViewInvoice.UseVisualStyleBackColor = False
        '
        'PBClientReprintInvoice
        '
        Me.PBClientReprintInvoice.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.PBClientReprintInvoice.BackColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.PBClientReprintInvoice.Image = My.Resources.ManageRes._95X30_reprint_invoice
        Me.PBClientReprintInvoice.Location = New System.Drawing.Point(29, 411)
        Me.PBClientReprintInvoice.Name = "PBClientReprintInvoice"
        Me.PBClientReprintInvoice.Size = New System.Drawing.Size(96, 32)
        Me.PBClientReprintInvoice.TabIndex = 10
        Me.PBClientReprintInvoice.UseVisualStyleBackColor = False
        '
        'PBClientGenerateInvoice
        '
        Me.PBClientGenerateInvoice.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.PBClientGenerateInvoice.BackColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.PBClientGenerateInvoice.Image = My.Resources.ManageRes._95X30_generateandprint_invoice
        Me.PBClientGenerateInvoice.Location = New System.Drawing.Point(300, 245)
        Me.PBClientGenerateInvoice.Name = "PBClientGenerateInvoice"
        Me.PBClientGenerateInvoice.Size = New System.Drawing.Size(96, 32)
        Me.PBClientGenerateInvoice.TabIndex = 6
        Me.PBClientGenerateInvoice.UseVisualStyleBackColor = False
        '
        'PBClientHelp2
        '
        Me.PBClientHelp2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PBClientHelp2.BackColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.PBClientHelp2.Image = My.Resources.ManageRes._63X39_help
        Me.PBClientHelp2.Location = New System.Drawing.Point(626, 424)
        Me.PBClientHelp2.Name = "PBClientHelp2"
        Me.PBClientHelp2.Size = New System.Drawing.Size(65, 39)
        Me.PBClientHelp2.TabIndex = 15
        Me.PBClientHelp2.UseVisualStyleBackColor = False
        '
        'PBClientRemoveItem
        '
        Me.PBClientRemoveItem.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.PBClientRemoveItem.BackColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.PBClientRemoveItem.Image = My.Resources.ManageRes._96X32_remove_product
        Me.PBClientRemoveItem.Location = New System.Drawing.Point(178, 210)
        Me.PBClientRemoveItem.Name = "PBClientRemoveItem"
        Me.PBClientRemoveItem.Size = New System.Drawing.Size(96, 32)
        Me.PBClientRemoveItem.TabIndex = 3
        Me.PBClientRemoveItem.UseVisualStyleBackColor = False
        '
        'PBClientPurchaseItem
        '
        Me.PBClientPurchaseItem.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.PBClientPurchaseItem.BackColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.PBClientPurchaseItem.Image = My.Resources.ManageRes._96X32_add_product
        Me.PBClientPurchaseItem.Location = New System.Drawing.Point(77, 210)
        Me.PBClientPurchaseItem.Name = "PBClientPurchaseItem"
        Me.PBClientPurchaseItem.Size = New System.Drawing.Size(95, 30)
        Me.PBClientPurchaseItem.TabIndex = 2
        Me.PBClientPurchaseItem.UseVisualStyleBackColor = False
        '
        'LClientOverdue
        '
        Me.LClientOverdue.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.LClientOverdue.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LClientOverdue.Location = New System.Drawing.Point(105, 34)
        Me.LClientOverdue.Name = "LClientOverdue"
        Me.LClientOverdue.Size = New System.Drawing.Size(88, 16)
        Me.LClientOverdue.TabIndex = 6
        Me.LClientOverdue.Text = "$0.00"
        '
        'Label114
        '
        Me.Label114.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label114.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label114.Location = New System.Drawing.Point(4, 34)
        Me.Label114.Name = "Label114"
        Me.Label114.Size = New System.Drawing.Size(100, 16)
        Me.Label114.TabIndex = 5
        Me.Label114.Text = "Amount Overdue:"
        Me.Label114.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LClientOwed
        '
        Me.LClientOwed.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.LClientOwed.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LClientOwed.ForeColor = System.Drawing.Color.Red
        Me.LClientOwed.Location = New System.Drawing.Point(106, 12)
        Me.LClientOwed.Name = "LClientOwed"
        Me.LClientOwed.Size = New System.Drawing.Size(88, 16)
        Me.LClientOwed.TabIndex = 1
        Me.LClientOwed.Text = "$49.95"
        '
        'Label117
        '
        Me.Label117.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label117.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label117.Location = New System.Drawing.Point(12, 12)
        Me.Label117.Name = "Label117"
        Me.Label117.Size = New System.Drawing.Size(92, 16)
        Me.Label117.TabIndex = 0
        Me.Label117.Text = "Amount Owed:"
        Me.Label117.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'GRClientPurchaseInformation
        '
        Me.GRClientPurchaseInformation.AllowUpdate = False
        Me.GRClientPurchaseInformation.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.GRClientPurchaseInformation.BackColor = System.Drawing.SystemColors.Control
        Me.GRClientPurchaseInformation.BackgroundImage = My.Resources.ManageRes.BlueStripeTile
        Me.GRClientPurchaseInformation.CaptionHeight = 17
        Me.GRClientPurchaseInformation.CaptionStyle = Style41
        Me.GRClientPurchaseInformation.CollapseColor = System.Drawing.Color.Black
        Me.GRClientPurchaseInformation.EditorStyle = Style42
        Me.GRClientPurchaseInformation.EvenRowStyle = Style43
        Me.GRClientPurchaseInformation.ExpandColor = System.Drawing.Color.Black
        Me.GRClientPurchaseInformation.FilterBarStyle = Style44
        Me.GRClientPurchaseInformation.FooterStyle = Style45
        Me.GRClientPurchaseInformation.GroupByCaption = "Drag a column header here to group by that column"
        Me.GRClientPurchaseInformation.GroupStyle = Style46
        Me.GRClientPurchaseInformation.HeadingStyle = Style47
        Me.GRClientPurchaseInformation.HighLightRowStyle = Style48
        Me.GRClientPurchaseInformation.Images.Add(CType(resources.GetObject("GRClientPurchaseInformation.Images"), System.Drawing.Image))
        Me.GRClientPurchaseInformation.InactiveStyle = Style49
        Me.GRClientPurchaseInformation.Location = New System.Drawing.Point(84, 78)
        Me.GRClientPurchaseInformation.MarqueeStyle = C1.Win.C1TrueDBGrid.MarqueeEnum.DottedCellBorder
        Me.GRClientPurchaseInformation.Name = "GRClientPurchaseInformation"
        Me.GRClientPurchaseInformation.OddRowStyle = Style50
        Me.GRClientPurchaseInformation.PreviewInfo.Location = New System.Drawing.Point(0, 0)
        Me.GRClientPurchaseInformation.PreviewInfo.Size = New System.Drawing.Size(0, 0)
        Me.GRClientPurchaseInformation.PreviewInfo.ZoomFactor = 75
        Me.GRClientPurchaseInformation.PrintInfo.PageSettings = CType(resources.GetObject("GRClientPurchaseInformation.PrintInfo.PageSettings"), System.Drawing.Printing.PageSettings)
        Me.GRClientPurchaseInformation.RecordSelectorStyle = Style51
        Me.GRClientPurchaseInformation.RecordSelectorWidth = 17
        Me.GRClientPurchaseInformation.RowDivider.Color = System.Drawing.Color.DarkGray
        Me.GRClientPurchaseInformation.RowDivider.Style = C1.Win.C1TrueDBGrid.LineStyleEnum.Single
        Me.GRClientPurchaseInformation.RowHeight = 15
        Me.GRClientPurchaseInformation.RowSubDividerColor = System.Drawing.Color.DarkGray
        Me.GRClientPurchaseInformation.SelectedStyle = Style52
        Me.GRClientPurchaseInformation.Size = New System.Drawing.Size(532, 132)
        Me.GRClientPurchaseInformation.Style = Style53
        Me.GRClientPurchaseInformation.TabIndex = 1
        Me.GRClientPurchaseInformation.Text = "GRPurchaseInformation"
        Me.GRClientPurchaseInformation.PropBag = resources.GetString("GRClientPurchaseInformation.PropBag")
        '
        'GRClientInvoices
        '
        Me.GRClientInvoices.AllowUpdate = False
        Me.GRClientInvoices.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.GRClientInvoices.BackgroundImage = My.Resources.ManageRes.BlueStripeTile
        Me.GRClientInvoices.CaptionHeight = 17
        Me.GRClientInvoices.CaptionStyle = Style55
        Me.GRClientInvoices.CollapseColor = System.Drawing.Color.Black
        Me.GRClientInvoices.EditorStyle = Style56
        Me.GRClientInvoices.EvenRowStyle = Style57
        Me.GRClientInvoices.ExpandColor = System.Drawing.Color.Black
        Me.GRClientInvoices.FilterBarStyle = Style58
        Me.GRClientInvoices.FooterStyle = Style59
        Me.GRClientInvoices.GroupByCaption = "Drag a column header here to group by that column"
        Me.GRClientInvoices.GroupStyle = Style60
        Me.GRClientInvoices.HeadingStyle = Style61
        Me.GRClientInvoices.HighLightRowStyle = Style62
        Me.GRClientInvoices.Images.Add(CType(resources.GetObject("GRClientInvoices.Images"), System.Drawing.Image))
        Me.GRClientInvoices.InactiveStyle = Style63
        Me.GRClientInvoices.Location = New System.Drawing.Point(87, 278)
        Me.GRClientInvoices.MarqueeStyle = C1.Win.C1TrueDBGrid.MarqueeEnum.DottedCellBorder
        Me.GRClientInvoices.Name = "GRClientInvoices"
        Me.GRClientInvoices.OddRowStyle = Style64
        Me.GRClientInvoices.PreviewInfo.Location = New System.Drawing.Point(0, 0)
        Me.GRClientInvoices.PreviewInfo.Size = New System.Drawing.Size(0, 0)
        Me.GRClientInvoices.PreviewInfo.ZoomFactor = 75
        Me.GRClientInvoices.PrintInfo.PageSettings = CType(resources.GetObject("GRClientInvoices.PrintInfo.PageSettings"), System.Drawing.Printing.PageSettings)
        Me.GRClientInvoices.RecordSelectorStyle = Style65
        Me.GRClientInvoices.RecordSelectorWidth = 17
        Me.GRClientInvoices.RowDivider.Color = System.Drawing.Color.DarkGray
        Me.GRClientInvoices.RowDivider.Style = C1.Win.C1TrueDBGrid.LineStyleEnum.Single
        Me.GRClientInvoices.RowHeight = 15
        Me.GRClientInvoices.RowSubDividerColor = System.Drawing.Color.DarkGray
        Me.GRClientInvoices.SelectedStyle = Style66
        Me.GRClientInvoices.Size = New System.Drawing.Size(523, 131)
        Me.GRClientInvoices.Style = Style67
        Me.GRClientInvoices.TabIndex = 9
        Me.GRClientInvoices.Text = "C1TrueDBGrid2"
        Me.GRClientInvoices.PropBag = resources.GetString("GRClientInvoices.PropBag")
        '
        'Label97
        '
        Me.Label97.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label97.Location = New System.Drawing.Point(106, 56)
        Me.Label97.Name = "Label97"
        Me.Label97.Size = New System.Drawing.Size(88, 16)
        Me.Label97.TabIndex = 65
        Me.Label97.Text = "$0.00"
        '
        'Label98
        '
        Me.Label98.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label98.Location = New System.Drawing.Point(4, 56)
        Me.Label98.Name = "Label98"
        Me.Label98.Size = New System.Drawing.Size(100, 16)
        Me.Label98.TabIndex = 64
        Me.Label98.Text = "Days Overdue:"
        '
        'Label99
        '
        Me.Label99.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label99.Location = New System.Drawing.Point(105, 34)
        Me.Label99.Name = "Label99"
        Me.Label99.Size = New System.Drawing.Size(88, 16)
        Me.Label99.TabIndex = 6
        Me.Label99.Text = "$0.00"
        '
        'Label100
        '
        Me.Label100.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label100.Location = New System.Drawing.Point(4, 34)
        Me.Label100.Name = "Label100"
        Me.Label100.Size = New System.Drawing.Size(100, 16)
        Me.Label100.TabIndex = 5
        Me.Label100.Text = "Amount Overdue:"
        '
        'Label102
        '
        Me.Label102.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label102.Location = New System.Drawing.Point(106, 12)
        Me.Label102.Name = "Label102"
        Me.Label102.Size = New System.Drawing.Size(88, 16)
        Me.Label102.TabIndex = 1
        Me.Label102.Text = "$49.95"
        '
        'Label103
        '
        Me.Label103.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label103.Location = New System.Drawing.Point(12, 12)
        Me.Label103.Name = "Label103"
        Me.Label103.Size = New System.Drawing.Size(92, 16)
        Me.Label103.TabIndex = 0
        Me.Label103.Text = "Amount Owed:"
        '
        'Label35
        '
        Me.Label35.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.Location = New System.Drawing.Point(106, 56)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(88, 16)
        Me.Label35.TabIndex = 65
        Me.Label35.Text = "$0.00"
        '
        'Label70
        '
        Me.Label70.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label70.Location = New System.Drawing.Point(4, 56)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(100, 16)
        Me.Label70.TabIndex = 64
        Me.Label70.Text = "Days Overdue:"
        '
        'Label37
        '
        Me.Label37.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label37.Location = New System.Drawing.Point(105, 34)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(88, 16)
        Me.Label37.TabIndex = 6
        Me.Label37.Text = "$0.00"
        '
        'Label36
        '
        Me.Label36.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label36.Location = New System.Drawing.Point(4, 34)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(100, 16)
        Me.Label36.TabIndex = 5
        Me.Label36.Text = "Amount Overdue:"
        '
        'GrSessions
        '
        Me.GrSessions.CaptionHeight = 17
        Me.GrSessions.CaptionStyle = Style68
        Me.GrSessions.CollapseColor = System.Drawing.Color.Black
        Me.GrSessions.EditorStyle = Style69
        Me.GrSessions.EvenRowStyle = Style70
        Me.GrSessions.ExpandColor = System.Drawing.Color.Black
        Me.GrSessions.FilterBarStyle = Style71
        Me.GrSessions.FooterStyle = Style72
        Me.GrSessions.GroupByCaption = "Drag a column header here to group by that column"
        Me.GrSessions.GroupStyle = Style73
        Me.GrSessions.HeadingStyle = Style1
        Me.GrSessions.HighLightRowStyle = Style2
        Me.GrSessions.Images.Add(CType(resources.GetObject("GrSessions.Images"), System.Drawing.Image))
        Me.GrSessions.InactiveStyle = Style3
        Me.GrSessions.Location = New System.Drawing.Point(190, 80)
        Me.GrSessions.MarqueeStyle = C1.Win.C1TrueDBGrid.MarqueeEnum.DottedCellBorder
        Me.GrSessions.Name = "GrSessions"
        Me.GrSessions.OddRowStyle = Style4
        Me.GrSessions.PreviewInfo.Location = New System.Drawing.Point(0, 0)
        Me.GrSessions.PreviewInfo.Size = New System.Drawing.Size(0, 0)
        Me.GrSessions.PreviewInfo.ZoomFactor = 75
        Me.GrSessions.PrintInfo.PageSettings = CType(resources.GetObject("GrSessions.PrintInfo.PageSettings"), System.Drawing.Printing.PageSettings)
        Me.GrSessions.RecordSelectors = False
        Me.GrSessions.RecordSelectorStyle = Style5
        Me.GrSessions.RecordSelectorWidth = 17
        Me.GrSessions.RowDivider.Color = System.Drawing.Color.DarkGray
        Me.GrSessions.RowDivider.Style = C1.Win.C1TrueDBGrid.LineStyleEnum.Single
        Me.GrSessions.RowHeight = 15
        Me.GrSessions.RowSubDividerColor = System.Drawing.Color.DarkGray
        Me.GrSessions.SelectedStyle = Style6
        Me.GrSessions.Size = New System.Drawing.Size(402, 98)
        Me.GrSessions.Style = Style7
        Me.GrSessions.TabIndex = 4
        Me.GrSessions.Text = "C1TrueDBGrid1"
        Me.GrSessions.PropBag = resources.GetString("GrSessions.PropBag")
        '
        'Label33
        '
        Me.Label33.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.Location = New System.Drawing.Point(106, 12)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(88, 16)
        Me.Label33.TabIndex = 1
        Me.Label33.Text = "$49.95"
        '
        'Label32
        '
        Me.Label32.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.Location = New System.Drawing.Point(12, 12)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(92, 16)
        Me.Label32.TabIndex = 0
        Me.Label32.Text = "Amount Owed:"
        '
        'UltraTabPageControl16
        '
        Me.UltraTabPageControl16.Controls.Add(Me.pnlClientPayment)
        Me.UltraTabPageControl16.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl16.Name = "UltraTabPageControl16"
        Me.UltraTabPageControl16.Size = New System.Drawing.Size(697, 466)
        '
        'pnlClientPayment
        '
        Me.pnlClientPayment.BackColor = System.Drawing.SystemColors.Control
        Me.pnlClientPayment.BackgroundImage = My.Resources.ManageRes.BGTile_Stripe
        Me.pnlClientPayment.Controls.Add(Me.PBPrintClientPayment)
        Me.pnlClientPayment.Controls.Add(Me.PBViewClientPayment)
        Me.pnlClientPayment.Controls.Add(Me.PBDeleteClientPayment)
        Me.pnlClientPayment.Controls.Add(Me.PBEditClientPayment)
        Me.pnlClientPayment.Controls.Add(Me.GRClientPayments)
        Me.pnlClientPayment.Controls.Add(Me.PBAddClientPayment)
        Me.pnlClientPayment.Controls.Add(Me.LClientPOverdue)
        Me.pnlClientPayment.Controls.Add(Me.Label122)
        Me.pnlClientPayment.Controls.Add(Me.PBClientHelp3)
        Me.pnlClientPayment.Controls.Add(Me.LClientPAmount)
        Me.pnlClientPayment.Controls.Add(Me.Label124)
        Me.pnlClientPayment.Controls.Add(Me.LClientPOwed)
        Me.pnlClientPayment.Controls.Add(Me.Label126)
        Me.pnlClientPayment.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlClientPayment.Location = New System.Drawing.Point(0, 0)
        Me.pnlClientPayment.Name = "pnlClientPayment"
        Me.pnlClientPayment.Size = New System.Drawing.Size(697, 466)
        Me.pnlClientPayment.TabIndex = 1
        '
        'PBPrintClientPayment
        '
        Me.PBPrintClientPayment.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.PBPrintClientPayment.BackColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.PBPrintClientPayment.Image = My.Resources.ManageRes._63X39_print
        Me.PBPrintClientPayment.Location = New System.Drawing.Point(279, 421)
        Me.PBPrintClientPayment.Name = "PBPrintClientPayment"
        Me.PBPrintClientPayment.Size = New System.Drawing.Size(65, 39)
        Me.PBPrintClientPayment.TabIndex = 4
        Me.PBPrintClientPayment.UseVisualStyleBackColor = False
        '
        'PBViewClientPayment
        '
        Me.PBViewClientPayment.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.PBViewClientPayment.BackColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.PBViewClientPayment.Image = My.Resources.ManageRes._63X39_view
        Me.PBViewClientPayment.Location = New System.Drawing.Point(351, 421)
        Me.PBViewClientPayment.Name = "PBViewClientPayment"
        Me.PBViewClientPayment.Size = New System.Drawing.Size(65, 39)
        Me.PBViewClientPayment.TabIndex = 5
        Me.PBViewClientPayment.UseVisualStyleBackColor = False
        '
        'PBDeleteClientPayment
        '
        Me.PBDeleteClientPayment.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.PBDeleteClientPayment.BackColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.PBDeleteClientPayment.Image = My.Resources.ManageRes._95X30_delete_payment
        Me.PBDeleteClientPayment.Location = New System.Drawing.Point(402, 375)
        Me.PBDeleteClientPayment.Name = "PBDeleteClientPayment"
        Me.PBDeleteClientPayment.Size = New System.Drawing.Size(96, 32)
        Me.PBDeleteClientPayment.TabIndex = 3
        Me.PBDeleteClientPayment.UseVisualStyleBackColor = False
        '
        'PBEditClientPayment
        '
        Me.PBEditClientPayment.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.PBEditClientPayment.BackColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.PBEditClientPayment.Image = My.Resources.ManageRes._95X30_edit_payment
        Me.PBEditClientPayment.Location = New System.Drawing.Point(300, 375)
        Me.PBEditClientPayment.Name = "PBEditClientPayment"
        Me.PBEditClientPayment.Size = New System.Drawing.Size(96, 32)
        Me.PBEditClientPayment.TabIndex = 2
        Me.PBEditClientPayment.UseVisualStyleBackColor = False
        '
        'GRClientPayments
        '
        Me.GRClientPayments.AllowUpdate = False
        Me.GRClientPayments.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.GRClientPayments.BackgroundImage = My.Resources.ManageRes.BlueStripeTile
        Me.GRClientPayments.CaptionHeight = 17
        Me.GRClientPayments.CaptionStyle = Style8
        Me.GRClientPayments.CollapseColor = System.Drawing.Color.Black
        Me.GRClientPayments.EditorStyle = Style9
        Me.GRClientPayments.EvenRowStyle = Style10
        Me.GRClientPayments.ExpandColor = System.Drawing.Color.Black
        Me.GRClientPayments.FilterBarStyle = Style11
        Me.GRClientPayments.FooterStyle = Style12
        Me.GRClientPayments.GroupByCaption = "Drag a column header here to group by that column"
        Me.GRClientPayments.GroupStyle = Style13
        Me.GRClientPayments.HeadingStyle = Style14
        Me.GRClientPayments.HighLightRowStyle = Style15
        Me.GRClientPayments.Images.Add(CType(resources.GetObject("GRClientPayments.Images"), System.Drawing.Image))
        Me.GRClientPayments.InactiveStyle = Style16
        Me.GRClientPayments.Location = New System.Drawing.Point(196, 78)
        Me.GRClientPayments.MarqueeStyle = C1.Win.C1TrueDBGrid.MarqueeEnum.DottedCellBorder
        Me.GRClientPayments.Name = "GRClientPayments"
        Me.GRClientPayments.OddRowStyle = Style17
        Me.GRClientPayments.PreviewInfo.Location = New System.Drawing.Point(0, 0)
        Me.GRClientPayments.PreviewInfo.Size = New System.Drawing.Size(0, 0)
        Me.GRClientPayments.PreviewInfo.ZoomFactor = 75
        Me.GRClientPayments.PrintInfo.PageSettings = CType(resources.GetObject("GRClientPayments.PrintInfo.PageSettings"), System.Drawing.Printing.PageSettings)
        Me.GRClientPayments.RecordSelectorStyle = Style18
        Me.GRClientPayments.RecordSelectorWidth = 17
        Me.GRClientPayments.RowDivider.Color = System.Drawing.Color.DarkGray
        Me.GRClientPayments.RowDivider.Style = C1.Win.C1TrueDBGrid.LineStyleEnum.Single
        Me.GRClientPayments.RowHeight = 15
        Me.GRClientPayments.RowSubDividerColor = System.Drawing.Color.DarkGray
        Me.GRClientPayments.SelectedStyle = Style19
        Me.GRClientPayments.Size = New System.Drawing.Size(304, 274)
        Me.GRClientPayments.Style = Style20
        Me.GRClientPayments.TabIndex = 0
        Me.GRClientPayments.Text = "C1TrueDBGrid2"
        Me.GRClientPayments.PropBag = resources.GetString("GRClientPayments.PropBag")
        '
        'PBAddClientPayment
        '
        Me.PBAddClientPayment.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.PBAddClientPayment.BackColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.PBAddClientPayment.Image = My.Resources.ManageRes._95X30_add_payment
        Me.PBAddClientPayment.Location = New System.Drawing.Point(198, 375)
        Me.PBAddClientPayment.Name = "PBAddClientPayment"
        Me.PBAddClientPayment.Size = New System.Drawing.Size(96, 32)
        Me.PBAddClientPayment.TabIndex = 1
        Me.PBAddClientPayment.UseVisualStyleBackColor = False
        '
        'LClientPOverdue
        '
        Me.LClientPOverdue.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.LClientPOverdue.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LClientPOverdue.Location = New System.Drawing.Point(106, 56)
        Me.LClientPOverdue.Name = "LClientPOverdue"
        Me.LClientPOverdue.Size = New System.Drawing.Size(88, 16)
        Me.LClientPOverdue.TabIndex = 65
        Me.LClientPOverdue.Text = "5"
        '
        'Label122
        '
        Me.Label122.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label122.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label122.Location = New System.Drawing.Point(4, 56)
        Me.Label122.Name = "Label122"
        Me.Label122.Size = New System.Drawing.Size(100, 16)
        Me.Label122.TabIndex = 64
        Me.Label122.Text = "Days Overdue:"
        Me.Label122.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'PBClientHelp3
        '
        Me.PBClientHelp3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PBClientHelp3.BackColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.PBClientHelp3.Image = My.Resources.ManageRes._63X39_help
        Me.PBClientHelp3.Location = New System.Drawing.Point(626, 421)
        Me.PBClientHelp3.Name = "PBClientHelp3"
        Me.PBClientHelp3.Size = New System.Drawing.Size(65, 39)
        Me.PBClientHelp3.TabIndex = 6
        Me.PBClientHelp3.UseVisualStyleBackColor = False
        '
        'LClientPAmount
        '
        Me.LClientPAmount.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.LClientPAmount.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LClientPAmount.Location = New System.Drawing.Point(105, 34)
        Me.LClientPAmount.Name = "LClientPAmount"
        Me.LClientPAmount.Size = New System.Drawing.Size(88, 16)
        Me.LClientPAmount.TabIndex = 6
        Me.LClientPAmount.Text = "$0.00"
        '
        'Label124
        '
        Me.Label124.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label124.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label124.Location = New System.Drawing.Point(4, 34)
        Me.Label124.Name = "Label124"
        Me.Label124.Size = New System.Drawing.Size(100, 16)
        Me.Label124.TabIndex = 5
        Me.Label124.Text = "Amount Overdue:"
        Me.Label124.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LClientPOwed
        '
        Me.LClientPOwed.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.LClientPOwed.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LClientPOwed.ForeColor = System.Drawing.Color.Red
        Me.LClientPOwed.Location = New System.Drawing.Point(106, 12)
        Me.LClientPOwed.Name = "LClientPOwed"
        Me.LClientPOwed.Size = New System.Drawing.Size(88, 16)
        Me.LClientPOwed.TabIndex = 1
        Me.LClientPOwed.Text = "$49.95"
        '
        'Label126
        '
        Me.Label126.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label126.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label126.Location = New System.Drawing.Point(12, 12)
        Me.Label126.Name = "Label126"
        Me.Label126.Size = New System.Drawing.Size(92, 16)
        Me.Label126.TabIndex = 0
        Me.Label126.Text = "Amount Owed:"
        Me.Label126.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'UltraTabPageControl7
        '
        Me.UltraTabPageControl7.Controls.Add(Me.pnlClientSchedule)
        Me.UltraTabPageControl7.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl7.Name = "UltraTabPageControl7"
        Me.UltraTabPageControl7.Size = New System.Drawing.Size(697, 466)
        '
        'pnlClientSchedule
        '
        Me.pnlClientSchedule.BackColor = System.Drawing.SystemColors.Control
        Me.pnlClientSchedule.BackgroundImage = My.Resources.ManageRes.BGTile_Stripe
        Me.pnlClientSchedule.Controls.Add(Me.GroupBox27)
        Me.pnlClientSchedule.Controls.Add(Me.Label105)
        Me.pnlClientSchedule.Controls.Add(Me.Label104)
        Me.pnlClientSchedule.Controls.Add(Me.CmClientEnd)
        Me.pnlClientSchedule.Controls.Add(Me.CmClientStart)
        Me.pnlClientSchedule.Controls.Add(Me.PBClientAddClass)
        Me.pnlClientSchedule.Controls.Add(Me.GRClientScheduleSummary)
        Me.pnlClientSchedule.Controls.Add(Me.PBClientSchDelete)
        Me.pnlClientSchedule.Controls.Add(Me.PBClientSchEdit)
        Me.pnlClientSchedule.Controls.Add(Me.PBClientSchAdd)
        Me.pnlClientSchedule.Controls.Add(Me.PBClientHelp4)
        Me.pnlClientSchedule.Controls.Add(Me.GRClientSchedule)
        Me.pnlClientSchedule.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlClientSchedule.Location = New System.Drawing.Point(0, 0)
        Me.pnlClientSchedule.Name = "pnlClientSchedule"
        Me.pnlClientSchedule.Size = New System.Drawing.Size(697, 466)
        Me.pnlClientSchedule.TabIndex = 0
        '
        'GroupBox27
        '
        Me.GroupBox27.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.GroupBox27.Controls.Add(Me.CBClientApptReport)
        Me.GroupBox27.Controls.Add(Me.CBClientScheduleReport)
        Me.GroupBox27.Controls.Add(Me.PBClientSchPrint)
        Me.GroupBox27.Controls.Add(Me.PBClientSchView)
        Me.GroupBox27.Location = New System.Drawing.Point(532, 178)
        Me.GroupBox27.Name = "GroupBox27"
        Me.GroupBox27.Size = New System.Drawing.Size(159, 124)
        Me.GroupBox27.TabIndex = 67
        Me.GroupBox27.TabStop = False
        Me.GroupBox27.Text = "Schedule Reports:"
        '
        'CBClientApptReport
        '
        Me.CBClientApptReport.AutoSize = True
        Me.CBClientApptReport.Location = New System.Drawing.Point(7, 44)
        Me.CBClientApptReport.Name = "CBClientApptReport"
        Me.CBClientApptReport.Size = New System.Drawing.Size(104, 17)
        Me.CBClientApptReport.TabIndex = 9
        Me.CBClientApptReport.Text = "Appointment List"
        Me.CBClientApptReport.UseVisualStyleBackColor = True
        '
        'CBClientScheduleReport
        '
        Me.CBClientScheduleReport.AutoSize = True
        Me.CBClientScheduleReport.Location = New System.Drawing.Point(7, 20)
        Me.CBClientScheduleReport.Name = "CBClientScheduleReport"
        Me.CBClientScheduleReport.Size = New System.Drawing.Size(106, 17)
        Me.CBClientScheduleReport.TabIndex = 8
        Me.CBClientScheduleReport.Text = "Schedule Report"
        Me.CBClientScheduleReport.UseVisualStyleBackColor = True
        '
        'PBClientSchPrint
        '
        Me.PBClientSchPrint.BackColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.PBClientSchPrint.Image = My.Resources.ManageRes._63X39_print
        Me.PBClientSchPrint.Location = New System.Drawing.Point(7, 67)
        Me.PBClientSchPrint.Name = "PBClientSchPrint"
        Me.PBClientSchPrint.Size = New System.Drawing.Size(65, 39)
        Me.PBClientSchPrint.TabIndex = 6
        Me.PBClientSchPrint.UseVisualStyleBackColor = False
        '
        'PBClientSchView
        '
        Me.PBClientSchView.BackColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.PBClientSchView.Image = My.Resources.ManageRes._63X39_view
        Me.PBClientSchView.Location = New System.Drawing.Point(88, 68)
        Me.PBClientSchView.Name = "PBClientSchView"
        Me.PBClientSchView.Size = New System.Drawing.Size(65, 39)
        Me.PBClientSchView.TabIndex = 7
        Me.PBClientSchView.UseVisualStyleBackColor = False
        '
        'Label105
        '
        Me.Label105.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label105.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label105.Location = New System.Drawing.Point(418, 8)
        Me.Label105.Name = "Label105"
        Me.Label105.Size = New System.Drawing.Size(26, 16)
        Me.Label105.TabIndex = 66
        Me.Label105.Text = "to"
        Me.Label105.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label104
        '
        Me.Label104.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label104.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label104.Location = New System.Drawing.Point(141, 8)
        Me.Label104.Name = "Label104"
        Me.Label104.Size = New System.Drawing.Size(171, 16)
        Me.Label104.TabIndex = 65
        Me.Label104.Text = "Show all Appointments from "
        Me.Label104.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'CmClientEnd
        '
        Me.CmClientEnd.AllowNull = False
        Me.CmClientEnd.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.CmClientEnd.AutoSelect = False
        Me.CmClientEnd.AutoSelectionUpdate = True
        Me.CmClientEnd.DateButtons.Add(DateButton7)
        Me.CmClientEnd.Format = "M/d/yyyy"
        Me.CmClientEnd.Location = New System.Drawing.Point(453, 3)
        Me.CmClientEnd.Name = "CmClientEnd"
        Me.CmClientEnd.NonAutoSizeHeight = 21
        Me.CmClientEnd.Size = New System.Drawing.Size(94, 21)
        Me.CmClientEnd.TabIndex = 10
        Me.CmClientEnd.Value = New Date(2007, 2, 20, 0, 0, 0, 0)
        '
        'CmClientStart
        '
        Me.CmClientStart.AllowNull = False
        Me.CmClientStart.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.CmClientStart.AutoSelect = False
        Me.CmClientStart.AutoSelectionUpdate = True
        Me.CmClientStart.DateButtons.Add(DateButton8)
        Me.CmClientStart.Format = "M/d/yyyy"
        Me.CmClientStart.Location = New System.Drawing.Point(318, 3)
        Me.CmClientStart.Name = "CmClientStart"
        Me.CmClientStart.NonAutoSizeHeight = 21
        Me.CmClientStart.Size = New System.Drawing.Size(94, 21)
        Me.CmClientStart.TabIndex = 9
        Me.CmClientStart.Value = New Date(2007, 2, 20, 0, 0, 0, 0)
        '
        'PBClientAddClass
        '
        Me.PBClientAddClass.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.PBClientAddClass.BackColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.PBClientAddClass.Image = My.Resources.ManageRes._63X39_add_to_class
        Me.PBClientAddClass.Location = New System.Drawing.Point(193, 415)
        Me.PBClientAddClass.Name = "PBClientAddClass"
        Me.PBClientAddClass.Size = New System.Drawing.Size(65, 39)
        Me.PBClientAddClass.TabIndex = 3
        Me.PBClientAddClass.UseVisualStyleBackColor = False
        '
        'GRClientScheduleSummary
        '
        Me.GRClientScheduleSummary.AllowUpdate = False
        Me.GRClientScheduleSummary.BackgroundImage = My.Resources.ManageRes.BlueStripeTile
        Me.GRClientScheduleSummary.CaptionHeight = 17
        Me.GRClientScheduleSummary.CaptionStyle = Style21
        Me.GRClientScheduleSummary.CollapseColor = System.Drawing.Color.Black
        Me.GRClientScheduleSummary.EditorStyle = Style22
        Me.GRClientScheduleSummary.EvenRowStyle = Style23
        Me.GRClientScheduleSummary.ExpandColor = System.Drawing.Color.Black
        Me.GRClientScheduleSummary.FilterBarStyle = Style24
        Me.GRClientScheduleSummary.FooterStyle = Style25
        Me.GRClientScheduleSummary.GroupByCaption = "Drag a column header here to group by that column"
        Me.GRClientScheduleSummary.GroupStyle = Style26
        Me.GRClientScheduleSummary.HeadingStyle = Style27
        Me.GRClientScheduleSummary.HighLightRowStyle = Style28
        Me.GRClientScheduleSummary.Images.Add(CType(resources.GetObject("GRClientScheduleSummary.Images"), System.Drawing.Image))
        Me.GRClientScheduleSummary.InactiveStyle = Style29
        Me.GRClientScheduleSummary.Location = New System.Drawing.Point(11, 30)
        Me.GRClientScheduleSummary.MarqueeStyle = C1.Win.C1TrueDBGrid.MarqueeEnum.DottedCellBorder
        Me.GRClientScheduleSummary.Name = "GRClientScheduleSummary"
        Me.GRClientScheduleSummary.OddRowStyle = Style30
        Me.GRClientScheduleSummary.PreviewInfo.Location = New System.Drawing.Point(0, 0)
        Me.GRClientScheduleSummary.PreviewInfo.Size = New System.Drawing.Size(0, 0)
        Me.GRClientScheduleSummary.PreviewInfo.ZoomFactor = 75
        Me.GRClientScheduleSummary.PrintInfo.PageSettings = CType(resources.GetObject("GRClientScheduleSummary.PrintInfo.PageSettings"), System.Drawing.Printing.PageSettings)
        Me.GRClientScheduleSummary.RecordSelectors = False
        Me.GRClientScheduleSummary.RecordSelectorStyle = Style31
        Me.GRClientScheduleSummary.RecordSelectorWidth = 17
        Me.GRClientScheduleSummary.RowDivider.Color = System.Drawing.Color.DarkGray
        Me.GRClientScheduleSummary.RowDivider.Style = C1.Win.C1TrueDBGrid.LineStyleEnum.Single
        Me.GRClientScheduleSummary.RowHeight = 15
        Me.GRClientScheduleSummary.RowSubDividerColor = System.Drawing.Color.DarkGray
        Me.GRClientScheduleSummary.SelectedStyle = Style32
        Me.GRClientScheduleSummary.Size = New System.Drawing.Size(683, 142)
        Me.GRClientScheduleSummary.Style = Style33
        Me.GRClientScheduleSummary.TabIndex = 0
        Me.GRClientScheduleSummary.Text = "C1TrueDBGrid1"
        Me.GRClientScheduleSummary.PropBag = resources.GetString("GRClientScheduleSummary.PropBag")
        '
        'PBClientSchDelete
        '
        Me.PBClientSchDelete.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.PBClientSchDelete.BackColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.PBClientSchDelete.Image = My.Resources.ManageRes._63X39_delete
        Me.PBClientSchDelete.Location = New System.Drawing.Point(357, 415)
        Me.PBClientSchDelete.Name = "PBClientSchDelete"
        Me.PBClientSchDelete.Size = New System.Drawing.Size(65, 39)
        Me.PBClientSchDelete.TabIndex = 5
        Me.PBClientSchDelete.UseVisualStyleBackColor = False
        '
        'PBClientSchEdit
        '
        Me.PBClientSchEdit.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.PBClientSchEdit.BackColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.PBClientSchEdit.Image = My.Resources.ManageRes._63X39_edit
        Me.PBClientSchEdit.Location = New System.Drawing.Point(275, 415)
        Me.PBClientSchEdit.Name = "PBClientSchEdit"
        Me.PBClientSchEdit.Size = New System.Drawing.Size(65, 39)
        Me.PBClientSchEdit.TabIndex = 4
        Me.PBClientSchEdit.UseVisualStyleBackColor = False
        '
        'PBClientSchAdd
        '
        Me.PBClientSchAdd.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.PBClientSchAdd.BackColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.PBClientSchAdd.Image = My.Resources.ManageRes._63X39_add_appointment
        Me.PBClientSchAdd.Location = New System.Drawing.Point(111, 415)
        Me.PBClientSchAdd.Name = "PBClientSchAdd"
        Me.PBClientSchAdd.Size = New System.Drawing.Size(65, 39)
        Me.PBClientSchAdd.TabIndex = 2
        Me.PBClientSchAdd.UseVisualStyleBackColor = False
        '
        'PBClientHelp4
        '
        Me.PBClientHelp4.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PBClientHelp4.BackColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(241, Byte), Integer))
    End Sub

End Class
