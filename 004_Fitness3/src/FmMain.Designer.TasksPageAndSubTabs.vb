Partial Class FmMain
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart11()
        Dim appearance95 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance94 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance92 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance93 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim tabItem1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim tabItem12 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim tabItem13 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim tabItem14 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim tabItem15 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim tabItem16 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim tabItem17 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim tabItem2 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim tabItem3 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim uBand2 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("Band 0", -1)
        Dim UDescription As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Description", -1, Nothing, 0, Infragistics.Win.UltraWinGrid.SortIndicator.Ascending, False)
        Dim UltraGridColumn1 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("GoalId")
        Dim UltraGridColumn2 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("GoalCode")
        Dim UltraGridColumn7 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ClientId")
        Dim ULStatusTxt As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Status")
        Dim UltraGridColumn3 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("CreateDate")
        Dim UltraGridColumn4 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("AchievedDate")
        Dim UltraGridColumn5 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Selected", 0)
        Dim UltraGridColumn6 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Achieved", 1)
        Dim appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance45 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance55 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance69 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance70 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance91 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance288 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance500 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance501 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance502 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance503 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance504 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance93A As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance94A As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance112 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance113 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim tabItem4 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim tabItem5 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim uBand3 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("DietHistory", -1)
        Dim appearance78 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance86 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance88 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance89 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance

        Me.CmACategory4.Size = New System.Drawing.Size(275, 24)
        Me.CmACategory4.TabIndex = 6
        Me.CmACategory3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmACategory3.Location = New System.Drawing.Point(72, 126)
        Me.CmACategory3.Name = "CmACategory3"
        Me.CmACategory3.Size = New System.Drawing.Size(275, 24)
        Me.CmACategory3.TabIndex = 5
        Me.CmACategory2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmACategory2.Location = New System.Drawing.Point(71, 96)
        Me.CmACategory2.Name = "CmACategory2"
        Me.CmACategory2.Size = New System.Drawing.Size(275, 24)
        Me.CmACategory2.TabIndex = 4
        Me.CmACategory1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmACategory1.Location = New System.Drawing.Point(71, 66)
        Me.CmACategory1.Name = "CmACategory1"
        Me.CmACategory1.Size = New System.Drawing.Size(275, 24)
        Me.CmACategory1.TabIndex = 3
        Me.Label81.BackColor = System.Drawing.Color.Transparent
        Me.Label81.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label81.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label81.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label81.Location = New System.Drawing.Point(-5, 217)
        Me.Label81.Name = "Label81"
        Me.Label81.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label81.Size = New System.Drawing.Size(80, 21)
        Me.Label81.TabIndex = 298
        Me.Label81.Text = "Category 6:"
        Me.Label81.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.Label82.BackColor = System.Drawing.Color.Transparent
        Me.Label82.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label82.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label82.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label82.Location = New System.Drawing.Point(-5, 187)
        Me.Label82.Name = "Label82"
        Me.Label82.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label82.Size = New System.Drawing.Size(80, 21)
        Me.Label82.TabIndex = 297
        Me.Label82.Text = "Category 5:"
        Me.Label82.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.Label85.BackColor = System.Drawing.Color.Transparent
        Me.Label85.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label85.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label85.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label85.Location = New System.Drawing.Point(-5, 157)
        Me.Label85.Name = "Label85"
        Me.Label85.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label85.Size = New System.Drawing.Size(80, 21)
        Me.Label85.TabIndex = 296
        Me.Label85.Text = "Category 4:"
        Me.Label85.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.Label86.BackColor = System.Drawing.Color.Transparent
        Me.Label86.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label86.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label86.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label86.Location = New System.Drawing.Point(-5, 130)
        Me.Label86.Name = "Label86"
        Me.Label86.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label86.Size = New System.Drawing.Size(80, 21)
        Me.Label86.TabIndex = 295
        Me.Label86.Text = "Category 3:"
        Me.Label86.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.Label87.BackColor = System.Drawing.Color.Transparent
        Me.Label87.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label87.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label87.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label87.Location = New System.Drawing.Point(-5, 99)
        Me.Label87.Name = "Label87"
        Me.Label87.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label87.Size = New System.Drawing.Size(80, 21)
        Me.Label87.TabIndex = 294
        Me.Label87.Text = "Category 2:"
        Me.Label87.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.Label88.BackColor = System.Drawing.Color.Transparent
        Me.Label88.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label88.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label88.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label88.Location = New System.Drawing.Point(-5, 69)
        Me.Label88.Name = "Label88"
        Me.Label88.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label88.Size = New System.Drawing.Size(80, 21)
        Me.Label88.TabIndex = 293
        Me.Label88.Text = "Category 1:"
        Me.Label88.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.Label89.BackColor = System.Drawing.Color.Transparent
        Me.Label89.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label89.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label89.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label89.Location = New System.Drawing.Point(122, 39)
        Me.Label89.Name = "Label89"
        Me.Label89.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label89.Size = New System.Drawing.Size(69, 21)
        Me.Label89.TabIndex = 308
        Me.Label89.Text = "End Age:"
        Me.Label89.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.UltraTabPageControl1.Controls.Add(Me.PBTasksReports)
        Me.UltraTabPageControl1.Controls.Add(Me.PBTasksNutrBook)
        Me.UltraTabPageControl1.Controls.Add(Me.PBTasksFitnessBook)
        Me.UltraTabPageControl1.Controls.Add(Me.PBTasksPrintPhysio)
        Me.UltraTabPageControl1.Controls.Add(Me.PBTasksPhysioTest)
        Me.UltraTabPageControl1.Controls.Add(Me.PBTasksRecordExercise)
        Me.UltraTabPageControl1.Controls.Add(Me.PBTasksNewExer)
        Me.UltraTabPageControl1.Controls.Add(Me.PBTasksReTest)
        Me.UltraTabPageControl1.Controls.Add(Me.PBTasksAdd)
        Me.UltraTabPageControl1.Controls.Add(Me.PBTasksSearch)
        Me.UltraTabPageControl1.Location = New System.Drawing.Point(2, 36)
        Me.UltraTabPageControl1.Name = "UltraTabPageControl1"
        Me.UltraTabPageControl1.Size = New System.Drawing.Size(783, 426)
        Me.PBTasksReports.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.PBTasksReports.BackColor = System.Drawing.SystemColors.Control
        Me.PBTasksReports.BackgroundImage = My.Resources.Resources.print_reports
        Me.PBTasksReports.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PBTasksReports.Location = New System.Drawing.Point(315, 299)
        Me.PBTasksReports.Name = "PBTasksReports"
        Me.PBTasksReports.Size = New System.Drawing.Size(152, 52)
        Me.PBTasksReports.TabIndex = 8
        Me.PBTasksReports.UseVisualStyleBackColor = False
        Me.PBTasksNutrBook.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.PBTasksNutrBook.BackColor = System.Drawing.SystemColors.Control
        Me.PBTasksNutrBook.BackgroundImage = My.Resources.Resources.print_nutrition_booklet
        Me.PBTasksNutrBook.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PBTasksNutrBook.Location = New System.Drawing.Point(542, 217)
        Me.PBTasksNutrBook.Name = "PBTasksNutrBook"
        Me.PBTasksNutrBook.Size = New System.Drawing.Size(152, 52)
        Me.PBTasksNutrBook.TabIndex = 11
        Me.PBTasksNutrBook.UseVisualStyleBackColor = False
        Me.PBTasksFitnessBook.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.PBTasksFitnessBook.BackColor = System.Drawing.SystemColors.Control
        Me.PBTasksFitnessBook.BackgroundImage = My.Resources.Resources.print_fitness_report
        Me.PBTasksFitnessBook.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PBTasksFitnessBook.Location = New System.Drawing.Point(315, 217)
        Me.PBTasksFitnessBook.Name = "PBTasksFitnessBook"
        Me.PBTasksFitnessBook.Size = New System.Drawing.Size(152, 52)
        Me.PBTasksFitnessBook.TabIndex = 10
        Me.PBTasksFitnessBook.UseVisualStyleBackColor = False
        Me.PBTasksPrintPhysio.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.PBTasksPrintPhysio.BackColor = System.Drawing.SystemColors.Control
        Me.PBTasksPrintPhysio.BackgroundImage = My.Resources.Resources.print_physiologic_test_booklet
        Me.PBTasksPrintPhysio.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PBTasksPrintPhysio.Location = New System.Drawing.Point(88, 217)
        Me.PBTasksPrintPhysio.Name = "PBTasksPrintPhysio"
        Me.PBTasksPrintPhysio.Size = New System.Drawing.Size(152, 52)
        Me.PBTasksPrintPhysio.TabIndex = 9
        Me.PBTasksPrintPhysio.UseVisualStyleBackColor = False
        Me.PBTasksPhysioTest.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.PBTasksPhysioTest.BackColor = System.Drawing.SystemColors.Control
        Me.PBTasksPhysioTest.BackgroundImage = My.Resources.Resources.perform_physiologic_test
        Me.PBTasksPhysioTest.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PBTasksPhysioTest.Location = New System.Drawing.Point(88, 145)
        Me.PBTasksPhysioTest.Name = "PBTasksPhysioTest"
        Me.PBTasksPhysioTest.Size = New System.Drawing.Size(152, 52)
        Me.PBTasksPhysioTest.TabIndex = 5
        Me.PBTasksPhysioTest.UseVisualStyleBackColor = False
        Me.PBTasksRecordExercise.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.PBTasksRecordExercise.BackColor = System.Drawing.SystemColors.Control
        Me.PBTasksRecordExercise.BackgroundImage = My.Resources.Resources.record_ex_results_B
        Me.PBTasksRecordExercise.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PBTasksRecordExercise.Location = New System.Drawing.Point(542, 145)
        Me.PBTasksRecordExercise.Name = "PBTasksRecordExercise"
        Me.PBTasksRecordExercise.Size = New System.Drawing.Size(152, 52)
        Me.PBTasksRecordExercise.TabIndex = 7
        Me.PBTasksRecordExercise.UseVisualStyleBackColor = False
        Me.PBTasksNewExer.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.PBTasksNewExer.BackColor = System.Drawing.SystemColors.Control
        Me.PBTasksNewExer.BackgroundImage = My.Resources.Resources.new_program_B
        Me.PBTasksNewExer.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PBTasksNewExer.Location = New System.Drawing.Point(315, 145)
        Me.PBTasksNewExer.Name = "PBTasksNewExer"
        Me.PBTasksNewExer.Size = New System.Drawing.Size(152, 52)
        Me.PBTasksNewExer.TabIndex = 6
        Me.PBTasksNewExer.UseVisualStyleBackColor = False
        Me.PBTasksReTest.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.PBTasksReTest.BackColor = System.Drawing.SystemColors.Control
        Me.PBTasksReTest.BackgroundImage = My.Resources.Resources.retest_client_B
        Me.PBTasksReTest.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PBTasksReTest.Location = New System.Drawing.Point(542, 68)
        Me.PBTasksReTest.Name = "PBTasksReTest"
        Me.PBTasksReTest.Size = New System.Drawing.Size(152, 52)
        Me.PBTasksReTest.TabIndex = 4
        Me.PBTasksReTest.UseVisualStyleBackColor = False
        Me.PBTasksAdd.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.PBTasksAdd.BackColor = System.Drawing.SystemColors.Control
        Me.PBTasksAdd.BackgroundImage = My.Resources.Resources.add_client_B
        Me.PBTasksAdd.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PBTasksAdd.Location = New System.Drawing.Point(315, 68)
        Me.PBTasksAdd.Name = "PBTasksAdd"
        Me.PBTasksAdd.Size = New System.Drawing.Size(152, 52)
        Me.PBTasksAdd.TabIndex = 3
        Me.PBTasksAdd.UseVisualStyleBackColor = False
        Me.PBTasksSearch.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.PBTasksSearch.BackColor = System.Drawing.SystemColors.Control
        Me.PBTasksSearch.BackgroundImage = My.Resources.Resources.search_for_client
        Me.PBTasksSearch.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PBTasksSearch.Location = New System.Drawing.Point(88, 68)
        Me.PBTasksSearch.Name = "PBTasksSearch"
        Me.PBTasksSearch.Size = New System.Drawing.Size(152, 52)
        Me.PBTasksSearch.TabIndex = 2
        Me.PBTasksSearch.UseVisualStyleBackColor = False
        Me.UltraTabPageControl2.Controls.Add(Me.TBClient)
        Me.UltraTabPageControl2.Controls.Add(Me.PBClientHelp)
        Me.UltraTabPageControl2.Controls.Add(Me.PBClientView)
        Me.UltraTabPageControl2.Controls.Add(Me.PBClientPrint)
        Me.UltraTabPageControl2.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl2.Name = "UltraTabPageControl2"
        Me.UltraTabPageControl2.Size = New System.Drawing.Size(783, 426)
        appearance95.BackColor = System.Drawing.Color.Silver
        appearance95.BackColor2 = System.Drawing.Color.Silver
        appearance95.ForeColor = System.Drawing.Color.Black
        Me.TBClient.ActiveTabAppearance = appearance95
        Me.TBClient.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        appearance94.BackColor = System.Drawing.Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(252, Byte), Integer))
        appearance94.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(106, Byte), Integer))
        appearance94.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        appearance94.ForeColor = System.Drawing.Color.Black
        Me.TBClient.Appearance = appearance94
        appearance92.BackColor = System.Drawing.Color.FromArgb(CType(CType(165, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(165, Byte), Integer))
        appearance92.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(165, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(165, Byte), Integer))
        Me.TBClient.ClientAreaAppearance = appearance92
        Me.TBClient.Controls.Add(Me.UltraTabSharedControlsPage5)
        Me.TBClient.Controls.Add(Me.UltraTabPageControl24)
        Me.TBClient.Controls.Add(Me.UltraTabPageControl25)
        Me.TBClient.Controls.Add(Me.UltraTabPageControl27)
        Me.TBClient.Controls.Add(Me.UltraTabPageControl35)
        Me.TBClient.Location = New System.Drawing.Point(0, 0)
        Me.TBClient.Name = "TBClient"
        Me.TBClient.SharedControlsPage = Me.UltraTabSharedControlsPage5
        Me.TBClient.Size = New System.Drawing.Size(783, 386)
        Me.TBClient.Style = CType(3, Infragistics.Win.UltraWinTabControl.UltraTabControlStyle)
        appearance93.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(172, Byte), Integer))
        Me.TBClient.TabHeaderAreaAppearance = appearance93
        Me.TBClient.TabIndex = 0
        Me.TBClient.TabOrientation = Infragistics.Win.UltraWinTabs.TabOrientation.LeftTop
        Me.TBClient.TabPageMargins.Bottom = 2
        Me.TBClient.TabPageMargins.Left = 2
        Me.TBClient.TabPageMargins.Right = 2
        Me.TBClient.TabPageMargins.Top = 2
        tabItem1.TabPage = Me.UltraTabPageControl24
        tabItem1.Text = "Info"
        tabItem12.TabPage = Me.UltraTabPageControl35
        tabItem12.Text = "Pictures"
        tabItem13.TabPage = Me.UltraTabPageControl27
        tabItem13.Text = "Notes"
        tabItem14.TabPage = Me.UltraTabPageControl25
        tabItem14.Text = "Custom"
        Me.TBClient.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {tabItem1, tabItem12, tabItem13, tabItem14})
        Me.UltraTabSharedControlsPage5.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage5.Name = "UltraTabSharedControlsPage5"
        Me.UltraTabSharedControlsPage5.Size = New System.Drawing.Size(753, 378)
        Me.PBClientHelp.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PBClientHelp.BackColor = System.Drawing.Color.Transparent
        Me.PBClientHelp.BackgroundImage = My.Resources.Resources.help_D
        Me.PBClientHelp.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PBClientHelp.Location = New System.Drawing.Point(708, 391)
        Me.PBClientHelp.Name = "PBClientHelp"
        Me.PBClientHelp.Size = New System.Drawing.Size(65, 34)
        Me.PBClientHelp.TabIndex = 2
        Me.PBClientHelp.UseVisualStyleBackColor = False
        Me.PBClientView.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PBClientView.BackColor = System.Drawing.Color.Transparent
        Me.PBClientView.BackgroundImage = My.Resources.Resources.view_D
        Me.PBClientView.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PBClientView.Location = New System.Drawing.Point(637, 391)
        Me.PBClientView.Name = "PBClientView"
        Me.PBClientView.Size = New System.Drawing.Size(65, 34)
        Me.PBClientView.TabIndex = 1
        Me.PBClientView.UseVisualStyleBackColor = False
        Me.PBClientPrint.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PBClientPrint.BackColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.PBClientPrint.BackgroundImage = My.Resources.Resources.print_D
        Me.PBClientPrint.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PBClientPrint.Location = New System.Drawing.Point(566, 391)
        Me.PBClientPrint.Name = "PBClientPrint"
        Me.PBClientPrint.Size = New System.Drawing.Size(65, 34)
        Me.PBClientPrint.TabIndex = 0
        Me.PBClientPrint.UseVisualStyleBackColor = False
        Me.UltraTabPageControl3.Controls.Add(Me.TBMedical)
        Me.UltraTabPageControl3.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl3.Name = "UltraTabPageControl3"
        Me.UltraTabPageControl3.Size = New System.Drawing.Size(783, 426)
        appearance7.BackColor = System.Drawing.Color.Silver
        appearance7.BackColor2 = System.Drawing.Color.Silver
        appearance7.ForeColor = System.Drawing.Color.Black
        Me.TBMedical.ActiveTabAppearance = appearance7
        appearance8.BackColor = System.Drawing.Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(252, Byte), Integer))
        appearance8.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(106, Byte), Integer))
        appearance8.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        appearance8.ForeColor = System.Drawing.Color.Black
        Me.TBMedical.Appearance = appearance8
        appearance9.BackColor = System.Drawing.Color.FromArgb(CType(CType(165, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(165, Byte), Integer))
        appearance9.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(165, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(165, Byte), Integer))
        Me.TBMedical.ClientAreaAppearance = appearance9
        Me.TBMedical.Controls.Add(Me.UltraTabSharedControlsPage2)
        Me.TBMedical.Controls.Add(Me.TPPARQ)
        Me.TBMedical.Controls.Add(Me.TPHRQ)
        Me.TBMedical.Controls.Add(Me.UltraTabPageControl17)
        Me.TBMedical.Controls.Add(Me.TPMedCustom)
        Me.TBMedical.Controls.Add(Me.UltraTabPageControl34)
        Me.TBMedical.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TBMedical.Location = New System.Drawing.Point(0, 0)
        Me.TBMedical.Name = "TBMedical"
        appearance11.BackColor = System.Drawing.Color.Silver
        appearance11.BackColor2 = System.Drawing.Color.Silver
        appearance11.ForeColor = System.Drawing.Color.Black
        Me.TBMedical.SelectedTabAppearance = appearance11
        Me.TBMedical.SharedControlsPage = Me.UltraTabSharedControlsPage2
        Me.TBMedical.Size = New System.Drawing.Size(783, 426)
        Me.TBMedical.Style = CType(3, Infragistics.Win.UltraWinTabControl.UltraTabControlStyle)
        appearance10.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(173, Byte), Integer))
        Me.TBMedical.TabHeaderAreaAppearance = appearance10
        Me.TBMedical.TabIndex = 0
        Me.TBMedical.TabOrientation = Infragistics.Win.UltraWinTabs.TabOrientation.LeftTop
        tabItem15.TabPage = Me.TPPARQ
        tabItem15.Text = "PAR-Q"
        tabItem16.TabPage = Me.TPHRQ
        tabItem16.Text = "HRQ"
        tabItem17.TabPage = Me.UltraTabPageControl17
        tabItem17.Text = "Notes"
        tabItem2.TabPage = Me.TPMedCustom
        tabItem2.Text = "Custom"
        tabItem3.TabPage = Me.UltraTabPageControl34
        tabItem3.Text = "History"
        Me.TBMedical.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {tabItem15, tabItem16, tabItem17, tabItem2, tabItem3})
        Me.UltraTabSharedControlsPage2.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage2.Name = "UltraTabSharedControlsPage2"
        Me.UltraTabSharedControlsPage2.Size = New System.Drawing.Size(757, 422)
        Me.UltraTabPageControl4.Controls.Add(Me.CBSelectedGoals)
        Me.UltraTabPageControl4.Controls.Add(Me.GRGoals)
        Me.UltraTabPageControl4.Controls.Add(Me.Label36)
        Me.UltraTabPageControl4.Controls.Add(Me.PBPrintGoals)
        Me.UltraTabPageControl4.Controls.Add(Me.PBViewGoals)
        Me.UltraTabPageControl4.Controls.Add(Me.PBHelpGoals)
        Me.UltraTabPageControl4.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl4.Name = "UltraTabPageControl4"
        Me.UltraTabPageControl4.Size = New System.Drawing.Size(783, 426)
        Me.CBSelectedGoals.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.CBSelectedGoals.AutoSize = True
        Me.CBSelectedGoals.BackColor = System.Drawing.Color.Transparent
        Me.CBSelectedGoals.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CBSelectedGoals.Location = New System.Drawing.Point(298, 382)
        Me.CBSelectedGoals.Name = "CBSelectedGoals"
        Me.CBSelectedGoals.Size = New System.Drawing.Size(186, 20)
        Me.CBSelectedGoals.TabIndex = 1
        Me.CBSelectedGoals.Text = "Show Only Selected Goals"
        Me.CBSelectedGoals.UseVisualStyleBackColor = False
        Me.GRGoals.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        appearance13.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.GRGoals.DisplayLayout.Appearance = appearance13
        Me.GRGoals.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        UDescription.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        UDescription.Header.Caption = "Goal"
        UDescription.Header.VisiblePosition = 0
        UDescription.Width = 350
        UltraGridColumn1.Header.VisiblePosition = 1
        UltraGridColumn1.Hidden = True
        UltraGridColumn1.Width = 70
        UltraGridColumn2.Header.VisiblePosition = 2
        UltraGridColumn2.Hidden = True
        UltraGridColumn2.Width = 136
        UltraGridColumn7.Header.VisiblePosition = 3
        UltraGridColumn7.Hidden = True
        UltraGridColumn7.Width = 104
        ULStatusTxt.Header.VisiblePosition = 4
        ULStatusTxt.Hidden = True
        ULStatusTxt.Width = 190
        UltraGridColumn3.Header.Caption = "Selected Date"
        UltraGridColumn3.Header.VisiblePosition = 6
        UltraGridColumn3.MinWidth = 30
        UltraGridColumn3.Width = 126
        UltraGridColumn4.Header.Caption = "Achieved Date"
        UltraGridColumn4.Header.VisiblePosition = 8
        UltraGridColumn4.Width = 129
        UltraGridColumn5.DataType = GetType(Boolean)
        UltraGridColumn5.Header.VisiblePosition = 5
        UltraGridColumn5.Style = Infragistics.Win.UltraWinGrid.ColumnStyle.CheckBox
        UltraGridColumn5.Width = 84
        UltraGridColumn6.DataType = GetType(Boolean)
        UltraGridColumn6.Formula = "iif(Status=""A"", True, False)"
        UltraGridColumn6.Header.VisiblePosition = 7
        UltraGridColumn6.Style = Infragistics.Win.UltraWinGrid.ColumnStyle.CheckBox
        UltraGridColumn6.Width = 57
        uBand2.Columns.AddRange(New Object() {UDescription, UltraGridColumn1, UltraGridColumn2, UltraGridColumn7, ULStatusTxt, UltraGridColumn3, UltraGridColumn4, UltraGridColumn5, UltraGridColumn6})
        Me.GRGoals.DisplayLayout.BandsSerializer.Add(uBand2)
        Me.GRGoals.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.GRGoals.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        appearance32.BackColor = System.Drawing.SystemColors.ActiveBorder
        appearance32.BackColor2 = System.Drawing.SystemColors.ControlDark
        appearance32.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        appearance32.BorderColor = System.Drawing.SystemColors.Window
        Me.GRGoals.DisplayLayout.GroupByBox.Appearance = appearance32
        appearance45.ForeColor = System.Drawing.SystemColors.GrayText
        Me.GRGoals.DisplayLayout.GroupByBox.BandLabelAppearance = appearance45
        Me.GRGoals.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        appearance55.BackColor = System.Drawing.SystemColors.ControlLightLight
        appearance55.BackColor2 = System.Drawing.SystemColors.Control
        appearance55.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        appearance55.ForeColor = System.Drawing.SystemColors.GrayText
        Me.GRGoals.DisplayLayout.GroupByBox.PromptAppearance = appearance55
        Me.GRGoals.DisplayLayout.MaxColScrollRegions = 1
        Me.GRGoals.DisplayLayout.MaxRowScrollRegions = 1
        appearance69.BackColor = System.Drawing.SystemColors.Window
        appearance69.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GRGoals.DisplayLayout.Override.ActiveCellAppearance = appearance69
        appearance70.BackColor = System.Drawing.SystemColors.Highlight
        appearance70.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.GRGoals.DisplayLayout.Override.ActiveRowAppearance = appearance70
        Me.GRGoals.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.GRGoals.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        appearance91.BackColor = System.Drawing.SystemColors.Window
        Me.GRGoals.DisplayLayout.Override.CardAreaAppearance = appearance91
        appearance288.BorderColor = System.Drawing.Color.Silver
        appearance288.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.GRGoals.DisplayLayout.Override.CellAppearance = appearance288
        Me.GRGoals.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.GRGoals.DisplayLayout.Override.CellPadding = 0
        appearance500.BackColor = System.Drawing.SystemColors.Control
        appearance500.BackColor2 = System.Drawing.SystemColors.ControlDark
        appearance500.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        appearance500.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        appearance500.BorderColor = System.Drawing.SystemColors.Window
        Me.GRGoals.DisplayLayout.Override.GroupByRowAppearance = appearance500
        appearance501.BackColor = System.Drawing.Color.FromArgb(CType(CType(209, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(241, Byte), Integer))
        appearance501.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(209, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(241, Byte), Integer))
        appearance501.TextHAlignAsString = "Left"
        Me.GRGoals.DisplayLayout.Override.HeaderAppearance = appearance501
        Me.GRGoals.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.GRGoals.DisplayLayout.Override.HeaderStyle = CType(2, Infragistics.Win.HeaderStyle)
        appearance502.BackColor = System.Drawing.SystemColors.Window
        appearance502.BorderColor = System.Drawing.Color.Silver
        Me.GRGoals.DisplayLayout.Override.RowAppearance = appearance502
        appearance503.BackColor = System.Drawing.Color.FromArgb(CType(CType(209, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(241, Byte), Integer))
        appearance503.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(209, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.GRGoals.DisplayLayout.Override.RowSelectorAppearance = appearance503
        Me.GRGoals.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[True]
        appearance504.BackColor = System.Drawing.SystemColors.ControlLight
        Me.GRGoals.DisplayLayout.Override.TemplateAddRowAppearance = appearance504
        Me.GRGoals.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.GRGoals.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.GRGoals.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GRGoals.Location = New System.Drawing.Point(8, 47)
        Me.GRGoals.Name = "GRGoals"
        Me.GRGoals.Size = New System.Drawing.Size(767, 329)
        Me.GRGoals.TabIndex = 0
        Me.GRGoals.Text = "UltraGrid4"
        Me.GRGoals.UpdateMode = CType(2, Infragistics.Win.UltraWinGrid.UpdateMode)
        Me.Label36.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label36.BackColor = System.Drawing.Color.Transparent
        Me.Label36.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label36.Location = New System.Drawing.Point(14, 9)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(744, 36)
        Me.Label36.TabIndex = 264
        Me.Label36.Text = "Select the goals for the client. These will be used for client reporting and allo" & _
            "ws the program to recommend  appropriate tests and exercises for the client."
        Me.PBPrintGoals.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PBPrintGoals.BackColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.PBPrintGoals.BackgroundImage = My.Resources.Resources.print_D
        Me.PBPrintGoals.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PBPrintGoals.Location = New System.Drawing.Point(566, 386)
        Me.PBPrintGoals.Name = "PBPrintGoals"
        Me.PBPrintGoals.Size = New System.Drawing.Size(65, 34)
        Me.PBPrintGoals.TabIndex = 2
        Me.PBPrintGoals.UseVisualStyleBackColor = False
        Me.PBViewGoals.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PBViewGoals.BackColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.PBViewGoals.BackgroundImage = My.Resources.Resources.view_D
        Me.PBViewGoals.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PBViewGoals.Location = New System.Drawing.Point(638, 386)
        Me.PBViewGoals.Name = "PBViewGoals"
        Me.PBViewGoals.Size = New System.Drawing.Size(65, 34)
        Me.PBViewGoals.TabIndex = 3
        Me.PBViewGoals.UseVisualStyleBackColor = False
        Me.PBHelpGoals.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PBHelpGoals.BackColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.PBHelpGoals.BackgroundImage = My.Resources.Resources.help_D
        Me.PBHelpGoals.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PBHelpGoals.Location = New System.Drawing.Point(713, 386)
        Me.PBHelpGoals.Name = "PBHelpGoals"
        Me.PBHelpGoals.Size = New System.Drawing.Size(65, 34)
        Me.PBHelpGoals.TabIndex = 4
        Me.PBHelpGoals.UseVisualStyleBackColor = False
        Me.UltraTabPageControl5.Controls.Add(Me.TBNutrInfo)
        Me.UltraTabPageControl5.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl5.Name = "UltraTabPageControl5"
        Me.UltraTabPageControl5.Size = New System.Drawing.Size(783, 426)
        appearance93A.BackColor = System.Drawing.Color.Silver
        appearance93A.BackColor2 = System.Drawing.Color.Silver
        appearance93A.ForeColor = System.Drawing.Color.Black
        Me.TBNutrInfo.ActiveTabAppearance = appearance93A
        appearance94A.BackColor = System.Drawing.Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(252, Byte), Integer))
        appearance94A.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(106, Byte), Integer))
        appearance94A.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        appearance94A.ForeColor = System.Drawing.Color.Black
        Me.TBNutrInfo.Appearance = appearance94A
        appearance112.BackColor = System.Drawing.Color.FromArgb(CType(CType(165, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(165, Byte), Integer))
        appearance112.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(165, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(165, Byte), Integer))
        Me.TBNutrInfo.ClientAreaAppearance = appearance112
        Me.TBNutrInfo.Controls.Add(Me.UltraTabSharedControlsPage7)
        Me.TBNutrInfo.Controls.Add(Me.UltraTabPageControl31)
        Me.TBNutrInfo.Controls.Add(Me.UltraTabPageControl32)
        Me.TBNutrInfo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TBNutrInfo.Location = New System.Drawing.Point(0, 0)
        Me.TBNutrInfo.Name = "TBNutrInfo"
        Me.TBNutrInfo.SharedControlsPage = Me.UltraTabSharedControlsPage7
        Me.TBNutrInfo.Size = New System.Drawing.Size(783, 426)
        Me.TBNutrInfo.Style = CType(3, Infragistics.Win.UltraWinTabControl.UltraTabControlStyle)
        appearance113.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(172, Byte), Integer))
        Me.TBNutrInfo.TabHeaderAreaAppearance = appearance113
        Me.TBNutrInfo.TabIndex = 0
        Me.TBNutrInfo.TabOrientation = Infragistics.Win.UltraWinTabs.TabOrientation.LeftTop
        tabItem4.TabPage = Me.UltraTabPageControl31
        tabItem4.Text = "Nutr. Calc"
        tabItem5.TabPage = Me.UltraTabPageControl32
        tabItem5.Text = "Weight"
        Me.TBNutrInfo.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {tabItem4, tabItem5})
        Me.UltraTabSharedControlsPage7.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage7.Name = "UltraTabSharedControlsPage7"
        Me.UltraTabSharedControlsPage7.Size = New System.Drawing.Size(757, 422)
        Me.UltraTabPageControl6.Controls.Add(Me.GRHistory)
        Me.UltraTabPageControl6.Controls.Add(Me.TBHistoryDays)
        Me.UltraTabPageControl6.Controls.Add(Me.GRHistoryList)
        Me.UltraTabPageControl6.Controls.Add(Me._Frame_13)
        Me.UltraTabPageControl6.Controls.Add(Me.PBHisDeletePlan)
        Me.UltraTabPageControl6.Controls.Add(Me.PBHisAddPlan)
        Me.UltraTabPageControl6.Controls.Add(Me.PBHisEditPlan)
        Me.UltraTabPageControl6.Controls.Add(Me.PBHisPrint)
        Me.UltraTabPageControl6.Controls.Add(Me.PBHelpHistory)
        Me.UltraTabPageControl6.Controls.Add(Me.PBHisView)
        Me.UltraTabPageControl6.Controls.Add(Me.PBNutGoals)
        Me.UltraTabPageControl6.Controls.Add(Me.LNutGoals)
        Me.UltraTabPageControl6.Controls.Add(Me._Label_89)
        Me.UltraTabPageControl6.Controls.Add(Me.LDietHistoryDate)
        Me.UltraTabPageControl6.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl6.Name = "UltraTabPageControl6"
        Me.UltraTabPageControl6.Size = New System.Drawing.Size(783, 426)
        Me.GRHistory.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        appearance1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        appearance1.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        appearance1.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.GRHistory.DisplayLayout.Appearance = appearance1
        Me.GRHistory.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        uBand3.HeaderVisible = True
        Me.GRHistory.DisplayLayout.BandsSerializer.Add(uBand3)
        Me.GRHistory.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.GRHistory.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        appearance78.BackColor = System.Drawing.SystemColors.ActiveBorder
        appearance78.BackColor2 = System.Drawing.SystemColors.ControlDark
        appearance78.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        appearance78.BorderColor = System.Drawing.SystemColors.Window
        Me.GRHistory.DisplayLayout.GroupByBox.Appearance = appearance78
        appearance86.ForeColor = System.Drawing.SystemColors.GrayText
        Me.GRHistory.DisplayLayout.GroupByBox.BandLabelAppearance = appearance86
        Me.GRHistory.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        appearance88.BackColor = System.Drawing.SystemColors.ControlLightLight
        appearance88.BackColor2 = System.Drawing.SystemColors.Control
        appearance88.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        appearance88.ForeColor = System.Drawing.SystemColors.GrayText
        Me.GRHistory.DisplayLayout.GroupByBox.PromptAppearance = appearance88
        Me.GRHistory.DisplayLayout.MaxBandDepth = 5
        Me.GRHistory.DisplayLayout.MaxColScrollRegions = 1
        Me.GRHistory.DisplayLayout.MaxRowScrollRegions = 1
        appearance89.BackColor = System.Drawing.SystemColors.Window
        appearance89.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GRHistory.DisplayLayout.Override.ActiveCellAppearance = appearance89
    End Sub


End Class
