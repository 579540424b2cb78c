Partial Class FmMain
    Inherits System.Windows.Forms.Form

#Region "Windows Form Designer generated code "
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart7()
        Dim UltraGridBand20 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("Band 0", -1)
        Dim UltraGridColumn72 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Key")
        Dim UltraGridColumn73 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("CreateDate")
        Dim UltraGridColumn74 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Value")
        Dim UltraGridColumn75 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Goal", -1, Nothing, 0, Infragistics.Win.UltraWinGrid.SortIndicator.Descending, False)
        Dim UltraGridColumn76 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Description")
        Dim Appearance91 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance92 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance93 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance94 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance95 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance96 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance97 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance98 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance99 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance100 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance101 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance102 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance103 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim PaintElement1 As Infragistics.UltraChart.Resources.Appearance.PaintElement = New Infragistics.UltraChart.Resources.Appearance.PaintElement
        UltraGridColumn72.Header.VisiblePosition = 0
        UltraGridColumn72.Hidden = True
        UltraGridColumn73.Header.Caption = "Date"
        UltraGridColumn73.Header.VisiblePosition = 1
        UltraGridColumn73.Width = 63
        UltraGridColumn74.Header.Caption = "Weight"
        UltraGridColumn74.Header.VisiblePosition = 2
        UltraGridColumn74.Width = 48
        UltraGridColumn75.Header.Caption = "Target Weight"
        UltraGridColumn75.Header.VisiblePosition = 3
        UltraGridColumn75.Width = 88
        UltraGridColumn76.Header.Caption = "Units"
        UltraGridColumn76.Header.VisiblePosition = 4
        UltraGridColumn76.Width = 63
        UltraGridBand20.Columns.AddRange(New Object() {UltraGridColumn72, UltraGridColumn73, UltraGridColumn74, UltraGridColumn75, UltraGridColumn76})
        '
        'GRWeight
        '
        Me.GRWeight.DisplayLayout.BandsSerializer.Add(UltraGridBand20)
        Me.GRWeight.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.GRWeight.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance91.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance91.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance91.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance91.BorderColor = System.Drawing.SystemColors.Window
        Me.GRWeight.DisplayLayout.GroupByBox.Appearance = Appearance91
        Appearance92.ForeColor = System.Drawing.SystemColors.GrayText
        Me.GRWeight.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance92
        Me.GRWeight.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance93.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance93.BackColor2 = System.Drawing.SystemColors.Control
        Appearance93.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance93.ForeColor = System.Drawing.SystemColors.GrayText
        Me.GRWeight.DisplayLayout.GroupByBox.PromptAppearance = Appearance93
        Me.GRWeight.DisplayLayout.MaxColScrollRegions = 1
        Me.GRWeight.DisplayLayout.MaxRowScrollRegions = 1
        Appearance94.BackColor = System.Drawing.SystemColors.Window
        Appearance94.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GRWeight.DisplayLayout.Override.ActiveCellAppearance = Appearance94
        Appearance95.BackColor = System.Drawing.SystemColors.Highlight
        Appearance95.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.GRWeight.DisplayLayout.Override.ActiveRowAppearance = Appearance95
        Me.GRWeight.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.Yes
        Me.GRWeight.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[False]
        Me.GRWeight.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[False]
        Me.GRWeight.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.GRWeight.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance96.BackColor = System.Drawing.SystemColors.Window
        Me.GRWeight.DisplayLayout.Override.CardAreaAppearance = Appearance96
        Appearance97.BorderColor = System.Drawing.Color.Silver
        Appearance97.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.GRWeight.DisplayLayout.Override.CellAppearance = Appearance97
        Me.GRWeight.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.GRWeight.DisplayLayout.Override.CellPadding = 0
        Appearance98.BackColor = System.Drawing.SystemColors.Control
        Appearance98.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance98.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance98.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance98.BorderColor = System.Drawing.SystemColors.Window
        Me.GRWeight.DisplayLayout.Override.GroupByRowAppearance = Appearance98
        Appearance99.BackColor = System.Drawing.Color.FromArgb(CType(CType(209, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(241, Byte), Integer))
        Appearance99.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(209, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(241, Byte), Integer))
        Appearance99.TextHAlignAsString = "Left"
        Me.GRWeight.DisplayLayout.Override.HeaderAppearance = Appearance99
        Me.GRWeight.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.GRWeight.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance100.BackColor = System.Drawing.SystemColors.Window
        Appearance100.BorderColor = System.Drawing.Color.Silver
        Me.GRWeight.DisplayLayout.Override.RowAppearance = Appearance100
        Appearance101.BackColor = System.Drawing.Color.FromArgb(CType(CType(209, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(241, Byte), Integer))
        Appearance101.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(209, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.GRWeight.DisplayLayout.Override.RowSelectorAppearance = Appearance101
        Appearance102.BackColor = System.Drawing.Color.FromArgb(CType(CType(209, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(241, Byte), Integer))
        Appearance102.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(209, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.GRWeight.DisplayLayout.Override.RowSelectorHeaderAppearance = Appearance102
        Me.GRWeight.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[True]
        Appearance103.BackColor = System.Drawing.SystemColors.ControlLight
        Me.GRWeight.DisplayLayout.Override.TemplateAddRowAppearance = Appearance103
        Me.GRWeight.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.GRWeight.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.GRWeight.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GRWeight.Location = New System.Drawing.Point(12, 176)
        Me.GRWeight.Name = "GRWeight"
        Me.GRWeight.Size = New System.Drawing.Size(300, 88)
        Me.GRWeight.TabIndex = 2
        Me.GRWeight.Text = "UltraGrid5"
        '
        'GActivityLevel
        '
        Me.GActivityLevel.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.GActivityLevel.BackColor = System.Drawing.Color.Transparent
        Me.GActivityLevel.Controls.Add(Me.PBStandardActivity)
        Me.GActivityLevel.Controls.Add(Me.LActivity)
        Me.GActivityLevel.Controls.Add(Me.RBActivityVeryLight)
        Me.GActivityLevel.Controls.Add(Me.RBActivityLight)
        Me.GActivityLevel.Controls.Add(Me.RBActivityModerate)
        Me.GActivityLevel.Controls.Add(Me.RBActivityHeavy)
        Me.GActivityLevel.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GActivityLevel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GActivityLevel.Location = New System.Drawing.Point(12, 27)
        Me.GActivityLevel.Name = "GActivityLevel"
        Me.GActivityLevel.Padding = New System.Windows.Forms.Padding(0)
        Me.GActivityLevel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.GActivityLevel.Size = New System.Drawing.Size(733, 105)
        Me.GActivityLevel.TabIndex = 343
        Me.GActivityLevel.TabStop = False
        Me.GActivityLevel.Text = "Client Activity Level Per Week:"
        '
        'PBStandardActivity
        '
        Me.PBStandardActivity.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PBStandardActivity.BackgroundImage = My.Resources.Resources.usestandardactivity_175x20
        Me.PBStandardActivity.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PBStandardActivity.Location = New System.Drawing.Point(547, 74)
        Me.PBStandardActivity.Name = "PBStandardActivity"
        Me.PBStandardActivity.Size = New System.Drawing.Size(178, 23)
        Me.PBStandardActivity.TabIndex = 5
        Me.PBStandardActivity.UseVisualStyleBackColor = False
        Me.PBStandardActivity.Visible = False
        '
        'LActivity
        '
        Me.LActivity.BackColor = System.Drawing.Color.Transparent
        Me.LActivity.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LActivity.Location = New System.Drawing.Point(5, 20)
        Me.LActivity.Name = "LActivity"
        Me.LActivity.Size = New System.Drawing.Size(715, 52)
        Me.LActivity.TabIndex = 1
        Me.LActivity.Text = "Using a custom activity level to determine Calories.  Unable to Calculate because Body Weight and a Body Fat percentage has not been calcualted.  Please go to the Test tab to choose a Body Fat test."
        Me.LActivity.Visible = False
        '
        'RBActivityVeryLight
        '
        Me.RBActivityVeryLight.BackColor = System.Drawing.Color.Transparent
        Me.RBActivityVeryLight.Cursor = System.Windows.Forms.Cursors.Default
        Me.RBActivityVeryLight.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RBActivityVeryLight.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RBActivityVeryLight.Location = New System.Drawing.Point(5, 11)
        Me.RBActivityVeryLight.Name = "RBActivityVeryLight"
        Me.RBActivityVeryLight.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RBActivityVeryLight.Size = New System.Drawing.Size(338, 47)
        Me.RBActivityVeryLight.TabIndex = 0
        Me.RBActivityVeryLight.TabStop = True
        Me.RBActivityVeryLight.Text = "Very light - One day or less a week of aerobic or active exercise (i.e. sitting, standing, driving, cooking, sleeping, lying down, or reading)."
        Me.RBActivityVeryLight.UseVisualStyleBackColor = False
        '
        'RBActivityLight
        '
        Me.RBActivityLight.BackColor = System.Drawing.Color.Transparent
        Me.RBActivityLight.Cursor = System.Windows.Forms.Cursors.Default
        Me.RBActivityLight.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RBActivityLight.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RBActivityLight.Location = New System.Drawing.Point(5, 51)
        Me.RBActivityLight.Name = "RBActivityLight"
        Me.RBActivityLight.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RBActivityLight.Size = New System.Drawing.Size(321, 50)
        Me.RBActivityLight.TabIndex = 2
        Me.RBActivityLight.TabStop = True
        Me.RBActivityLight.Text = "Light - 2 to 3 days a week of aerobic or active exercise (i.e. light cycling or walking for 30 minutes or less about 3 times a week)."
        Me.RBActivityLight.UseVisualStyleBackColor = False
        '
        'RBActivityModerate
        '
        Me.RBActivityModerate.BackColor = System.Drawing.Color.Transparent
        Me.RBActivityModerate.Cursor = System.Windows.Forms.Cursors.Default
        Me.RBActivityModerate.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RBActivityModerate.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RBActivityModerate.Location = New System.Drawing.Point(349, 11)
        Me.RBActivityModerate.Name = "RBActivityModerate"
        Me.RBActivityModerate.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RBActivityModerate.Size = New System.Drawing.Size(381, 34)
        Me.RBActivityModerate.TabIndex = 3
        Me.RBActivityModerate.TabStop = True
        Me.RBActivityModerate.Text = "Moderate - 3 to 5 days a week of aerobic or active exercise (i.e. jogging, cycling, swimming, aerobics for 30 to 60 minutes about 5 times a week)."
        Me.RBActivityModerate.UseVisualStyleBackColor = False
        '
        'RBActivityHeavy
        '
        Me.RBActivityHeavy.BackColor = System.Drawing.Color.Transparent
        Me.RBActivityHeavy.Cursor = System.Windows.Forms.Cursors.Default
        Me.RBActivityHeavy.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RBActivityHeavy.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RBActivityHeavy.Location = New System.Drawing.Point(349, 51)
        Me.RBActivityHeavy.Name = "RBActivityHeavy"
        Me.RBActivityHeavy.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RBActivityHeavy.Size = New System.Drawing.Size(371, 50)
        Me.RBActivityHeavy.TabIndex = 4
        Me.RBActivityHeavy.TabStop = True
        Me.RBActivityHeavy.Text = "Heavy - More than 5 days a week of aerobic or active exercise (i.e. construction work, marathon training, intense workouts for 60 minutes or more at least 6 times a week)."
        Me.RBActivityHeavy.UseVisualStyleBackColor = False
        '
        'PBHelpNutrInfo
        '
        Me.PBHelpNutrInfo.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PBHelpNutrInfo.BackColor = System.Drawing.SystemColors.Control
        Me.PBHelpNutrInfo.BackgroundImage = My.Resources.Resources.help_D
        Me.PBHelpNutrInfo.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PBHelpNutrInfo.Cursor = System.Windows.Forms.Cursors.Default
        Me.PBHelpNutrInfo.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PBHelpNutrInfo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PBHelpNutrInfo.Location = New System.Drawing.Point(650, 386)
        Me.PBHelpNutrInfo.Name = "PBHelpNutrInfo"
        Me.PBHelpNutrInfo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PBHelpNutrInfo.Size = New System.Drawing.Size(65, 34)
        Me.PBHelpNutrInfo.TabIndex = 9
        Me.PBHelpNutrInfo.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.PBHelpNutrInfo.UseVisualStyleBackColor = False
        '
        '_Frame_5
        '
        Me._Frame_5.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me._Frame_5.BackColor = System.Drawing.Color.Transparent
        Me._Frame_5.Controls.Add(Me.PBNutBalance)
        Me._Frame_5.Controls.Add(Me.LRecom5)
        Me._Frame_5.Controls.Add(Me.LRecom0)
        Me._Frame_5.Controls.Add(Me.LRecom1)
        Me._Frame_5.Controls.Add(Me.LRecom2)
        Me._Frame_5.Controls.Add(Me.LRecom3)
        Me._Frame_5.Controls.Add(Me._Label_43)
        Me._Frame_5.Controls.Add(Me._Label_44)
        Me._Frame_5.Controls.Add(Me._Label_49)
        Me._Frame_5.Controls.Add(Me._Label_50)
        Me._Frame_5.Controls.Add(Me.LClientLose)
        Me._Frame_5.Controls.Add(Me.LRecom4)
        Me._Frame_5.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Frame_5.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Frame_5.Location = New System.Drawing.Point(12, 268)
        Me._Frame_5.Name = "_Frame_5"
        Me._Frame_5.Padding = New System.Windows.Forms.Padding(0)
        Me._Frame_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Frame_5.Size = New System.Drawing.Size(628, 141)
        Me._Frame_5.TabIndex = 6
        Me._Frame_5.TabStop = False
        Me._Frame_5.Text = "Nutrition Recommendations:"
        '
        'PBNutBalance
        '
        Me.PBNutBalance.BackColor = System.Drawing.SystemColors.Control
        Me.PBNutBalance.BackgroundImage = My.Resources.Resources.custom_nutri_balance
        Me.PBNutBalance.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PBNutBalance.Cursor = System.Windows.Forms.Cursors.Default
        Me.PBNutBalance.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PBNutBalance.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PBNutBalance.Location = New System.Drawing.Point(508, 100)
        Me.PBNutBalance.Name = "PBNutBalance"
        Me.PBNutBalance.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PBNutBalance.Size = New System.Drawing.Size(107, 34)
        Me.PBNutBalance.TabIndex = 0
        Me.PBNutBalance.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.PBNutBalance.UseVisualStyleBackColor = False
        '
        'LRecom5
        '
        Me.LRecom5.BackColor = System.Drawing.Color.Transparent
        Me.LRecom5.Cursor = System.Windows.Forms.Cursors.Default
        Me.LRecom5.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LRecom5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LRecom5.Location = New System.Drawing.Point(313, 44)
        Me.LRecom5.Name = "LRecom5"
        Me.LRecom5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LRecom5.Size = New System.Drawing.Size(301, 60)
        Me.LRecom5.TabIndex = 18
        Me.LRecom5.Text = "All Calculations are based on a current weight of 199 lbs, a target of 185 lbs, and a target date of 12/31/2003."
        '
        'LRecom0
        '
        Me.LRecom0.BackColor = System.Drawing.Color.Transparent
        Me.LRecom0.Cursor = System.Windows.Forms.Cursors.Default
        Me.LRecom0.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LRecom0.ForeColor = System.Drawing.Color.Red
        Me.LRecom0.Location = New System.Drawing.Point(241, 24)
        Me.LRecom0.Name = "LRecom0"
        Me.LRecom0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LRecom0.Size = New System.Drawing.Size(203, 20)
        Me.LRecom0.TabIndex = 17
        '
        'LRecom1
        '
        Me.LRecom1.BackColor = System.Drawing.Color.Transparent
        Me.LRecom1.Cursor = System.Windows.Forms.Cursors.Default
        Me.LRecom1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LRecom1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LRecom1.Location = New System.Drawing.Point(209, 49)
        Me.LRecom1.Name = "LRecom1"
        Me.LRecom1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LRecom1.Size = New System.Drawing.Size(96, 20)
        Me.LRecom1.TabIndex = 16
        Me.LRecom1.Text = "4 grams"
        '
        'LRecom2
        '
        Me.LRecom2.BackColor = System.Drawing.Color.Transparent
        Me.LRecom2.Cursor = System.Windows.Forms.Cursors.Default
        Me.LRecom2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LRecom2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LRecom2.Location = New System.Drawing.Point(209, 69)
        Me.LRecom2.Name = "LRecom2"
        Me.LRecom2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LRecom2.Size = New System.Drawing.Size(97, 20)
        Me.LRecom2.TabIndex = 15
        Me.LRecom2.Text = "6 grams"
        '
        'LRecom3
        '
        Me.LRecom3.BackColor = System.Drawing.Color.Transparent
        Me.LRecom3.Cursor = System.Windows.Forms.Cursors.Default
        Me.LRecom3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LRecom3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LRecom3.Location = New System.Drawing.Point(209, 89)
        Me.LRecom3.Name = "LRecom3"
        Me.LRecom3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LRecom3.Size = New System.Drawing.Size(98, 20)
        Me.LRecom3.TabIndex = 14
        Me.LRecom3.Text = "7 grams"
        '
        '_Label_43
        '
        Me._Label_43.BackColor = System.Drawing.Color.Transparent
        Me._Label_43.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label_43.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label_43.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label_43.Location = New System.Drawing.Point(5, 24)
        Me._Label_43.Name = "_Label_43"
        Me._Label_43.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label_43.Size = New System.Drawing.Size(230, 20)
        Me._Label_43.TabIndex = 13
        Me._Label_43.Text = "Recommended Calories per day:"
        Me._Label_43.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        '_Label_44
        '
        Me._Label_44.BackColor = System.Drawing.Color.Transparent
        Me._Label_44.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label_44.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label_44.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label_44.Location = New System.Drawing.Point(115, 49)
        Me._Label_44.Name = "_Label_44"
        Me._Label_44.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label_44.Size = New System.Drawing.Size(88, 20)
        Me._Label_44.TabIndex = 12
        Me._Label_44.Text = "Fat per day:"
        Me._Label_44.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        '_Label_49
        '
        Me._Label_49.BackColor = System.Drawing.Color.Transparent
        Me._Label_49.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label_49.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label_49.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label_49.Location = New System.Drawing.Point(32, 69)
        Me._Label_49.Name = "_Label_49"
        Me._Label_49.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label_49.Size = New System.Drawing.Size(171, 20)
        Me._Label_49.TabIndex = 11
        Me._Label_49.Text = "Carbohydrates  per day:"
        Me._Label_49.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        '_Label_50
        '
        Me._Label_50.BackColor = System.Drawing.Color.Transparent
        Me._Label_50.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label_50.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label_50.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label_50.Location = New System.Drawing.Point(87, 89)
        Me._Label_50.Name = "_Label_50"
        Me._Label_50.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label_50.Size = New System.Drawing.Size(116, 20)
        Me._Label_50.TabIndex = 10
        Me._Label_50.Text = "Protein per day:"
        Me._Label_50.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LClientLose
        '
        Me.LClientLose.BackColor = System.Drawing.Color.Transparent
        Me.LClientLose.Cursor = System.Windows.Forms.Cursors.Default
        Me.LClientLose.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LClientLose.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LClientLose.Location = New System.Drawing.Point(-16, 109)
        Me.LClientLose.Name = "LClientLose"
        Me.LClientLose.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LClientLose.Size = New System.Drawing.Size(219, 19)
        Me.LClientLose.TabIndex = 9
        Me.LClientLose.Text = "On this plan the Client will lose:"
        Me.LClientLose.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LRecom4
        '
        Me.LRecom4.BackColor = System.Drawing.Color.Transparent
        Me.LRecom4.Cursor = System.Windows.Forms.Cursors.Default
        Me.LRecom4.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LRecom4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LRecom4.Location = New System.Drawing.Point(209, 109)
        Me.LRecom4.Name = "LRecom4"
        Me.LRecom4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LRecom4.Size = New System.Drawing.Size(200, 19)
        Me.LRecom4.TabIndex = 8
        Me.LRecom4.Text = "2 lbs per week"
        '
        'PBAddWeight
        '
        Me.PBAddWeight.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.PBAddWeight.BackColor = System.Drawing.SystemColors.Control
        Me.PBAddWeight.BackgroundImage = My.Resources.Resources.enter_weight
        Me.PBAddWeight.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PBAddWeight.Cursor = System.Windows.Forms.Cursors.Default
        Me.PBAddWeight.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PBAddWeight.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PBAddWeight.Location = New System.Drawing.Point(319, 160)
        Me.PBAddWeight.Name = "PBAddWeight"
        Me.PBAddWeight.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PBAddWeight.Size = New System.Drawing.Size(65, 34)
        Me.PBAddWeight.TabIndex = 3
        Me.PBAddWeight.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.PBAddWeight.UseVisualStyleBackColor = False
        '
        'PBEditWeight
        '
        Me.PBEditWeight.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.PBEditWeight.BackColor = System.Drawing.SystemColors.Control
        Me.PBEditWeight.BackgroundImage = My.Resources.Resources.edit_weight
        Me.PBEditWeight.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PBEditWeight.Cursor = System.Windows.Forms.Cursors.Default
        Me.PBEditWeight.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PBEditWeight.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PBEditWeight.Location = New System.Drawing.Point(319, 195)
        Me.PBEditWeight.Name = "PBEditWeight"
        Me.PBEditWeight.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PBEditWeight.Size = New System.Drawing.Size(65, 34)
        Me.PBEditWeight.TabIndex = 4
        Me.PBEditWeight.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.PBEditWeight.UseVisualStyleBackColor = False
        '
        'PBDeleteWeight
        '
        Me.PBDeleteWeight.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.PBDeleteWeight.BackColor = System.Drawing.SystemColors.Control
        Me.PBDeleteWeight.BackgroundImage = My.Resources.Resources.delete_weight
        Me.PBDeleteWeight.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PBDeleteWeight.Cursor = System.Windows.Forms.Cursors.Default
        Me.PBDeleteWeight.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PBDeleteWeight.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PBDeleteWeight.Location = New System.Drawing.Point(319, 230)
        Me.PBDeleteWeight.Name = "PBDeleteWeight"
        Me.PBDeleteWeight.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PBDeleteWeight.Size = New System.Drawing.Size(65, 34)
        Me.PBDeleteWeight.TabIndex = 5
        Me.PBDeleteWeight.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.PBDeleteWeight.UseVisualStyleBackColor = False
        '
        'PBPrintWeight
        '
        Me.PBPrintWeight.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PBPrintWeight.BackColor = System.Drawing.SystemColors.Control
        Me.PBPrintWeight.BackgroundImage = My.Resources.Resources.print_D
        Me.PBPrintWeight.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PBPrintWeight.Cursor = System.Windows.Forms.Cursors.Default
        Me.PBPrintWeight.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PBPrintWeight.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PBPrintWeight.Location = New System.Drawing.Point(650, 301)
        Me.PBPrintWeight.Name = "PBPrintWeight"
        Me.PBPrintWeight.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PBPrintWeight.Size = New System.Drawing.Size(65, 34)
        Me.PBPrintWeight.TabIndex = 7
        Me.PBPrintWeight.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.PBPrintWeight.UseVisualStyleBackColor = False
        '
        'PBViewWeight
        '
        Me.PBViewWeight.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PBViewWeight.BackColor = System.Drawing.SystemColors.Control
        Me.PBViewWeight.BackgroundImage = My.Resources.Resources.view_D
        Me.PBViewWeight.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PBViewWeight.Cursor = System.Windows.Forms.Cursors.Default
        Me.PBViewWeight.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PBViewWeight.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PBViewWeight.Location = New System.Drawing.Point(650, 344)
        Me.PBViewWeight.Name = "PBViewWeight"
        Me.PBViewWeight.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PBViewWeight.Size = New System.Drawing.Size(65, 34)
        Me.PBViewWeight.TabIndex = 8
        Me.PBViewWeight.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.PBViewWeight.UseVisualStyleBackColor = False
        '
        '_Label_39
        '
        Me._Label_39.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me._Label_39.BackColor = System.Drawing.Color.Transparent
        Me._Label_39.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label_39.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label_39.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label_39.Location = New System.Drawing.Point(9, 156)
        Me._Label_39.Name = "_Label_39"
        Me._Label_39.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label_39.Size = New System.Drawing.Size(276, 17)
        Me._Label_39.TabIndex = 346
        Me._Label_39.Text = "Enter clients current weight and target weight:"
        '
        'LIdealWeight
        '
        Me.LIdealWeight.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.LIdealWeight.BackColor = System.Drawing.Color.Transparent
        Me.LIdealWeight.Cursor = System.Windows.Forms.Cursors.Default
        Me.LIdealWeight.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LIdealWeight.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LIdealWeight.Location = New System.Drawing.Point(9, 135)
        Me.LIdealWeight.Name = "LIdealWeight"
        Me.LIdealWeight.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LIdealWeight.Size = New System.Drawing.Size(631, 23)
        Me.LIdealWeight.TabIndex = 345
        Me.LIdealWeight.Text = "Ideal Body Weight:"
        '
        'UltraTabPageControl32
        '
        Me.UltraTabPageControl32.Controls.Add(Me.LWeightChart)
        Me.UltraTabPageControl32.Controls.Add(Me.ChWeight)
        Me.UltraTabPageControl32.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl32.Name = "UltraTabPageControl32"
        Me.UltraTabPageControl32.Size = New System.Drawing.Size(757, 422)
        '
        'LWeightChart
        '
        Me.LWeightChart.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.LWeightChart.BackColor = System.Drawing.Color.Transparent
        Me.LWeightChart.Cursor = System.Windows.Forms.Cursors.Default
        Me.LWeightChart.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LWeightChart.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LWeightChart.Location = New System.Drawing.Point(24, 190)
        Me.LWeightChart.Name = "LWeightChart"
        Me.LWeightChart.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LWeightChart.Size = New System.Drawing.Size(708, 35)
        Me.LWeightChart.TabIndex = 350
        Me.LWeightChart.Text = "Unable to display chart because no weight data exists.  Add Weight information on the Nutr. Calc tab."
        '
        'ChWeight
        '
        Me.ChWeight.ChartType = Infragistics.UltraChart.Shared.Styles.ChartType.SplineChart
        Me.ChWeight.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ChWeight.Axis.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(220, Byte), Integer))
        PaintElement1.ElementType = Infragistics.UltraChart.Shared.Styles.PaintElementType.None
        PaintElement1.Fill = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.ChWeight.Axis.PE = PaintElement1
        Me.ChWeight.Axis.X.Labels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.ChWeight.Axis.X.Labels.FontColor = System.Drawing.Color.DimGray
        Me.ChWeight.Axis.X.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ChWeight.Axis.X.Labels.ItemFormatString = "<ITEM_LABEL>"
        Me.ChWeight.Axis.X.Labels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.ChWeight.Axis.X.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.ChWeight.Axis.X.Labels.SeriesLabels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.ChWeight.Axis.X.Labels.SeriesLabels.FontColor = System.Drawing.Color.DimGray
        Me.ChWeight.Axis.X.Labels.SeriesLabels.FormatString = ""
        Me.ChWeight.Axis.X.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ChWeight.Axis.X.Labels.SeriesLabels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.ChWeight.Axis.X.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.ChWeight.Axis.X.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ChWeight.Axis.X.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ChWeight.Axis.X.LineThickness = 1
        Me.ChWeight.Axis.X.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.ChWeight.Axis.X.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.ChWeight.Axis.X.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ChWeight.Axis.X.MajorGridLines.Visible = True
        Me.ChWeight.Axis.X.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.ChWeight.Axis.X.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.ChWeight.Axis.X.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ChWeight.Axis.X.MinorGridLines.Visible = False
        Me.ChWeight.Axis.X.TickmarkStyle = Infragistics.UltraChart.Shared.Styles.AxisTickStyle.Smart
        Me.ChWeight.Axis.X.Visible = True
        Me.ChWeight.Axis.X2.Labels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.ChWeight.Axis.X2.Labels.FontColor = System.Drawing.Color.Gray
        Me.ChWeight.Axis.X2.Labels.HorizontalAlign = System.Drawing.StringAlignment.Far
        Me.ChWeight.Axis.X2.Labels.ItemFormatString = "<ITEM_LABEL>"
        Me.ChWeight.Axis.X2.Labels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.ChWeight.Axis.X2.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.ChWeight.Axis.X2.Labels.SeriesLabels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.ChWeight.Axis.X2.Labels.SeriesLabels.FontColor = System.Drawing.Color.Gray
        Me.ChWeight.Axis.X2.Labels.SeriesLabels.FormatString = ""
        Me.ChWeight.Axis.X2.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Far
        Me.ChWeight.Axis.X2.Labels.SeriesLabels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.ChWeight.Axis.X2.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.ChWeight.Axis.X2.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ChWeight.Axis.X2.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ChWeight.Axis.X2.Labels.Visible = False
        Me.ChWeight.Axis.X2.LineThickness = 1
        Me.ChWeight.Axis.X2.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.ChWeight.Axis.X2.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.ChWeight.Axis.X2.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ChWeight.Axis.X2.MajorGridLines.Visible = True
        Me.ChWeight.Axis.X2.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.ChWeight.Axis.X2.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.ChWeight.Axis.X2.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ChWeight.Axis.X2.MinorGridLines.Visible = False
        Me.ChWeight.Axis.X2.TickmarkStyle = Infragistics.UltraChart.Shared.Styles.AxisTickStyle.Smart
        Me.ChWeight.Axis.X2.Visible = False
        Me.ChWeight.Axis.Y.Labels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.ChWeight.Axis.Y.Labels.FontColor = System.Drawing.Color.DimGray
        Me.ChWeight.Axis.Y.Labels.HorizontalAlign = System.Drawing.StringAlignment.Far
        Me.ChWeight.Axis.Y.Labels.ItemFormatString = "<DATA_VALUE:00.##>"
        Me.ChWeight.Axis.Y.Labels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.ChWeight.Axis.Y.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.Horizontal
        Me.ChWeight.Axis.Y.Labels.SeriesLabels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.ChWeight.Axis.Y.Labels.SeriesLabels.FontColor = System.Drawing.Color.DimGray
        Me.ChWeight.Axis.Y.Labels.SeriesLabels.FormatString = ""
        Me.ChWeight.Axis.Y.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Far
        Me.ChWeight.Axis.Y.Labels.SeriesLabels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.ChWeight.Axis.Y.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.Horizontal
        Me.ChWeight.Axis.Y.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ChWeight.Axis.Y.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ChWeight.Axis.Y.LineThickness = 1
        Me.ChWeight.Axis.Y.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.ChWeight.Axis.Y.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.ChWeight.Axis.Y.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ChWeight.Axis.Y.MajorGridLines.Visible = True
        Me.ChWeight.Axis.Y.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.ChWeight.Axis.Y.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.ChWeight.Axis.Y.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ChWeight.Axis.Y.MinorGridLines.Visible = False
        Me.ChWeight.Axis.Y.TickmarkInterval = 10.0R
        Me.ChWeight.Axis.Y.TickmarkStyle = Infragistics.UltraChart.Shared.Styles.AxisTickStyle.Smart
        Me.ChWeight.Axis.Y.Visible = True
        Me.ChWeight.Axis.Y2.Labels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.ChWeight.Axis.Y2.Labels.FontColor = System.Drawing.Color.Gray
        Me.ChWeight.Axis.Y2.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ChWeight.Axis.Y2.Labels.ItemFormatString = "<DATA_VALUE:00.##>"
        Me.ChWeight.Axis.Y2.Labels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.ChWeight.Axis.Y2.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.Horizontal
        Me.ChWeight.Axis.Y2.Labels.SeriesLabels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.ChWeight.Axis.Y2.Labels.SeriesLabels.FontColor = System.Drawing.Color.Gray
        Me.ChWeight.Axis.Y2.Labels.SeriesLabels.FormatString = ""
        Me.ChWeight.Axis.Y2.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ChWeight.Axis.Y2.Labels.SeriesLabels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.ChWeight.Axis.Y2.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.Horizontal
        Me.ChWeight.Axis.Y2.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ChWeight.Axis.Y2.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ChWeight.Axis.Y2.Labels.Visible = False
        Me.ChWeight.Axis.Y2.LineThickness = 1
        Me.ChWeight.Axis.Y2.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.ChWeight.Axis.Y2.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.ChWeight.Axis.Y2.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ChWeight.Axis.Y2.MajorGridLines.Visible = True
        Me.ChWeight.Axis.Y2.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.ChWeight.Axis.Y2.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.ChWeight.Axis.Y2.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ChWeight.Axis.Y2.MinorGridLines.Visible = False
        Me.ChWeight.Axis.Y2.TickmarkInterval = 10.0R
        Me.ChWeight.Axis.Y2.TickmarkStyle = Infragistics.UltraChart.Shared.Styles.AxisTickStyle.Smart
        Me.ChWeight.Axis.Y2.Visible = False
        Me.ChWeight.Axis.Z.Labels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.ChWeight.Axis.Z.Labels.FontColor = System.Drawing.Color.DimGray
        Me.ChWeight.Axis.Z.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ChWeight.Axis.Z.Labels.ItemFormatString = ""
        Me.ChWeight.Axis.Z.Labels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.ChWeight.Axis.Z.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.Horizontal
        Me.ChWeight.Axis.Z.Labels.SeriesLabels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.ChWeight.Axis.Z.Labels.SeriesLabels.FontColor = System.Drawing.Color.DimGray
        Me.ChWeight.Axis.Z.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ChWeight.Axis.Z.Labels.SeriesLabels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.ChWeight.Axis.Z.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.Horizontal
        Me.ChWeight.Axis.Z.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ChWeight.Axis.Z.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ChWeight.Axis.Z.LineThickness = 1
        Me.ChWeight.Axis.Z.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.ChWeight.Axis.Z.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.ChWeight.Axis.Z.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ChWeight.Axis.Z.MajorGridLines.Visible = True
        Me.ChWeight.Axis.Z.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.ChWeight.Axis.Z.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.ChWeight.Axis.Z.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ChWeight.Axis.Z.MinorGridLines.Visible = False
        Me.ChWeight.Axis.Z.TickmarkStyle = Infragistics.UltraChart.Shared.Styles.AxisTickStyle.Smart
        Me.ChWeight.Axis.Z.Visible = False
        Me.ChWeight.Axis.Z2.Labels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.ChWeight.Axis.Z2.Labels.FontColor = System.Drawing.Color.Gray
        Me.ChWeight.Axis.Z2.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ChWeight.Axis.Z2.Labels.ItemFormatString = ""
        Me.ChWeight.Axis.Z2.Labels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.ChWeight.Axis.Z2.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.Horizontal
        Me.ChWeight.Axis.Z2.Labels.SeriesLabels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.ChWeight.Axis.Z2.Labels.SeriesLabels.FontColor = System.Drawing.Color.Gray
        Me.ChWeight.Axis.Z2.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ChWeight.Axis.Z2.Labels.SeriesLabels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.ChWeight.Axis.Z2.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.Horizontal
        Me.ChWeight.Axis.Z2.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ChWeight.Axis.Z2.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ChWeight.Axis.Z2.Labels.Visible = False
        Me.ChWeight.Axis.Z2.LineThickness = 1
        Me.ChWeight.Axis.Z2.MajorGridLines.AlphaLevel = CType(255, Byte)
    End Sub

#End Region
End Class
