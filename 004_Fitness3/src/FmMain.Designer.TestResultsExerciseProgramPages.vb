Partial Class FmMain
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart14()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FmMain))
        Dim DateButton13 As Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton = New Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton
        Dim DateButton14 As Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton = New Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton
        Dim Appearance87 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance88 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance89 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance90 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance91 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraTab28 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab29 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab30 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim Override18 As Infragistics.Win.UltraWinTree.Override = New Infragistics.Win.UltraWinTree.Override
        Dim Override19 As Infragistics.Win.UltraWinTree.Override = New Infragistics.Win.UltraWinTree.Override
        Dim Override20 As Infragistics.Win.UltraWinTree.Override = New Infragistics.Win.UltraWinTree.Override
        Dim Override21 As Infragistics.Win.UltraWinTree.Override = New Infragistics.Win.UltraWinTree.Override
        Dim RasterMagnifyGlass3 As Leadtools.WinForms.RasterMagnifyGlass = New Leadtools.WinForms.RasterMagnifyGlass
        '
        'PBAddTest
        '
        Me.PBAddTest.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PBAddTest.Location = New System.Drawing.Point(9, 16)
        Me.PBAddTest.Name = "PBAddTest"
        Me.PBAddTest.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PBAddTest.Size = New System.Drawing.Size(65, 34)
        Me.PBAddTest.TabIndex = 0
        Me.PBAddTest.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.PBAddTest.UseVisualStyleBackColor = False
        '
        '_Frame_16
        '
        Me._Frame_16.BackColor = System.Drawing.Color.Transparent
        Me._Frame_16.Controls.Add(Me.RBProtocols)
        Me._Frame_16.Controls.Add(Me.RBTestsPerformed)
        Me._Frame_16.Controls.Add(Me.RBTestsGoals)
        Me._Frame_16.Controls.Add(Me.RBTestsAll)
        Me._Frame_16.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Frame_16.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Frame_16.Location = New System.Drawing.Point(4, 3)
        Me._Frame_16.Name = "_Frame_16"
        Me._Frame_16.Padding = New System.Windows.Forms.Padding(0)
        Me._Frame_16.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Frame_16.Size = New System.Drawing.Size(530, 54)
        Me._Frame_16.TabIndex = 0
        Me._Frame_16.TabStop = False
        Me._Frame_16.Text = "Show Tests:"
        '
        'RBProtocols
        '
        Me.RBProtocols.BackColor = System.Drawing.Color.Transparent
        Me.RBProtocols.Cursor = System.Windows.Forms.Cursors.Default
        Me.RBProtocols.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RBProtocols.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RBProtocols.Location = New System.Drawing.Point(398, 18)
        Me.RBProtocols.Name = "RBProtocols"
        Me.RBProtocols.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RBProtocols.Size = New System.Drawing.Size(120, 30)
        Me.RBProtocols.TabIndex = 3
        Me.RBProtocols.TabStop = True
        Me.RBProtocols.Text = "Test Protocols"
        Me.RBProtocols.UseVisualStyleBackColor = False
        '
        'RBTestsPerformed
        '
        Me.RBTestsPerformed.BackColor = System.Drawing.Color.Transparent
        Me.RBTestsPerformed.Cursor = System.Windows.Forms.Cursors.Default
        Me.RBTestsPerformed.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RBTestsPerformed.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RBTestsPerformed.Location = New System.Drawing.Point(186, 18)
        Me.RBTestsPerformed.Name = "RBTestsPerformed"
        Me.RBTestsPerformed.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RBTestsPerformed.Size = New System.Drawing.Size(226, 30)
        Me.RBTestsPerformed.TabIndex = 2
        Me.RBTestsPerformed.TabStop = True
        Me.RBTestsPerformed.Text = "Performed on Last Testing Date"
        Me.RBTestsPerformed.UseVisualStyleBackColor = False
        '
        'RBTestsGoals
        '
        Me.RBTestsGoals.BackColor = System.Drawing.Color.Transparent
        Me.RBTestsGoals.Cursor = System.Windows.Forms.Cursors.Default
        Me.RBTestsGoals.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RBTestsGoals.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RBTestsGoals.Location = New System.Drawing.Point(61, 18)
        Me.RBTestsGoals.Name = "RBTestsGoals"
        Me.RBTestsGoals.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RBTestsGoals.Size = New System.Drawing.Size(145, 30)
        Me.RBTestsGoals.TabIndex = 1
        Me.RBTestsGoals.TabStop = True
        Me.RBTestsGoals.Text = "Related to Goals"
        Me.RBTestsGoals.UseVisualStyleBackColor = False
        '
        'RBTestsAll
        '
        Me.RBTestsAll.BackColor = System.Drawing.Color.Transparent
        Me.RBTestsAll.Cursor = System.Windows.Forms.Cursors.Default
        Me.RBTestsAll.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RBTestsAll.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RBTestsAll.Location = New System.Drawing.Point(12, 18)
        Me.RBTestsAll.Name = "RBTestsAll"
        Me.RBTestsAll.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RBTestsAll.Size = New System.Drawing.Size(49, 30)
        Me.RBTestsAll.TabIndex = 0
        Me.RBTestsAll.TabStop = True
        Me.RBTestsAll.Text = "All"
        Me.RBTestsAll.UseVisualStyleBackColor = False
        '
        'PBViewTestWorksheet
        '
        Me.PBViewTestWorksheet.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.PBViewTestWorksheet.BackColor = System.Drawing.SystemColors.Control
        Me.PBViewTestWorksheet.BackgroundImage = Global.Fitness3.My.Resources.Resources.viewworksheet_60x29
        Me.PBViewTestWorksheet.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PBViewTestWorksheet.Cursor = System.Windows.Forms.Cursors.Default
        Me.PBViewTestWorksheet.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PBViewTestWorksheet.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PBViewTestWorksheet.Location = New System.Drawing.Point(625, 386)
        Me.PBViewTestWorksheet.Name = "PBViewTestWorksheet"
        Me.PBViewTestWorksheet.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PBViewTestWorksheet.Size = New System.Drawing.Size(65, 34)
        Me.PBViewTestWorksheet.TabIndex = 12
        Me.PBViewTestWorksheet.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.PBViewTestWorksheet.UseVisualStyleBackColor = False
        '
        'PBPrintTestWorksheet
        '
        Me.PBPrintTestWorksheet.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.PBPrintTestWorksheet.BackColor = System.Drawing.SystemColors.Control
        Me.PBPrintTestWorksheet.BackgroundImage = Global.Fitness3.My.Resources.Resources.printworksheet_60x29
        Me.PBPrintTestWorksheet.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PBPrintTestWorksheet.Cursor = System.Windows.Forms.Cursors.Default
        Me.PBPrintTestWorksheet.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PBPrintTestWorksheet.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PBPrintTestWorksheet.Location = New System.Drawing.Point(554, 386)
        Me.PBPrintTestWorksheet.Name = "PBPrintTestWorksheet"
        Me.PBPrintTestWorksheet.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PBPrintTestWorksheet.Size = New System.Drawing.Size(65, 34)
        Me.PBPrintTestWorksheet.TabIndex = 11
        Me.PBPrintTestWorksheet.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.PBPrintTestWorksheet.UseVisualStyleBackColor = False
        '
        '_Label_10
        '
        Me._Label_10.BackColor = System.Drawing.Color.Transparent
        Me._Label_10.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label_10.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label_10.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label_10.Location = New System.Drawing.Point(445, 60)
        Me._Label_10.Name = "_Label_10"
        Me._Label_10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label_10.Size = New System.Drawing.Size(160, 16)
        Me._Label_10.TabIndex = 36
        Me._Label_10.Text = "Tests To Be Performed:"
        '
        '_Label_8
        '
        Me._Label_8.BackColor = System.Drawing.Color.Transparent
        Me._Label_8.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label_8.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label_8.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label_8.Location = New System.Drawing.Point(1, 60)
        Me._Label_8.Name = "_Label_8"
        Me._Label_8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label_8.Size = New System.Drawing.Size(99, 16)
        Me._Label_8.TabIndex = 35
        Me._Label_8.Text = "Available Tests:"
        '
        'Label99
        '
        Me.Label99.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label99.BackColor = System.Drawing.Color.Transparent
        Me.Label99.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label99.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label99.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label99.Location = New System.Drawing.Point(389, 287)
        Me.Label99.Name = "Label99"
        Me.Label99.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label99.Size = New System.Drawing.Size(38, 18)
        Me.Label99.TabIndex = 275
        Me.Label99.Text = "Bold"
        '
        'UltraTabPageControl9
        '
        Me.UltraTabPageControl9.Controls.Add(Me.PBChooseTestDates)
        Me.UltraTabPageControl9.Controls.Add(Me.EnTestEndDate)
        Me.UltraTabPageControl9.Controls.Add(Me.EnTestStartDate)
        Me.UltraTabPageControl9.Controls.Add(Me.Label54)
        Me.UltraTabPageControl9.Controls.Add(Me.Label55)
        Me.UltraTabPageControl9.Controls.Add(Me.TBTests)
        Me.UltraTabPageControl9.Controls.Add(Me.CBTestsCalcs)
        Me.UltraTabPageControl9.Controls.Add(Me.PBHelpResults)
        Me.UltraTabPageControl9.Controls.Add(Me.PBPrintTestReport)
        Me.UltraTabPageControl9.Controls.Add(Me.PBViewTestReport)
        Me.UltraTabPageControl9.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl9.Name = "UltraTabPageControl9"
        Me.UltraTabPageControl9.Size = New System.Drawing.Size(783, 426)
        '
        'PBChooseTestDates
        '
        Me.PBChooseTestDates.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.PBChooseTestDates.BackColor = System.Drawing.Color.White
        Me.PBChooseTestDates.BackgroundImage = Global.Fitness3.My.Resources.Resources.choosetestdates_91x29
        Me.PBChooseTestDates.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PBChooseTestDates.Location = New System.Drawing.Point(333, 389)
        Me.PBChooseTestDates.Name = "PBChooseTestDates"
        Me.PBChooseTestDates.Size = New System.Drawing.Size(94, 32)
        Me.PBChooseTestDates.TabIndex = 3
        Me.PBChooseTestDates.UseVisualStyleBackColor = False
        '
        'EnTestEndDate
        '
        Me.EnTestEndDate.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.EnTestEndDate.DateButtons.Add(DateButton13)
        Me.EnTestEndDate.Location = New System.Drawing.Point(240, 401)
        Me.EnTestEndDate.Name = "EnTestEndDate"
        Me.EnTestEndDate.NonAutoSizeHeight = 21
        Me.EnTestEndDate.Size = New System.Drawing.Size(87, 21)
        Me.EnTestEndDate.TabIndex = 2
        Me.EnTestEndDate.Value = New Date(2009, 8, 13, 0, 0, 0, 0)
        '
        'EnTestStartDate
        '
        Me.EnTestStartDate.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.EnTestStartDate.DateButtons.Add(DateButton14)
        Me.EnTestStartDate.Location = New System.Drawing.Point(81, 401)
        Me.EnTestStartDate.Name = "EnTestStartDate"
        Me.EnTestStartDate.NonAutoSizeHeight = 21
        Me.EnTestStartDate.Size = New System.Drawing.Size(91, 21)
        Me.EnTestStartDate.TabIndex = 1
        Me.EnTestStartDate.Value = New Date(2009, 8, 13, 0, 0, 0, 0)
        '
        'Label54
        '
        Me.Label54.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.Label54.BackColor = System.Drawing.Color.Transparent
        Me.Label54.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label54.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label54.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label54.Location = New System.Drawing.Point(164, 389)
        Me.Label54.Name = "Label54"
        Me.Label54.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label54.Size = New System.Drawing.Size(79, 39)
        Me.Label54.TabIndex = 283
        Me.Label54.Text = "Test Range End Date:"
        Me.Label54.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label55
        '
        Me.Label55.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.Label55.BackColor = System.Drawing.Color.Transparent
        Me.Label55.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label55.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label55.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label55.Location = New System.Drawing.Point(5, 389)
        Me.Label55.Name = "Label55"
        Me.Label55.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label55.Size = New System.Drawing.Size(81, 33)
        Me.Label55.TabIndex = 282
        Me.Label55.Text = "Test Range Start Date:"
        Me.Label55.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'TBTests
        '
        Appearance87.BackColor = System.Drawing.Color.Silver
        Appearance87.BackColor2 = System.Drawing.Color.Silver
        Appearance87.ForeColor = System.Drawing.Color.Black
        Me.TBTests.ActiveTabAppearance = Appearance87
        Me.TBTests.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Appearance88.BackColor = System.Drawing.Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(252, Byte), Integer))
        Appearance88.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(106, Byte), Integer))
        Appearance88.BackGradientStyle = CType(3, Infragistics.Win.GradientStyle)
        Appearance88.ForeColor = System.Drawing.Color.Black
        Me.TBTests.Appearance = Appearance88
        Appearance89.BackColor = System.Drawing.Color.FromArgb(CType(CType(165, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(165, Byte), Integer))
        Appearance89.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(165, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(165, Byte), Integer))
        Me.TBTests.ClientAreaAppearance = Appearance89
        Me.TBTests.Controls.Add(Me.UltraTabSharedControlsPage6)
        Me.TBTests.Controls.Add(Me.CHNorms)
        Me.TBTests.Controls.Add(Me.UltraTabPageControl29)
        Me.TBTests.Controls.Add(Me.UltraTabPageControl33)
        Me.TBTests.Location = New System.Drawing.Point(0, 0)
        Me.TBTests.Name = "TBTests"
        Appearance90.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(63, Byte), Integer), CType(CType(166, Byte), Integer))
        Appearance90.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(63, Byte), Integer), CType(CType(166, Byte), Integer))
        Me.TBTests.SelectedTabAppearance = Appearance90
        Me.TBTests.SharedControlsPage = Me.UltraTabSharedControlsPage6
        Me.TBTests.Size = New System.Drawing.Size(783, 383)
        Me.TBTests.Style = CType(3, Infragistics.Win.UltraWinTabControl.UltraTabControlStyle)
        Appearance91.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(173, Byte), Integer))
        Me.TBTests.TabHeaderAreaAppearance = Appearance91
        Me.TBTests.TabIndex = 0
        Me.TBTests.TabOrientation = Infragistics.Win.UltraWinTabs.TabOrientation.LeftTop
        UltraTab28.TabPage = Me.CHNorms
        UltraTab28.Text = "Charts"
        UltraTab29.TabPage = Me.UltraTabPageControl29
        UltraTab29.Text = "List"
        UltraTab30.TabPage = Me.UltraTabPageControl33
        UltraTab30.Text = "Physiologic Age"
        Me.TBTests.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab28, UltraTab29, UltraTab30})
        '
        'UltraTabSharedControlsPage6
        '
        Me.UltraTabSharedControlsPage6.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage6.Name = "UltraTabSharedControlsPage6"
        Me.UltraTabSharedControlsPage6.Size = New System.Drawing.Size(757, 379)
        '
        'CBTestsCalcs
        '
        Me.CBTestsCalcs.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.CBTestsCalcs.BackColor = System.Drawing.Color.Transparent
        Me.CBTestsCalcs.Checked = True
        Me.CBTestsCalcs.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBTestsCalcs.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CBTestsCalcs.Location = New System.Drawing.Point(439, 387)
        Me.CBTestsCalcs.Name = "CBTestsCalcs"
        Me.CBTestsCalcs.Size = New System.Drawing.Size(136, 29)
        Me.CBTestsCalcs.TabIndex = 268
        Me.CBTestsCalcs.Text = "Show Calculations"
        Me.CBTestsCalcs.UseVisualStyleBackColor = False
        '
        'PBHelpResults
        '
        Me.PBHelpResults.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.PBHelpResults.BackColor = System.Drawing.SystemColors.Control
        Me.PBHelpResults.BackgroundImage = Global.Fitness3.My.Resources.Resources.help_D
        Me.PBHelpResults.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PBHelpResults.Cursor = System.Windows.Forms.Cursors.Default
        Me.PBHelpResults.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PBHelpResults.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PBHelpResults.Location = New System.Drawing.Point(711, 389)
        Me.PBHelpResults.Name = "PBHelpResults"
        Me.PBHelpResults.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PBHelpResults.Size = New System.Drawing.Size(65, 34)
        Me.PBHelpResults.TabIndex = 6
        Me.PBHelpResults.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.PBHelpResults.UseVisualStyleBackColor = False
        '
        'PBPrintTestReport
        '
        Me.PBPrintTestReport.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.PBPrintTestReport.BackColor = System.Drawing.SystemColors.Control
        Me.PBPrintTestReport.BackgroundImage = Global.Fitness3.My.Resources.Resources.print_D
        Me.PBPrintTestReport.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PBPrintTestReport.Cursor = System.Windows.Forms.Cursors.Default
        Me.PBPrintTestReport.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PBPrintTestReport.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PBPrintTestReport.Location = New System.Drawing.Point(574, 389)
        Me.PBPrintTestReport.Name = "PBPrintTestReport"
        Me.PBPrintTestReport.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PBPrintTestReport.Size = New System.Drawing.Size(65, 34)
        Me.PBPrintTestReport.TabIndex = 4
        Me.PBPrintTestReport.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.PBPrintTestReport.UseVisualStyleBackColor = False
        '
        'PBViewTestReport
        '
        Me.PBViewTestReport.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.PBViewTestReport.BackColor = System.Drawing.SystemColors.Control
        Me.PBViewTestReport.BackgroundImage = Global.Fitness3.My.Resources.Resources.view_D
        Me.PBViewTestReport.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PBViewTestReport.Cursor = System.Windows.Forms.Cursors.Default
        Me.PBViewTestReport.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PBViewTestReport.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PBViewTestReport.Location = New System.Drawing.Point(644, 389)
        Me.PBViewTestReport.Name = "PBViewTestReport"
        Me.PBViewTestReport.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PBViewTestReport.Size = New System.Drawing.Size(65, 34)
        Me.PBViewTestReport.TabIndex = 5
        Me.PBViewTestReport.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.PBViewTestReport.UseVisualStyleBackColor = False
        '
        'UltraTabPageControl10
        '
        Me.UltraTabPageControl10.Controls.Add(Me.TRCoolDown)
        Me.UltraTabPageControl10.Controls.Add(Me.TRWorkout)
        Me.UltraTabPageControl10.Controls.Add(Me.TRWarmUp)
        Me.UltraTabPageControl10.Controls.Add(Me.TRExercise)
        Me.UltraTabPageControl10.Controls.Add(Me.ImPic)
        Me.UltraTabPageControl10.Controls.Add(Me._Frame_8)
        Me.UltraTabPageControl10.Controls.Add(Me.Label41)
        Me.UltraTabPageControl10.Controls.Add(Me.PBViewExercises)
        Me.UltraTabPageControl10.Controls.Add(Me.PBExpert)
        Me.UltraTabPageControl10.Controls.Add(Me.PBHelpProgram)
        Me.UltraTabPageControl10.Controls.Add(Me.PBVary)
        Me.UltraTabPageControl10.Controls.Add(Me.CMSearch)
        Me.UltraTabPageControl10.Controls.Add(Me.PBDownWarmup)
        Me.UltraTabPageControl10.Controls.Add(Me.PBUpWarmUp)
        Me.UltraTabPageControl10.Controls.Add(Me.PBSelectWarmUp)
        Me.UltraTabPageControl10.Controls.Add(Me.PBRemoveWarmUp)
        Me.UltraTabPageControl10.Controls.Add(Me.PBSelectWorkout)
        Me.UltraTabPageControl10.Controls.Add(Me.PBRemoveWorkout)
        Me.UltraTabPageControl10.Controls.Add(Me.PBSelectCoolDown)
        Me.UltraTabPageControl10.Controls.Add(Me.PBRemoveCoolDown)
        Me.UltraTabPageControl10.Controls.Add(Me.PBDownWorkout)
        Me.UltraTabPageControl10.Controls.Add(Me.PBUpWorkout)
        Me.UltraTabPageControl10.Controls.Add(Me.PBDownCoolDown)
        Me.UltraTabPageControl10.Controls.Add(Me.PBUpCoolDown)
        Me.UltraTabPageControl10.Controls.Add(Me.PBCopy)
        Me.UltraTabPageControl10.Controls.Add(Me.PBNext)
        Me.UltraTabPageControl10.Controls.Add(Me.LExerciseTitle)
        Me.UltraTabPageControl10.Controls.Add(Me._Label_9)
        Me.UltraTabPageControl10.Controls.Add(Me._Label_78)
        Me.UltraTabPageControl10.Controls.Add(Me._Label_79)
        Me.UltraTabPageControl10.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl10.Name = "UltraTabPageControl10"
        Me.UltraTabPageControl10.Size = New System.Drawing.Size(783, 426)
        '
        'TRCoolDown
        '
        Me.TRCoolDown.AllowDrop = True
        Me.TRCoolDown.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.TRCoolDown.ColumnSettings.AutoFitColumns = Infragistics.Win.UltraWinTree.AutoFitColumns.ResizeAllColumns
        Me.TRCoolDown.ColumnSettings.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.None
        Me.TRCoolDown.ColumnSettings.BorderStyleColumnHeader = Infragistics.Win.UIElementBorderStyle.None
        Me.TRCoolDown.ColumnSettings.LabelPosition = CType(1, Infragistics.Win.UltraWinTree.NodeLayoutLabelPosition)
        Me.TRCoolDown.FullRowSelect = True
        Me.TRCoolDown.HideSelection = False
        Me.TRCoolDown.ImageTransparentColor = System.Drawing.Color.Transparent
        Me.TRCoolDown.Location = New System.Drawing.Point(423, 226)
        Me.TRCoolDown.Name = "TRCoolDown"
        Me.TRCoolDown.NodeConnectorColor = System.Drawing.SystemColors.ControlDark
        Override18.SelectionType = Infragistics.Win.UltraWinTree.SelectType.None
        Me.TRCoolDown.Override = Override18
        Me.TRCoolDown.ShowLines = False
        Me.TRCoolDown.ShowRootLines = False
        Me.TRCoolDown.Size = New System.Drawing.Size(311, 69)
        Me.TRCoolDown.TabIndex = 16
        '
        'TRWorkout
        '
        Me.TRWorkout.AllowDrop = True
        Me.TRWorkout.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.TRWorkout.ColumnSettings.AutoFitColumns = Infragistics.Win.UltraWinTree.AutoFitColumns.ResizeAllColumns
        Me.TRWorkout.ColumnSettings.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.None
        Me.TRWorkout.ColumnSettings.BorderStyleColumnHeader = Infragistics.Win.UIElementBorderStyle.None
        Me.TRWorkout.ColumnSettings.LabelPosition = CType(1, Infragistics.Win.UltraWinTree.NodeLayoutLabelPosition)
        Me.TRWorkout.FullRowSelect = True
        Me.TRWorkout.HideSelection = False
        Me.TRWorkout.ImageTransparentColor = System.Drawing.Color.Transparent
        Me.TRWorkout.Location = New System.Drawing.Point(423, 138)
        Me.TRWorkout.Name = "TRWorkout"
        Me.TRWorkout.NodeConnectorColor = System.Drawing.SystemColors.ControlDark
        Override19.SelectionType = Infragistics.Win.UltraWinTree.SelectType.None
        Me.TRWorkout.Override = Override19
        Me.TRWorkout.ShowLines = False
        Me.TRWorkout.ShowRootLines = False
        Me.TRWorkout.Size = New System.Drawing.Size(311, 69)
        Me.TRWorkout.TabIndex = 13
        '
        'TRWarmUp
        '
        Me.TRWarmUp.AllowDrop = True
        Me.TRWarmUp.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.TRWarmUp.ColumnSettings.AutoFitColumns = Infragistics.Win.UltraWinTree.AutoFitColumns.ResizeAllColumns
        Me.TRWarmUp.ColumnSettings.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.None
        Me.TRWarmUp.ColumnSettings.BorderStyleColumnHeader = Infragistics.Win.UIElementBorderStyle.None
        Me.TRWarmUp.ColumnSettings.LabelPosition = CType(1, Infragistics.Win.UltraWinTree.NodeLayoutLabelPosition)
        Me.TRWarmUp.FullRowSelect = True
        Me.TRWarmUp.HideSelection = False
        Me.TRWarmUp.ImageTransparentColor = System.Drawing.Color.Transparent
        Me.TRWarmUp.Location = New System.Drawing.Point(423, 50)
        Me.TRWarmUp.Name = "TRWarmUp"
        Me.TRWarmUp.NodeConnectorColor = System.Drawing.SystemColors.ControlDark
        Override20.SelectionType = Infragistics.Win.UltraWinTree.SelectType.None
        Me.TRWarmUp.Override = Override20
        Me.TRWarmUp.ShowLines = False
        Me.TRWarmUp.ShowRootLines = False
        Me.TRWarmUp.Size = New System.Drawing.Size(311, 69)
        Me.TRWarmUp.TabIndex = 10
        '
        'TRExercise
        '
        Me.TRExercise.AllowDrop = True
        Me.TRExercise.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom), System.Windows.Forms.AnchorStyles)
        Me.TRExercise.ColumnSettings.AutoFitColumns = Infragistics.Win.UltraWinTree.AutoFitColumns.ResizeAllColumns
        Me.TRExercise.ColumnSettings.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.None
        Me.TRExercise.ColumnSettings.BorderStyleColumnHeader = Infragistics.Win.UIElementBorderStyle.None
        Me.TRExercise.ColumnSettings.LabelPosition = CType(1, Infragistics.Win.UltraWinTree.NodeLayoutLabelPosition)
        Me.TRExercise.FullRowSelect = True
        Me.TRExercise.HideSelection = False
        Me.TRExercise.ImageTransparentColor = System.Drawing.Color.Transparent
        Me.TRExercise.Location = New System.Drawing.Point(10, 53)
        Me.TRExercise.Name = "TRExercise"
        Me.TRExercise.NodeConnectorColor = System.Drawing.SystemColors.ControlDark
        Override21.SelectionType = Infragistics.Win.UltraWinTree.SelectType.None
        Me.TRExercise.Override = Override21
        Me.TRExercise.Size = New System.Drawing.Size(286, 307)
        Me.TRExercise.TabIndex = 1
        '
        'ImPic
        '
        Me.ImPic.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.ImPic.AnimateFloater = True
        Me.ImPic.AnimateRegion = True
        Me.ImPic.AutoDisposeImages = True
        Me.ImPic.AutoResetScaleFactor = True
        Me.ImPic.AutoResetScrollPosition = True
        Me.ImPic.AutoScroll = True
        Me.ImPic.BackColor = System.Drawing.Color.Transparent
        Me.ImPic.BindingData = Nothing
        Me.ImPic.BindingLoadBitsPerPixel = 24
        Me.ImPic.BindingRasterCodecs = Nothing
        Me.ImPic.BindingSaveBitsPerPixel = 24
        Me.ImPic.BindingSaveImageFormat = Leadtools.RasterImageFormat.Jpeg
        Me.ImPic.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ImPic.DoubleBuffer = True
        Me.ImPic.EnableScrollingInterface = False
        Me.ImPic.EnableTimer = False
        Me.ImPic.FloaterImage = Nothing
        Me.ImPic.FloaterPosition = New System.Drawing.Point(0, 0)
        Me.ImPic.FloaterVisible = True
        Me.ImPic.FrameColor = System.Drawing.Color.Black
        Me.ImPic.FrameShadowColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ImPic.FrameShadowSize = New System.Drawing.SizeF(0.0!, 0.0!)
        Me.ImPic.FramesIsPartOfImage = True
        Me.ImPic.FrameSize = New System.Drawing.SizeF(0.0!, 0.0!)
        Me.ImPic.HorizontalAlignMode = Leadtools.RasterPaintAlignMode.Near
        Me.ImPic.Image = Nothing
        Me.ImPic.InteractiveMode = Leadtools.WinForms.RasterViewerInteractiveMode.None
        Me.ImPic.InteractiveRegionCombineMode = Leadtools.RasterRegionCombineMode.Set
        Me.ImPic.InteractiveRegionType = Leadtools.WinForms.RasterViewerInteractiveRegionType.Rectangle
        Me.ImPic.Location = New System.Drawing.Point(309, 305)
        RasterMagnifyGlass3.Border3DStyle = System.Windows.Forms.Border3DStyle.Raised
        RasterMagnifyGlass3.BorderColor = System.Drawing.Color.Black
        RasterMagnifyGlass3.BorderWidth = 1
        RasterMagnifyGlass3.Crosshair = Leadtools.WinForms.RasterMagnifyGlassCrosshair.Fine
        RasterMagnifyGlass3.CrosshairColor = System.Drawing.Color.Black
        RasterMagnifyGlass3.CrosshairWidth = 1
        RasterMagnifyGlass3.RoundRectangleEllipseSize = New System.Drawing.Size(20, 20)
        RasterMagnifyGlass3.ScaleFactor = 2.0!
        RasterMagnifyGlass3.Shape = CType(2, Leadtools.WinForms.RasterMagnifyGlassShape)
        RasterMagnifyGlass3.Size = New System.Drawing.Size(150, 150)
        Me.ImPic.MagnifyGlass = RasterMagnifyGlass3
        Me.ImPic.Name = "ImPic"
        Me.ImPic.ScaleFactor = 1.0R
        Me.ImPic.ScrollPosition = New System.Drawing.Point(0, 0)
        Me.ImPic.Size = New System.Drawing.Size(100, 100)
        Me.ImPic.SizeMode = CType(1, Leadtools.RasterPaintSizeMode)
        Me.ImPic.SmallScrollChangeRatio = 20
        Me.ImPic.SourceRectangle = New System.Drawing.Rectangle(0, 0, 0, 0)
        Me.ImPic.TabIndex = 56
        Me.ImPic.Text = "RasterImageViewer1"
        Me.ImPic.UseDpi = False
        Me.ImPic.VerticalAlignMode = Leadtools.RasterPaintAlignMode.Near
        '
        '_Frame_8
        '
        Me._Frame_8.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me._Frame_8.BackColor = System.Drawing.Color.Transparent
        Me._Frame_8.Controls.Add(Me.RBAnatomical)
        Me._Frame_8.Controls.Add(Me.RBCommon)
        Me._Frame_8.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Frame_8.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Frame_8.Location = New System.Drawing.Point(415, 305)
        Me._Frame_8.Name = "_Frame_8"
        Me._Frame_8.Padding = New System.Windows.Forms.Padding(0)
        Me._Frame_8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Frame_8.Size = New System.Drawing.Size(284, 39)
        Me._Frame_8.TabIndex = 19
        Me._Frame_8.TabStop = False
        Me._Frame_8.Text = "Exercise Names:"
        '
        'RBAnatomical
        '
        Me.RBAnatomical.BackColor = System.Drawing.Color.Transparent
        Me.RBAnatomical.Cursor = System.Windows.Forms.Cursors.Default
        Me.RBAnatomical.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RBAnatomical.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RBAnatomical.Location = New System.Drawing.Point(10, 16)
        Me.RBAnatomical.Name = "RBAnatomical"
        Me.RBAnatomical.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RBAnatomical.Size = New System.Drawing.Size(143, 17)
        Me.RBAnatomical.TabIndex = 0
        Me.RBAnatomical.TabStop = True
        Me.RBAnatomical.Text = "Anatomical Names"
        Me.RBAnatomical.UseVisualStyleBackColor = False
        '
        'RBCommon
        '
        Me.RBCommon.BackColor = System.Drawing.Color.Transparent
        Me.RBCommon.Cursor = System.Windows.Forms.Cursors.Default
        Me.RBCommon.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RBCommon.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RBCommon.Location = New System.Drawing.Point(156, 16)
        Me.RBCommon.Name = "RBCommon"
        Me.RBCommon.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RBCommon.Size = New System.Drawing.Size(125, 17)
        Me.RBCommon.TabIndex = 1
        Me.RBCommon.TabStop = True
        Me.RBCommon.Text = "Common Names"
        Me.RBCommon.UseVisualStyleBackColor = False
        '
        'Label41
        '
        Me.Label41.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label41.BackColor = System.Drawing.Color.Transparent
        Me.Label41.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label41.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label41.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label41.Location = New System.Drawing.Point(420, 31)
        Me.Label41.Name = "Label41"
        Me.Label41.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label41.Size = New System.Drawing.Size(111, 16)
        Me.Label41.TabIndex = 52
        Me.Label41.Text = "Warm Up:"
        '
        'PBViewExercises
        '
        Me.PBViewExercises.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.PBViewExercises.BackColor = System.Drawing.SystemColors.Control
        Me.PBViewExercises.BackgroundImage = Global.Fitness3.My.Resources.Resources.View_exercises_A
        Me.PBViewExercises.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PBViewExercises.Cursor = System.Windows.Forms.Cursors.Default
        Me.PBViewExercises.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PBViewExercises.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PBViewExercises.Location = New System.Drawing.Point(111, 366)
        Me.PBViewExercises.Name = "PBViewExercises"
        Me.PBViewExercises.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PBViewExercises.Size = New System.Drawing.Size(67, 39)
        Me.PBViewExercises.TabIndex = 2
        Me.PBViewExercises.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.PBViewExercises.UseVisualStyleBackColor = False
        '
        'PBExpert
        '
        Me.PBExpert.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.PBExpert.BackColor = System.Drawing.Color.Transparent
        Me.PBExpert.BackgroundImage = Global.Fitness3.My.Resources.Resources.use_exercise_expert_159x36
        Me.PBExpert.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PBExpert.Cursor = System.Windows.Forms.Cursors.Default
        Me.PBExpert.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PBExpert.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PBExpert.Location = New System.Drawing.Point(415, 371)
        Me.PBExpert.Name = "PBExpert"
        Me.PBExpert.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PBExpert.Size = New System.Drawing.Size(159, 39)
        Me.PBExpert.TabIndex = 21
        Me.PBExpert.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.PBExpert.UseVisualStyleBackColor = False
        '
        'PBHelpProgram
        '
        Me.PBHelpProgram.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.PBHelpProgram.BackColor = System.Drawing.SystemColors.Control
        Me.PBHelpProgram.BackgroundImage = Global.Fitness3.My.Resources.Resources.help_D
        Me.PBHelpProgram.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PBHelpProgram.Cursor = System.Windows.Forms.Cursors.Default
        Me.PBHelpProgram.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PBHelpProgram.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PBHelpProgram.Location = New System.Drawing.Point(705, 377)
        Me.PBHelpProgram.Name = "PBHelpProgram"
        Me.PBHelpProgram.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PBHelpProgram.Size = New System.Drawing.Size(65, 34)
        Me.PBHelpProgram.TabIndex = 23
        Me.PBHelpProgram.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.PBHelpProgram.UseVisualStyleBackColor = False
        '
        'PBVary
        '
        Me.PBVary.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.PBVary.BackColor = System.Drawing.SystemColors.Control
        Me.PBVary.BackgroundImage = Global.Fitness3.My.Resources.Resources.vary_program
        Me.PBVary.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PBVary.Cursor = System.Windows.Forms.Cursors.Default
        Me.PBVary.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PBVary.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PBVary.Location = New System.Drawing.Point(582, 376)
        Me.PBVary.Name = "PBVary"
        Me.PBVary.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PBVary.Size = New System.Drawing.Size(81, 33)
        Me.PBVary.TabIndex = 22
        Me.PBVary.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolTip1.SetToolTip(Me.PBVary, "All Bold exercises have alternative exercises. Selecting this button will change " & _
                "all bold exercises to their next alternative exercise.")
        Me.PBVary.UseVisualStyleBackColor = False
        '
        'CMSearch
        '
        Me.CMSearch.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.CMSearch.BackColor = System.Drawing.SystemColors.Window
        Me.CMSearch.Cursor = System.Windows.Forms.Cursors.Default
        Me.CMSearch.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CMSearch.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CMSearch.ForeColor = System.Drawing.SystemColors.WindowText
        Me.CMSearch.Items.AddRange(New Object() {"Related to Goals", "Previous Program", "Rapid", "All Exercises"})
        Me.CMSearch.Location = New System.Drawing.Point(159, 9)
        Me.CMSearch.Name = "CMSearch"
        Me.CMSearch.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CMSearch.Size = New System.Drawing.Size(146, 22)
        Me.CMSearch.TabIndex = 0
        Me.ToolTip1.SetToolTip(Me.CMSearch, "Used to copy an existing Previous Program. Only works when the Search Type is Pre" & _
                "vious Program.")
        '
        'PBDownWarmup
        '
        Me.PBDownWarmup.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.PBDownWarmup.BackColor = System.Drawing.SystemColors.Control
        Me.PBDownWarmup.BackgroundImage = CType(resources.GetObject("PBDownWarmup.BackgroundImage"), System.Drawing.Image)
        Me.PBDownWarmup.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PBDownWarmup.Cursor = System.Windows.Forms.Cursors.Default
        Me.PBDownWarmup.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PBDownWarmup.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PBDownWarmup.Location = New System.Drawing.Point(743, 84)
        Me.PBDownWarmup.Name = "PBDownWarmup"
        Me.PBDownWarmup.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PBDownWarmup.Size = New System.Drawing.Size(27, 28)
        Me.PBDownWarmup.TabIndex = 12
        Me.PBDownWarmup.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.PBDownWarmup.UseVisualStyleBackColor = False
        '
        'PBUpWarmUp
        '
        Me.PBUpWarmUp.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.PBUpWarmUp.BackColor = System.Drawing.SystemColors.Control
        Me.PBUpWarmUp.BackgroundImage = CType(resources.GetObject("PBUpWarmUp.BackgroundImage"), System.Drawing.Image)
        Me.PBUpWarmUp.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PBUpWarmUp.Cursor = System.Windows.Forms.Cursors.Default
        Me.PBUpWarmUp.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PBUpWarmUp.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PBUpWarmUp.Location = New System.Drawing.Point(743, 55)
        Me.PBUpWarmUp.Name = "PBUpWarmUp"
        Me.PBUpWarmUp.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PBUpWarmUp.Size = New System.Drawing.Size(27, 28)
        Me.PBUpWarmUp.TabIndex = 11
        Me.PBUpWarmUp.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.PBUpWarmUp.UseVisualStyleBackColor = False
        '
        'PBSelectWarmUp
        '
        Me.PBSelectWarmUp.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.PBSelectWarmUp.BackColor = System.Drawing.SystemColors.Control
        Me.PBSelectWarmUp.BackgroundImage = Global.Fitness3.My.Resources.Resources.select_exercise_E
        Me.PBSelectWarmUp.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PBSelectWarmUp.Cursor = System.Windows.Forms.Cursors.Default
        Me.PBSelectWarmUp.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PBSelectWarmUp.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PBSelectWarmUp.Location = New System.Drawing.Point(309, 50)
        Me.PBSelectWarmUp.Name = "PBSelectWarmUp"
        Me.PBSelectWarmUp.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PBSelectWarmUp.Size = New System.Drawing.Size(95, 33)
        Me.PBSelectWarmUp.TabIndex = 4
        Me.PBSelectWarmUp.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.PBSelectWarmUp.UseVisualStyleBackColor = False
        '
        'PBRemoveWarmUp
        '
        Me.PBRemoveWarmUp.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.PBRemoveWarmUp.BackColor = System.Drawing.SystemColors.Control
        Me.PBRemoveWarmUp.BackgroundImage = Global.Fitness3.My.Resources.Resources.remove_exercise_E
        Me.PBRemoveWarmUp.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PBRemoveWarmUp.Cursor = System.Windows.Forms.Cursors.Default
        Me.PBRemoveWarmUp.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PBRemoveWarmUp.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PBRemoveWarmUp.Location = New System.Drawing.Point(309, 86)
        Me.PBRemoveWarmUp.Name = "PBRemoveWarmUp"
        Me.PBRemoveWarmUp.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PBRemoveWarmUp.Size = New System.Drawing.Size(95, 33)
        Me.PBRemoveWarmUp.TabIndex = 5
        Me.PBRemoveWarmUp.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.PBRemoveWarmUp.UseVisualStyleBackColor = False
        '
        'PBSelectWorkout
        '
        Me.PBSelectWorkout.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.PBSelectWorkout.BackColor = System.Drawing.SystemColors.Control
        Me.PBSelectWorkout.BackgroundImage = Global.Fitness3.My.Resources.Resources.select_exercise_E
        Me.PBSelectWorkout.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PBSelectWorkout.Cursor = System.Windows.Forms.Cursors.Default
        Me.PBSelectWorkout.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PBSelectWorkout.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PBSelectWorkout.Location = New System.Drawing.Point(309, 138)
        Me.PBSelectWorkout.Name = "PBSelectWorkout"
        Me.PBSelectWorkout.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PBSelectWorkout.Size = New System.Drawing.Size(95, 33)
        Me.PBSelectWorkout.TabIndex = 6
        Me.PBSelectWorkout.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.PBSelectWorkout.UseVisualStyleBackColor = False
        '
        'PBRemoveWorkout
        '
        Me.PBRemoveWorkout.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.PBRemoveWorkout.BackColor = System.Drawing.SystemColors.Control
        Me.PBRemoveWorkout.BackgroundImage = Global.Fitness3.My.Resources.Resources.remove_exercise_E
        Me.PBRemoveWorkout.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PBRemoveWorkout.Cursor = System.Windows.Forms.Cursors.Default
        Me.PBRemoveWorkout.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PBRemoveWorkout.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PBRemoveWorkout.Location = New System.Drawing.Point(309, 174)
        Me.PBRemoveWorkout.Name = "PBRemoveWorkout"
        Me.PBRemoveWorkout.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PBRemoveWorkout.Size = New System.Drawing.Size(95, 33)
        Me.PBRemoveWorkout.TabIndex = 7
        Me.PBRemoveWorkout.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.PBRemoveWorkout.UseVisualStyleBackColor = False
        '
        'PBSelectCoolDown
        '
        Me.PBSelectCoolDown.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.PBSelectCoolDown.BackColor = System.Drawing.SystemColors.Control

    End Sub

End Class
