Partial Public Class FmMain
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart8()

        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FmMain))
        Dim Style82 As C1.Win.C1TrueDBGrid.Style = New C1.Win.C1TrueDBGrid.Style()
        Dim Style83 As C1.Win.C1TrueDBGrid.Style = New C1.Win.C1TrueDBGrid.Style()
        Dim Style84 As C1.Win.C1TrueDBGrid.Style = New C1.Win.C1TrueDBGrid.Style()
        Dim Style85 As C1.Win.C1TrueDBGrid.Style = New C1.Win.C1TrueDBGrid.Style()
        Dim Style86 As C1.Win.C1TrueDBGrid.Style = New C1.Win.C1TrueDBGrid.Style()
        Dim Style87 As C1.Win.C1TrueDBGrid.Style = New C1.Win.C1TrueDBGrid.Style()
        Dim Style88 As C1.Win.C1TrueDBGrid.Style = New C1.Win.C1TrueDBGrid.Style()
        Dim Style89 As C1.Win.C1TrueDBGrid.Style = New C1.Win.C1TrueDBGrid.Style()
        Dim Style90 As C1.Win.C1TrueDBGrid.Style = New C1.Win.C1TrueDBGrid.Style()
        Dim Style91 As C1.Win.C1TrueDBGrid.Style = New C1.Win.C1TrueDBGrid.Style()
        Dim Style92 As C1.Win.C1TrueDBGrid.Style = New C1.Win.C1TrueDBGrid.Style()
        Dim Style93 As C1.Win.C1TrueDBGrid.Style = New C1.Win.C1TrueDBGrid.Style()
        Dim Style94 As C1.Win.C1TrueDBGrid.Style = New C1.Win.C1TrueDBGrid.Style()
        Dim Appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance33 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraTab53 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab54 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab55 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab56 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab57 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab42 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab43 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab44 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim Appearance40 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance41 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance42 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraTab58 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab59 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab60 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim Appearance43 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraTab61 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim Appearance44 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraTab62 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab63 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim Appearance45 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraTab64 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Me.RBDiscover.Size = New System.Drawing.Size(67, 17)
        Me.RBDiscover.TabIndex = 3
        Me.RBDiscover.Text = "Discover"
        Me.RBDiscover.UseVisualStyleBackColor = True
        '
        'RBVisa
        '
        Me.RBVisa.AutoSize = True
        Me.RBVisa.Location = New System.Drawing.Point(143, 15)
        Me.RBVisa.Name = "RBVisa"
        Me.RBVisa.Size = New System.Drawing.Size(45, 17)
        Me.RBVisa.TabIndex = 2
        Me.RBVisa.Text = "Visa"
        Me.RBVisa.UseVisualStyleBackColor = True
        '
        'RBMasterCard
        '
        Me.RBMasterCard.AutoSize = True
        Me.RBMasterCard.Location = New System.Drawing.Point(60, 15)
        Me.RBMasterCard.Name = "RBMasterCard"
        Me.RBMasterCard.Size = New System.Drawing.Size(79, 17)
        Me.RBMasterCard.TabIndex = 1
        Me.RBMasterCard.Text = "MasterCard"
        Me.RBMasterCard.UseVisualStyleBackColor = True
        '
        'RBAmex
        '
        Me.RBAmex.AutoSize = True
        Me.RBAmex.Checked = True
        Me.RBAmex.Location = New System.Drawing.Point(5, 15)
        Me.RBAmex.Name = "RBAmex"
        Me.RBAmex.Size = New System.Drawing.Size(55, 17)
        Me.RBAmex.TabIndex = 0
        Me.RBAmex.TabStop = True
        Me.RBAmex.Text = "AMEX"
        Me.RBAmex.UseVisualStyleBackColor = True
        '
        'GCheck
        '
        Me.GCheck.Controls.Add(Me.EnCheckNumber)
        Me.GCheck.Controls.Add(Me.LCheckNumber)
        Me.GCheck.Location = New System.Drawing.Point(7, 43)
        Me.GCheck.Name = "GCheck"
        Me.GCheck.Size = New System.Drawing.Size(181, 42)
        Me.GCheck.TabIndex = 10
        Me.GCheck.TabStop = False
        Me.GCheck.Text = "Check Information:"
        Me.GCheck.Visible = False
        '
        'EnCheckNumber
        '
        Me.EnCheckNumber.Location = New System.Drawing.Point(95, 16)
        Me.EnCheckNumber.Name = "EnCheckNumber"
        Me.EnCheckNumber.Size = New System.Drawing.Size(75, 20)
        Me.EnCheckNumber.TabIndex = 2
        '
        'LCheckNumber
        '
        Me.LCheckNumber.AutoSize = True
        Me.LCheckNumber.Location = New System.Drawing.Point(8, 20)
        Me.LCheckNumber.Name = "LCheckNumber"
        Me.LCheckNumber.Size = New System.Drawing.Size(81, 13)
        Me.LCheckNumber.TabIndex = 9
        Me.LCheckNumber.Text = "Check Number:"
        Me.LCheckNumber.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'RBCreditCard
        '
        Me.RBCreditCard.AutoSize = True
        Me.RBCreditCard.Location = New System.Drawing.Point(133, 19)
        Me.RBCreditCard.Name = "RBCreditCard"
        Me.RBCreditCard.Size = New System.Drawing.Size(77, 17)
        Me.RBCreditCard.TabIndex = 2
        Me.RBCreditCard.Text = "Credit Card"
        Me.RBCreditCard.UseVisualStyleBackColor = True
        '
        'RBCheck
        '
        Me.RBCheck.AutoSize = True
        Me.RBCheck.Location = New System.Drawing.Point(71, 19)
        Me.RBCheck.Name = "RBCheck"
        Me.RBCheck.Size = New System.Drawing.Size(56, 17)
        Me.RBCheck.TabIndex = 1
        Me.RBCheck.Text = "Check"
        Me.RBCheck.UseVisualStyleBackColor = True
        '
        'RBCash
        '
        Me.RBCash.AutoSize = True
        Me.RBCash.Checked = True
        Me.RBCash.Location = New System.Drawing.Point(16, 19)
        Me.RBCash.Name = "RBCash"
        Me.RBCash.Size = New System.Drawing.Size(49, 17)
        Me.RBCash.TabIndex = 0
        Me.RBCash.TabStop = True
        Me.RBCash.Text = "Cash"
        Me.RBCash.UseVisualStyleBackColor = True
        '
        'LRegClient
        '
        Me.LRegClient.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.LRegClient.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LRegClient.Location = New System.Drawing.Point(265, 14)
        Me.LRegClient.Name = "LRegClient"
        Me.LRegClient.Size = New System.Drawing.Size(306, 18)
        Me.LRegClient.TabIndex = 122
        Me.LRegClient.Text = "Client Name: <None>"
        '
        'PBRegClientSearch
        '
        Me.PBRegClientSearch.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.PBRegClientSearch.BackColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.PBRegClientSearch.Image = My.Resources.ManageRes._63X39_client_search
        Me.PBRegClientSearch.Location = New System.Drawing.Point(187, 3)
        Me.PBRegClientSearch.Name = "PBRegClientSearch"
        Me.PBRegClientSearch.Size = New System.Drawing.Size(65, 39)
        Me.PBRegClientSearch.TabIndex = 0
        Me.PBRegClientSearch.UseVisualStyleBackColor = False
        '
        'PBRegComplete
        '
        Me.PBRegComplete.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.PBRegComplete.BackColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.PBRegComplete.Image = My.Resources.ManageRes._120X45_Complete_Sale___Prin
        Me.PBRegComplete.Location = New System.Drawing.Point(335, 477)
        Me.PBRegComplete.Name = "PBRegComplete"
        Me.PBRegComplete.Size = New System.Drawing.Size(113, 44)
        Me.PBRegComplete.TabIndex = 9
        Me.PBRegComplete.UseVisualStyleBackColor = False
        '
        'EnRegPaid
        '
        Me.EnRegPaid.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.EnRegPaid.Location = New System.Drawing.Point(403, 356)
        Me.EnRegPaid.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.EnRegPaid.MaxValue = CType(99999, Decimal)
        Me.EnRegPaid.MinValue = CType(0, Decimal)
        Me.EnRegPaid.Name = "EnRegPaid"
        Me.EnRegPaid.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.EnRegPaid.Size = New System.Drawing.Size(89, 21)
        Me.EnRegPaid.TabIndex = 7
        '
        'CBRegDup
        '
        Me.CBRegDup.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.CBRegDup.Location = New System.Drawing.Point(335, 316)
        Me.CBRegDup.Name = "CBRegDup"
        Me.CBRegDup.Size = New System.Drawing.Size(171, 18)
        Me.CBRegDup.TabIndex = 6
        Me.CBRegDup.Text = "Print Receipt in Duplicate"
        '
        'Label94
        '
        Me.Label94.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.Label94.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label94.Location = New System.Drawing.Point(278, 358)
        Me.Label94.Name = "Label94"
        Me.Label94.Size = New System.Drawing.Size(116, 19)
        Me.Label94.TabIndex = 79
        Me.Label94.Text = "Amount Tendered:"
        Me.Label94.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'PBRegCredit
        '
        Me.PBRegCredit.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.PBRegCredit.BackColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.PBRegCredit.Image = My.Resources.ManageRes._95X30_add_credit
        Me.PBRegCredit.Location = New System.Drawing.Point(491, 278)
        Me.PBRegCredit.Name = "PBRegCredit"
        Me.PBRegCredit.Size = New System.Drawing.Size(95, 32)
        Me.PBRegCredit.TabIndex = 5
        Me.PBRegCredit.UseVisualStyleBackColor = False
        '
        'LRegOwed
        '
        Me.LRegOwed.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.LRegOwed.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LRegOwed.Location = New System.Drawing.Point(400, 337)
        Me.LRegOwed.Name = "LRegOwed"
        Me.LRegOwed.Size = New System.Drawing.Size(92, 16)
        Me.LRegOwed.TabIndex = 75
        Me.LRegOwed.Text = "$0.00"
        Me.LRegOwed.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label74
        '
        Me.Label74.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.Label74.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label74.Location = New System.Drawing.Point(278, 337)
        Me.Label74.Name = "Label74"
        Me.Label74.Size = New System.Drawing.Size(116, 19)
        Me.Label74.TabIndex = 74
        Me.Label74.Text = "Total Owed:"
        Me.Label74.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'PBRegCustom
        '
        Me.PBRegCustom.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.PBRegCustom.BackColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.PBRegCustom.Image = My.Resources.ManageRes._95X30_custom_line_item
        Me.PBRegCustom.Location = New System.Drawing.Point(390, 278)
        Me.PBRegCustom.Name = "PBRegCustom"
        Me.PBRegCustom.Size = New System.Drawing.Size(95, 32)
        Me.PBRegCustom.TabIndex = 4
        Me.PBRegCustom.UseVisualStyleBackColor = False
        '
        'PBRegRemove
        '
        Me.PBRegRemove.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.PBRegRemove.BackColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.PBRegRemove.Image = My.Resources.ManageRes._96X32_remove_product
        Me.PBRegRemove.Location = New System.Drawing.Point(289, 278)
        Me.PBRegRemove.Name = "PBRegRemove"
        Me.PBRegRemove.Size = New System.Drawing.Size(95, 32)
        Me.PBRegRemove.TabIndex = 3
        Me.PBRegRemove.UseVisualStyleBackColor = False
        '
        'PBRegPurchase
        '
        Me.PBRegPurchase.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.PBRegPurchase.BackColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.PBRegPurchase.Image = My.Resources.ManageRes._96X32_add_product
        Me.PBRegPurchase.Location = New System.Drawing.Point(188, 278)
        Me.PBRegPurchase.Name = "PBRegPurchase"
        Me.PBRegPurchase.Size = New System.Drawing.Size(95, 32)
        Me.PBRegPurchase.TabIndex = 2
        Me.PBRegPurchase.UseVisualStyleBackColor = False
        '
        'GRRegister
        '
        Me.GRRegister.AllowUpdate = False
        Me.GRRegister.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.GRRegister.BackColor = System.Drawing.SystemColors.Control
        Me.GRRegister.BackgroundImage = My.Resources.ManageRes.BlueStripeTile
        Me.GRRegister.CaptionHeight = 17
        Me.GRRegister.CaptionStyle = Style82
        Me.GRRegister.CollapseColor = System.Drawing.Color.Black
        Me.GRRegister.EditorStyle = Style83
        Me.GRRegister.EvenRowStyle = Style84
        Me.GRRegister.ExpandColor = System.Drawing.Color.Black
        Me.GRRegister.FilterBarStyle = Style85
        Me.GRRegister.FooterStyle = Style86
        Me.GRRegister.GroupByCaption = "Drag a column header here to group by that column"
        Me.GRRegister.GroupStyle = Style87
        Me.GRRegister.HeadingStyle = Style88
        Me.GRRegister.HighLightRowStyle = Style89
        Me.GRRegister.Images.Add(CType(resources.GetObject("GRRegister.Images"), System.Drawing.Image))
        Me.GRRegister.InactiveStyle = Style90
        Me.GRRegister.Location = New System.Drawing.Point(121, 47)
        Me.GRRegister.MarqueeStyle = C1.Win.C1TrueDBGrid.MarqueeEnum.DottedCellBorder
        Me.GRRegister.Name = "GRRegister"
        Me.GRRegister.OddRowStyle = Style91
        Me.GRRegister.PreviewInfo.Location = New System.Drawing.Point(0, 0)
        Me.GRRegister.PreviewInfo.Size = New System.Drawing.Size(0, 0)
        Me.GRRegister.PreviewInfo.ZoomFactor = 75.0R
        Me.GRRegister.PrintInfo.PageSettings = CType(resources.GetObject("GRRegister.PrintInfo.PageSettings"), System.Drawing.Printing.PageSettings)
        Me.GRRegister.RecordSelectorStyle = Style92
        Me.GRRegister.RecordSelectorWidth = 17
        Me.GRRegister.RowDivider.Color = System.Drawing.Color.DarkGray
        Me.GRRegister.RowDivider.Style = C1.Win.C1TrueDBGrid.LineStyleEnum.Single
        Me.GRRegister.RowHeight = 15
        Me.GRRegister.RowSubDividerColor = System.Drawing.Color.DarkGray
        Me.GRRegister.SelectedStyle = Style93
        Me.GRRegister.Size = New System.Drawing.Size(532, 208)
        Me.GRRegister.Style = Style94
        Me.GRRegister.TabIndex = 1
        Me.GRRegister.Text = "GRPurchaseInformation"
        Me.GRRegister.PropBag = resources.GetString("GRRegister.PropBag")
        '
        'PBRegisterHelp
        '
        Me.PBRegisterHelp.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PBRegisterHelp.BackColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.PBRegisterHelp.Image = My.Resources.ManageRes._63X39_help
        Me.PBRegisterHelp.Location = New System.Drawing.Point(701, 475)
        Me.PBRegisterHelp.Name = "PBRegisterHelp"
        Me.PBRegisterHelp.Size = New System.Drawing.Size(65, 39)
        Me.PBRegisterHelp.TabIndex = 10
        Me.PBRegisterHelp.UseVisualStyleBackColor = False
        '
        'UltraTabPageControl9
        '
        Me.UltraTabPageControl9.Controls.Add(Me.TBAdmin)
        Me.UltraTabPageControl9.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl9.Name = "UltraTabPageControl9"
        Me.UltraTabPageControl9.Size = New System.Drawing.Size(778, 526)
        '
        'TBAdmin
        '
        Appearance31.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(156, Byte), Integer), CType(CType(34, Byte), Integer))
        Appearance31.BackColor2 = System.Drawing.Color.White
        Me.TBAdmin.ActiveTabAppearance = Appearance31
        Appearance32.BackColor = System.Drawing.Color.FromArgb(CType(CType(66, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(194, Byte), Integer))
        Appearance32.BackColor2 = System.Drawing.Color.White
        Appearance32.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.TBAdmin.Appearance = Appearance32
        Me.TBAdmin.BackColorInternal = System.Drawing.Color.FromArgb(CType(CType(21, Byte), Integer), CType(CType(49, Byte), Integer), CType(CType(97, Byte), Integer))
        Appearance33.BackColor = System.Drawing.Color.FromArgb(CType(CType(73, Byte), Integer), CType(CType(117, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance33.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(73, Byte), Integer), CType(CType(117, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TBAdmin.ClientAreaAppearance = Appearance33
        Me.TBAdmin.Controls.Add(Me.UltraTabSharedControlsPage3)
        Me.TBAdmin.Controls.Add(Me.UltraTabPageControl10)
        Me.TBAdmin.Controls.Add(Me.UltraTabPageControl11)
        Me.TBAdmin.Controls.Add(Me.UltraTabPageControl13)
        Me.TBAdmin.Controls.Add(Me.UltraTabPageControl8)
        Me.TBAdmin.Controls.Add(Me.UltraTabPageControl12)
        Me.TBAdmin.Controls.Add(Me.UltraTabPageControl14)
        Me.TBAdmin.Controls.Add(Me.UltraTabPageControl15)
        Me.TBAdmin.Controls.Add(Me.UltraTabPageControl18)
        Me.TBAdmin.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TBAdmin.Location = New System.Drawing.Point(0, 0)
        Me.TBAdmin.Name = "TBAdmin"
        Me.TBAdmin.SharedControlsPage = Me.UltraTabSharedControlsPage3
        Me.TBAdmin.Size = New System.Drawing.Size(778, 526)
        Me.TBAdmin.TabIndex = 0
        Me.TBAdmin.TabOrientation = Infragistics.Win.UltraWinTabs.TabOrientation.LeftTop
        Me.TBAdmin.TabPageMargins.Bottom = 2
        Me.TBAdmin.TabPageMargins.Left = 2
        Me.TBAdmin.TabPageMargins.Right = 2
        Me.TBAdmin.TabPageMargins.Top = 2
        UltraTab53.TabPage = Me.UltraTabPageControl10
        UltraTab53.Text = "Staff"
        UltraTab54.TabPage = Me.UltraTabPageControl11
        UltraTab54.Text = "Products/Classes"
        UltraTab55.TabPage = Me.UltraTabPageControl8
        UltraTab55.Text = "Facility Info"
        UltraTab56.TabPage = Me.UltraTabPageControl13
        UltraTab56.Text = "Billing && Invoicing Defaults"
        UltraTab57.TabPage = Me.UltraTabPageControl18
        UltraTab57.Text = "General Defaults"
        UltraTab42.TabPage = Me.UltraTabPageControl15
        UltraTab42.Text = "Client Communications"
        UltraTab43.TabPage = Me.UltraTabPageControl14
        UltraTab43.Text = "Network && Licensing"
        UltraTab44.TabPage = Me.UltraTabPageControl12
        UltraTab44.Text = "Email Settings"
        Me.TBAdmin.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab53, UltraTab54, UltraTab55, UltraTab56, UltraTab57, UltraTab42, UltraTab43, UltraTab44})
        Me.TBAdmin.TabSize = New System.Drawing.Size(100, 105)
        Me.TBAdmin.TextOrientation = Infragistics.Win.UltraWinTabs.TextOrientation.VerticalLeftFacing
        Me.TBAdmin.ViewStyle = Infragistics.Win.UltraWinTabControl.ViewStyle.Office2003
        '
        'UltraTabSharedControlsPage3
        '
        Me.UltraTabSharedControlsPage3.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage3.Name = "UltraTabSharedControlsPage3"
        Me.UltraTabSharedControlsPage3.Size = New System.Drawing.Size(663, 518)
        '
        'MainMenu1
        '
        Me.MainMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.ABFile, Me.ABTasks, Me.MenuItem14, Me.ABHelp})
        '
        'ABFile
        '
        Me.ABFile.Index = 0
        Me.ABFile.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.ABLogin, Me.ABLogoff, Me.MenuItem13, Me.ABBackup, Me.ABRestore, Me.MenuItem6, Me.ABExit, Me.ABRegLine, Me.ABRegister})
        Me.ABFile.Text = "&File"
        '
        'ABLogin
        '
        Me.ABLogin.Index = 0
        Me.ABLogin.Text = "&Login User"
        '
        'ABLogoff
        '
        Me.ABLogoff.Index = 1
        Me.ABLogoff.Text = "Log&off User"
        '
        'MenuItem13
        '
        Me.MenuItem13.Index = 2
        Me.MenuItem13.Text = "-"
        '
        'ABBackup
        '
        Me.ABBackup.Index = 3
        Me.ABBackup.Text = "&Backup"
        '
        'ABRestore
        '
        Me.ABRestore.Index = 4
        Me.ABRestore.Text = "&Restore"
        '
        'MenuItem6
        '
        Me.MenuItem6.Index = 5
        Me.MenuItem6.Text = "-"
        '
        'ABExit
        '
        Me.ABExit.Index = 6
        Me.ABExit.Text = "&Exit"
        '
        'ABRegLine
        '
        Me.ABRegLine.Index = 7
        Me.ABRegLine.Text = "-"
        '
        'ABRegister
        '
        Me.ABRegister.Index = 8
        Me.ABRegister.Text = "R&egister"
        '
        'ABTasks
        '
        Me.ABTasks.Index = 1
        Me.ABTasks.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.ABAddStaff, Me.ABAddItems, Me.ABNewClient})
        Me.ABTasks.Text = "&Tasks"
        '
        'ABAddStaff
        '
        Me.ABAddStaff.Index = 0
        Me.ABAddStaff.Text = "Add &Staff"
        '
        'ABAddItems
        '
        Me.ABAddItems.Index = 1
        Me.ABAddItems.Text = "Add &Products"
        '
        'ABNewClient
        '
        Me.ABNewClient.Index = 2
        Me.ABNewClient.Text = "Add New &Client"
        '
        'MenuItem14
        '
        Me.MenuItem14.Index = 2
        Me.MenuItem14.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.ABTutorial1, Me.ABTutorial2, Me.ABTutorial8, Me.ABTutorial9, Me.ABTutorial3, Me.ABTutorial4, Me.ABTutorial5, Me.ABTutorial6, Me.ABTutorial7})
        Me.MenuItem14.Text = "T&utorials"
        '
        'ABTutorial1
        '
        Me.ABTutorial1.Index = 0
        Me.ABTutorial1.Text = "S&etup && Configuration"
        '
        'ABTutorial2
        '
        Me.ABTutorial2.Index = 1
        Me.ABTutorial2.Text = "&Administrative Functions"
        '
        'ABTutorial3
        '
        Me.ABTutorial3.Index = 4
        Me.ABTutorial3.Text = "&Client Management"
        '
        'ABTutorial4
        '
        Me.ABTutorial4.Index = 5
        Me.ABTutorial4.Text = "&Scheduling"
        '
        'ABTutorial5
        '
        Me.ABTutorial5.Index = 6
        Me.ABTutorial5.Text = "&Batch Invoicing && Cash Register"
        '
        'ABTutorial6
        '
        Me.ABTutorial6.Index = 7
        Me.ABTutorial6.Text = "&Reports && Client Retention"
        '
        'ABTutorial7
        '
        Me.ABTutorial7.Index = 8
        Me.ABTutorial7.Text = "&Licensing && Network Configuration"
        '
        'ABHelp
        '
        Me.ABHelp.Index = 3
        Me.ABHelp.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.ABContents, Me.ABAdminFaq, Me.ABStaffFAQ, Me.MenuItem20, Me.ABAdminGSG, Me.ABStaffGSG, Me.MenuItem21, Me.ABManual, Me.MenuItem16, Me.ABWebsite, Me.ABTechSupport, Me.MenuItem22, Me.ABAbout})
        Me.ABHelp.Text = "&Help"
        '
        'ABContents
        '
        Me.ABContents.Index = 0
        Me.ABContents.Text = "Contents"
        '
        'ABAdminFaq
        '
        Me.ABAdminFaq.Index = 1
        Me.ABAdminFaq.Text = "Administrative Frequently Asked Questions"
        '
        'ABStaffFAQ
        '
        Me.ABStaffFAQ.Index = 2
        Me.ABStaffFAQ.Text = "Staff Frequently Asked Questions"
        '
        'MenuItem20
        '
        Me.MenuItem20.Index = 3
        Me.MenuItem20.Text = "-"
        '
        'ABAdminGSG
        '
        Me.ABAdminGSG.Index = 4
        Me.ABAdminGSG.Text = "View Administrative Getting Started Guide"
        '
        'ABStaffGSG
        '
        Me.ABStaffGSG.Index = 5
        Me.ABStaffGSG.Text = "View Staff Getting Started Guide"
        '
        'MenuItem21
        '
        Me.MenuItem21.Index = 6
        Me.MenuItem21.Text = "-"
        '
        'ABManual
        '
        Me.ABManual.Index = 7
        Me.ABManual.Text = "View Manual"
        '
        'MenuItem16
        '
        Me.MenuItem16.Index = 8
        Me.MenuItem16.Text = "-"
        '
        'ABWebsite
        '
        Me.ABWebsite.Index = 9
        Me.ABWebsite.Text = "ElteTo Systems Website"
        '
        'ABTechSupport
        '
        Me.ABTechSupport.Index = 10
        Me.ABTechSupport.Text = "ElteTo Technical Support on Web"
        '
        'MenuItem22
        '
        Me.MenuItem22.Index = 11
        Me.MenuItem22.Text = "-"
        '
        'ABAbout
        '
        Me.ABAbout.Index = 12
        Me.ABAbout.Text = "About"
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(0, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(100, 23)
        Me.Label1.TabIndex = 0
        '
        'TBMain
        '
        Appearance40.BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(209, Byte), Integer), CType(CType(130, Byte), Integer))
        Appearance40.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(209, Byte), Integer), CType(CType(130, Byte), Integer))
        Me.TBMain.ActiveTabAppearance = Appearance40
        Appearance41.BackColor = System.Drawing.Color.White
        Appearance41.BackColor2 = System.Drawing.Color.White
        Me.TBMain.Appearance = Appearance41
        Me.TBMain.BackColorInternal = System.Drawing.Color.FromArgb(CType(CType(73, Byte), Integer), CType(CType(117, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TBMain.Controls.Add(Me.TPSchedule)
        Me.TBMain.Controls.Add(Me.UltraTabSharedControlsPage1)
        Me.TBMain.Controls.Add(Me.UltraTabPageControl2)
        Me.TBMain.Controls.Add(Me.UltraTabPageControl3)
        Me.TBMain.Controls.Add(Me.UltraTabPageControl5)
        Me.TBMain.Controls.Add(Me.UltraTabPageControl9)
        Me.TBMain.Controls.Add(Me.UltraTabPageControl4)
        Me.TBMain.Controls.Add(Me.UltraTabPageControl17)
        Me.TBMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TBMain.ImageTransparentColor = System.Drawing.Color.Empty
        Me.TBMain.Location = New System.Drawing.Point(0, 0)
        Me.TBMain.Name = "TBMain"
        Me.TBMain.SharedControlsPage = Me.UltraTabSharedControlsPage1
        Me.TBMain.Size = New System.Drawing.Size(782, 552)
        Appearance42.ImageBackground = My.Resources.ManageRes.HeaderTile_Stripe
        Me.TBMain.TabHeaderAreaAppearance = Appearance42
        Me.TBMain.TabIndex = 0
        UltraTab58.TabPage = Me.TPSchedule
        UltraTab58.Text = "Schedule"
        UltraTab59.TabPage = Me.UltraTabPageControl2
        UltraTab59.Text = "Clients"
        Appearance43.BackColor = System.Drawing.Color.FromArgb(CType(CType(73, Byte), Integer), CType(CType(117, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance43.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(73, Byte), Integer), CType(CType(117, Byte), Integer), CType(CType(192, Byte), Integer))
        UltraTab60.ClientAreaAppearance = Appearance43
        UltraTab60.TabPage = Me.UltraTabPageControl3
        UltraTab60.Text = "Reports && Client Retention"
        Appearance44.BackColor = System.Drawing.Color.FromArgb(CType(CType(73, Byte), Integer), CType(CType(117, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance44.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(73, Byte), Integer), CType(CType(117, Byte), Integer), CType(CType(192, Byte), Integer))
        UltraTab61.ClientAreaAppearance = Appearance44
        UltraTab61.TabPage = Me.UltraTabPageControl5
        UltraTab61.Text = "Batch Invoicing"
        UltraTab62.TabPage = Me.UltraTabPageControl17
        UltraTab62.Text = "Revenue Summary"
        Appearance45.BackColor = System.Drawing.Color.FromArgb(CType(CType(73, Byte), Integer), CType(CType(117, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance45.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(73, Byte), Integer), CType(CType(117, Byte), Integer), CType(CType(192, Byte), Integer))
        UltraTab63.ClientAreaAppearance = Appearance45
        UltraTab63.TabPage = Me.UltraTabPageControl4
        UltraTab63.Text = "Cash Register"
        UltraTab64.TabPage = Me.UltraTabPageControl9
        UltraTab64.Text = "Admin"
        Me.TBMain.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab58, UltraTab59, UltraTab60, UltraTab61, UltraTab62, UltraTab63, UltraTab64})
        Me.TBMain.ViewStyle = Infragistics.Win.UltraWinTabControl.ViewStyle.Office2003
        '
        'UltraTabSharedControlsPage1
        '
        Me.UltraTabSharedControlsPage1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage1.Name = "UltraTabSharedControlsPage1"
        Me.UltraTabSharedControlsPage1.Size = New System.Drawing.Size(778, 526)
        '
        'INDoc
        '
        Me.INDoc.CalendarInfo = Me.DInfoReport
        Me.INDoc.CalendarLook = Me.DLook
        Me.INDoc.DocumentName = "Schedule"
        '
        'DInfoReport
        '
        Me.DInfoReport.AllowAllDayEvents = False
        Me.DInfoReport.DataBindingsForAppointments.BindingContextControl = Me
        Me.DInfoReport.DataBindingsForOwners.BindingContextControl = Me
        '
        'INPrintPreview
        '
        Me.INPrintPreview.Document = Me.INDoc
        Me.INPrintPreview.Name = "INPrintPreview"
        '
        'GroupBox20
        '
        Me.GroupBox20.Location = New System.Drawing.Point(8, 64)
        Me.GroupBox20.Name = "GroupBox20"
        Me.GroupBox20.Size = New System.Drawing.Size(143, 39)
        Me.GroupBox20.TabIndex = 124
        Me.GroupBox20.TabStop = False
        Me.GroupBox20.Text = "Default Postcard Size:"
        '
        'GroupBox16
        '
        Me.GroupBox16.Location = New System.Drawing.Point(8, 14)
        Me.GroupBox16.Name = "GroupBox16"
        Me.GroupBox16.Size = New System.Drawing.Size(208, 44)
        Me.GroupBox16.TabIndex = 123
        Me.GroupBox16.TabStop = False
        Me.GroupBox16.Text = "Postcard Printing Defaults:"
        '
        'ABTutorial9
        '
        Me.ABTutorial9.Index = 3
        Me.ABTutorial9.Text = "Adding Products && Classes"
        Me.ABTutorial9.Visible = False
        '
        'ABTutorial8
        '
        Me.ABTutorial8.Index = 2
        Me.ABTutorial8.Text = "Billing Defaults"
        Me.ABTutorial8.Visible = False
        '
        'FmMain
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(782, 552)
        Me.Controls.Add(Me.TBMain)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Menu = Me.MainMenu1
        Me.MinimumSize = New System.Drawing.Size(790, 590)
        Me.Name = "FmMain"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Management Maker"
        Me.UltraTabPageControl1.ResumeLayout(False)
        Me.pnlClientInfo.ResumeLayout(False)
        Me.pnlClientInfo.PerformLayout()
        CType(Me.GRClientEmail, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmClientSince, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GRClientDoctors, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GRClientPhone, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmClientAfter, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmClientBefore, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImAfter, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImBefore, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImFace, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GClientStatus.ResumeLayout(False)
        CType(Me.CmClientDOB, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl6.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel8.ResumeLayout(False)
        Me.Panel11.ResumeLayout(False)
        Me.pnlClientBilling.ResumeLayout(False)
        Me.GroupBox23.ResumeLayout(False)
        CType(Me.GRClientPurchaseInformation, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GRClientInvoices, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GrSessions, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl16.ResumeLayout(False)
        Me.pnlClientPayment.ResumeLayout(False)
        CType(Me.GRClientPayments, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl7.ResumeLayout(False)
        Me.pnlClientSchedule.ResumeLayout(False)
        Me.pnlClientSchedule.PerformLayout()
        Me.GroupBox27.ResumeLayout(False)
        Me.GroupBox27.PerformLayout()
        CType(Me.CmClientEnd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmClientStart, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GRClientScheduleSummary, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GRClientSchedule, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl10.ResumeLayout(False)
        Me.PnlStaff.ResumeLayout(False)
        Me.PnlStaff.PerformLayout()
        Me.GWorkHours.ResumeLayout(False)
        CType(Me.GRWorkHours, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmStaffColor, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GStaffLevel.ResumeLayout(False)
        CType(Me.CmStaffDOB, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel5.ResumeLayout(False)
        Me.UltraTabPageControl11.ResumeLayout(False)
        Me.pnlClasses.ResumeLayout(False)
        CType(Me.GRItems, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl8.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.GroupBox25.ResumeLayout(False)
        CType(Me.ImLogo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl13.ResumeLayout(False)
        Me.Panel9.ResumeLayout(False)
        Me.GroupBox11.ResumeLayout(False)
        Me.GroupBox11.PerformLayout()
        CType(Me.EnStartInvoice, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl18.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.GroupBox26.ResumeLayout(False)
        Me.UltraTabPageControl15.ResumeLayout(False)
        Me.Panel13.ResumeLayout(False)
        Me.GroupBox17.ResumeLayout(False)
        Me.GroupBox13.ResumeLayout(False)
        Me.GroupBox12.ResumeLayout(False)
        Me.GroupBox15.ResumeLayout(False)
        Me.GroupBox18.ResumeLayout(False)
        Me.UltraTabPageControl14.ResumeLayout(False)
        Me.Panel12.ResumeLayout(False)
        Me.Panel12.PerformLayout()
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox5.ResumeLayout(False)
        Me.UltraTabPageControl12.ResumeLayout(False)
        Me.Panel10.ResumeLayout(False)
        Me.Panel10.PerformLayout()
        Me.TPSchedule.ResumeLayout(False)
        Me.pnlRight.ResumeLayout(False)
        CType(Me.DMonth, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DWeek, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DDay, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlleft.ResumeLayout(False)
        CType(Me.DCalendar, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GCalendarView.ResumeLayout(False)
        Me.UltraTabPageControl2.ResumeLayout(False)
        Me.pnlClientBottom.ResumeLayout(False)
        CType(Me.TBClient, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TBClient.ResumeLayout(False)
        Me.pnlClientTop.ResumeLayout(False)
        Me.UltraTabPageControl3.ResumeLayout(False)
        Me.pnlReports.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GPostcardOptions.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        CType(Me.EnSendWeek, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox24.ResumeLayout(False)
        Me.GroupBox10.ResumeLayout(False)
        Me.GroupBox9.ResumeLayout(False)
        Me.UltraTabPageControl5.ResumeLayout(False)
        Me.pnlInvoices.ResumeLayout(False)
        Me.GroupBox6.ResumeLayout(False)
        CType(Me.GRClientPurchases, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.EnInvoicesDays, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox14.ResumeLayout(False)
        Me.GroupBox14.PerformLayout()
        CType(Me.CmEndInvoice, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmStartInvoice, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GRInvoices, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl17.ResumeLayout(False)
        Me.pnlRevenueSummary.ResumeLayout(False)
        Me.GroupBox19.ResumeLayout(False)
        CType(Me.GRPayments, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl4.ResumeLayout(False)
        Me.pnlRegister.ResumeLayout(False)
        Me.pnlRegister.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GCreditCard.ResumeLayout(False)
        Me.GCreditCard.PerformLayout()
        Me.GCheck.ResumeLayout(False)
        Me.GCheck.PerformLayout()
        CType(Me.EnRegPaid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GRRegister, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl9.ResumeLayout(False)
        CType(Me.TBAdmin, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TBAdmin.ResumeLayout(False)
        CType(Me.TBMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TBMain.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
