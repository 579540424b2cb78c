Partial Class FmMain
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
 Private Sub InitializeComponentPart17()
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab2 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab3 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab4 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab5 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab6 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab7 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab8 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab9 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab10 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab11 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab12 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab13 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab14 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        
        '
        'PBPrintForm
        '
        Me.PBPrintForm.BackgroundImage = Global.Fitness3.My.Resources.Resources.print_D
        Me.PBPrintForm.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PBPrintForm.Cursor = System.Windows.Forms.Cursors.Default
        Me.PBPrintForm.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PBPrintForm.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PBPrintForm.Location = New System.Drawing.Point(7, 16)
        Me.PBPrintForm.Name = "PBPrintForm"
        Me.PBPrintForm.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PBPrintForm.Size = New System.Drawing.Size(65, 34)
        Me.PBPrintForm.TabIndex = 0
        Me.PBPrintForm.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.PBPrintForm.UseVisualStyleBackColor = False
        '
        'PBEmailForm
        '
        Me.PBEmailForm.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(186, Byte), Integer))
        Me.PBEmailForm.BackgroundImage = Global.Fitness3.My.Resources.Resources.email_D
        Me.PBEmailForm.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PBEmailForm.Cursor = System.Windows.Forms.Cursors.Default
        Me.PBEmailForm.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PBEmailForm.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PBEmailForm.Location = New System.Drawing.Point(7, 92)
        Me.PBEmailForm.Name = "PBEmailForm"
        Me.PBEmailForm.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PBEmailForm.Size = New System.Drawing.Size(65, 34)
        Me.PBEmailForm.TabIndex = 2
        Me.PBEmailForm.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.PBEmailForm.UseVisualStyleBackColor = False
        '
        '_Frame_11
        '
        Me._Frame_11.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me._Frame_11.BackColor = System.Drawing.Color.Transparent
        Me._Frame_11.Controls.Add(Me.PBExportTopic)
        Me._Frame_11.Controls.Add(Me.PBEmailTopic)
        Me._Frame_11.Controls.Add(Me.PBPrintTopic)
        Me._Frame_11.Controls.Add(Me.PBViewTopic)
        Me._Frame_11.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Frame_11.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Frame_11.Location = New System.Drawing.Point(688, 203)
        Me._Frame_11.Name = "_Frame_11"
        Me._Frame_11.Padding = New System.Windows.Forms.Padding(0)
        Me._Frame_11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Frame_11.Size = New System.Drawing.Size(80, 170)
        Me._Frame_11.TabIndex = 3
        Me._Frame_11.TabStop = False
        Me._Frame_11.Text = "Topics:"
        '
        'PBExportTopic
        '
        Me.PBExportTopic.BackColor = System.Drawing.SystemColors.Control
        Me.PBExportTopic.BackgroundImage = Global.Fitness3.My.Resources.Resources.ExporttoPDF
        Me.PBExportTopic.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PBExportTopic.Cursor = System.Windows.Forms.Cursors.Default
        Me.PBExportTopic.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PBExportTopic.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PBExportTopic.Location = New System.Drawing.Point(7, 131)
        Me.PBExportTopic.Name = "PBExportTopic"
        Me.PBExportTopic.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PBExportTopic.Size = New System.Drawing.Size(65, 34)
        Me.PBExportTopic.TabIndex = 3
        Me.PBExportTopic.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.PBExportTopic.UseVisualStyleBackColor = False
        '
        'PBEmailTopic
        '
        Me.PBEmailTopic.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(186, Byte), Integer))
        Me.PBEmailTopic.BackgroundImage = Global.Fitness3.My.Resources.Resources.email_D
        Me.PBEmailTopic.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PBEmailTopic.Cursor = System.Windows.Forms.Cursors.Default
        Me.PBEmailTopic.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PBEmailTopic.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PBEmailTopic.Location = New System.Drawing.Point(7, 93)
        Me.PBEmailTopic.Name = "PBEmailTopic"
        Me.PBEmailTopic.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PBEmailTopic.Size = New System.Drawing.Size(65, 34)
        Me.PBEmailTopic.TabIndex = 2
        Me.PBEmailTopic.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.PBEmailTopic.UseVisualStyleBackColor = False
        '
        'PBPrintTopic
        '
        Me.PBPrintTopic.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(186, Byte), Integer))
        Me.PBPrintTopic.BackgroundImage = Global.Fitness3.My.Resources.Resources.print_D
        Me.PBPrintTopic.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PBPrintTopic.Cursor = System.Windows.Forms.Cursors.Default
        Me.PBPrintTopic.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PBPrintTopic.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PBPrintTopic.Location = New System.Drawing.Point(7, 17)
        Me.PBPrintTopic.Name = "PBPrintTopic"
        Me.PBPrintTopic.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PBPrintTopic.Size = New System.Drawing.Size(65, 34)
        Me.PBPrintTopic.TabIndex = 0
        Me.PBPrintTopic.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.PBPrintTopic.UseVisualStyleBackColor = False
        '
        'PBViewTopic
        '
        Me.PBViewTopic.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(186, Byte), Integer))
        Me.PBViewTopic.BackgroundImage = Global.Fitness3.My.Resources.Resources.view_D
        Me.PBViewTopic.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PBViewTopic.Cursor = System.Windows.Forms.Cursors.Default
        Me.PBViewTopic.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PBViewTopic.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PBViewTopic.Location = New System.Drawing.Point(7, 55)
        Me.PBViewTopic.Name = "PBViewTopic"
        Me.PBViewTopic.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PBViewTopic.Size = New System.Drawing.Size(65, 34)
        Me.PBViewTopic.TabIndex = 1
        Me.PBViewTopic.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.PBViewTopic.UseVisualStyleBackColor = False
        '
        '_Label_28
        '
        Me._Label_28.BackColor = System.Drawing.Color.Transparent
        Me._Label_28.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label_28.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label_28.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label_28.Location = New System.Drawing.Point(1, 9)
        Me._Label_28.Name = "_Label_28"
        Me._Label_28.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label_28.Size = New System.Drawing.Size(65, 16)
        Me._Label_28.TabIndex = 13
        Me._Label_28.Text = "Forms:"
        Me._Label_28.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'FileToolStripMenuItem
        '
        Me.FileToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ABLogin, Me.ABLogout, Me.ToolStripMenuItem8, Me.ABBackup, Me.ABRestore, Me.ToolStripMenuItem9, Me.ABImport, Me.ABExport, Me.ToolStripMenuItem14, Me.ABSave, Me.ToolStripMenuItem10, Me.ABExit, Me.ToolStripMenuItem11, Me.ABRegister, Me.ABRegFunctional, Me.ABRegisterMealPlans})
        Me.FileToolStripMenuItem.Name = "FileToolStripMenuItem"
        Me.FileToolStripMenuItem.Size = New System.Drawing.Size(37, 20)
        Me.FileToolStripMenuItem.Text = "&File"
        '
        'ABLogin
        '
        Me.ABLogin.Name = "ABLogin"
        Me.ABLogin.Size = New System.Drawing.Size(219, 22)
        Me.ABLogin.Text = "&Login User"
        '
        'ABLogout
        '
        Me.ABLogout.Name = "ABLogout"
        Me.ABLogout.Size = New System.Drawing.Size(219, 22)
        Me.ABLogout.Text = "L&ogout User"
        '
        'ToolStripMenuItem8
        '
        Me.ToolStripMenuItem8.Name = "ToolStripMenuItem8"
        Me.ToolStripMenuItem8.Size = New System.Drawing.Size(216, 6)
        '
        'ABBackup
        '
        Me.ABBackup.Name = "ABBackup"
        Me.ABBackup.Size = New System.Drawing.Size(219, 22)
        Me.ABBackup.Text = "&Backup"
        '
        'ABRestore
        '
        Me.ABRestore.Name = "ABRestore"
        Me.ABRestore.Size = New System.Drawing.Size(219, 22)
        Me.ABRestore.Text = "&Restore"
        '
        'ToolStripMenuItem9
        '
        Me.ToolStripMenuItem9.Name = "ToolStripMenuItem9"
        Me.ToolStripMenuItem9.Size = New System.Drawing.Size(216, 6)
        '
        'ABImport
        '
        Me.ABImport.Name = "ABImport"
        Me.ABImport.Size = New System.Drawing.Size(219, 22)
        Me.ABImport.Text = "&Import Client Data"
        '
        'ABExport
        '
        Me.ABExport.Name = "ABExport"
        Me.ABExport.Size = New System.Drawing.Size(219, 22)
        Me.ABExport.Text = "E&xport Client Data"
        '
        'ToolStripMenuItem14
        '
        Me.ToolStripMenuItem14.Name = "ToolStripMenuItem14"
        Me.ToolStripMenuItem14.Size = New System.Drawing.Size(216, 6)
        '
        'ABSave
        '
        Me.ABSave.Name = "ABSave"
        Me.ABSave.Size = New System.Drawing.Size(219, 22)
        Me.ABSave.Text = "&Save"
        '
        'ToolStripMenuItem10
        '
        Me.ToolStripMenuItem10.Name = "ToolStripMenuItem10"
        Me.ToolStripMenuItem10.Size = New System.Drawing.Size(216, 6)
        '
        'ABExit
        '
        Me.ABExit.Name = "ABExit"
        Me.ABExit.Size = New System.Drawing.Size(219, 22)
        Me.ABExit.Text = "&Exit"
        '
        'ToolStripMenuItem11
        '
        Me.ToolStripMenuItem11.Name = "ToolStripMenuItem11"
        Me.ToolStripMenuItem11.Size = New System.Drawing.Size(216, 6)
        '
        'ABRegister
        '
        Me.ABRegister.Name = "ABRegister"
        Me.ABRegister.Size = New System.Drawing.Size(219, 22)
        Me.ABRegister.Text = "R&egister"
        '
        'ABRegFunctional
        '
        Me.ABRegFunctional.Name = "ABRegFunctional"
        Me.ABRegFunctional.Size = New System.Drawing.Size(219, 22)
        Me.ABRegFunctional.Text = "Register &Functional Module"
        '
        'ABRegisterMealPlans
        '
        Me.ABRegisterMealPlans.Name = "ABRegisterMealPlans"
        Me.ABRegisterMealPlans.Size = New System.Drawing.Size(219, 22)
        Me.ABRegisterMealPlans.Text = "Register &Meal Plans"
        '
        'UserToolStripMenuItem
        '
        Me.UserToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ABToDoList, Me.ABSettings})
        Me.UserToolStripMenuItem.Name = "UserToolStripMenuItem"
        Me.UserToolStripMenuItem.Size = New System.Drawing.Size(42, 20)
        Me.UserToolStripMenuItem.Text = "&User"
        '
        'ABToDoList
        '
        Me.ABToDoList.Name = "ABToDoList"
        Me.ABToDoList.Size = New System.Drawing.Size(126, 22)
        Me.ABToDoList.Text = "&To Do List"
        '
        'ABSettings
        '
        Me.ABSettings.Name = "ABSettings"
        Me.ABSettings.Size = New System.Drawing.Size(126, 22)
        Me.ABSettings.Text = "&Settings"
        '
        'ConToolStripMenuItem
        '
        Me.ConToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ABAddClient, Me.ABSearchForClient, Me.ToolStripMenuItem13, Me.ABHistory})
        Me.ConToolStripMenuItem.Name = "ConToolStripMenuItem"
        Me.ConToolStripMenuItem.Size = New System.Drawing.Size(50, 20)
        Me.ConToolStripMenuItem.Text = "&Client"
        '
        'ABAddClient
        '
        Me.ABAddClient.Name = "ABAddClient"
        Me.ABAddClient.Size = New System.Drawing.Size(163, 22)
        Me.ABAddClient.Text = "&Add Client"
        '
        'ABSearchForClient
        '
        Me.ABSearchForClient.Name = "ABSearchForClient"
        Me.ABSearchForClient.Size = New System.Drawing.Size(163, 22)
        Me.ABSearchForClient.Text = "&Search For Client"
        '
        'ToolStripMenuItem13
        '
        Me.ToolStripMenuItem13.Name = "ToolStripMenuItem13"
        Me.ToolStripMenuItem13.Size = New System.Drawing.Size(160, 6)
        '
        'ABHistory
        '
        Me.ABHistory.Name = "ABHistory"
        Me.ABHistory.Size = New System.Drawing.Size(163, 22)
        Me.ABHistory.Text = "&History"
        '
        'ABCalculators
        '
        Me.ABCalculators.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ABCalcNutr})
        Me.ABCalculators.Name = "ABCalculators"
        Me.ABCalculators.Size = New System.Drawing.Size(78, 20)
        Me.ABCalculators.Text = "C&alculators"
        '
        'ABCalcNutr
        '
        Me.ABCalcNutr.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ABMetCalc, Me.ABFoodCalc, Me.ABBasal})
        Me.ABCalcNutr.Name = "ABCalcNutr"
        Me.ABCalcNutr.Size = New System.Drawing.Size(122, 22)
        Me.ABCalcNutr.Text = "Nutrition"
        '
        'ABMetCalc
        '
        Me.ABMetCalc.Name = "ABMetCalc"
        Me.ABMetCalc.Size = New System.Drawing.Size(240, 22)
        Me.ABMetCalc.Text = "Exercise to Calories Calculator"
        '
        'ABFoodCalc
        '
        Me.ABFoodCalc.Name = "ABFoodCalc"
        Me.ABFoodCalc.Size = New System.Drawing.Size(240, 22)
        Me.ABFoodCalc.Text = "Food Calculator"
        '
        'ABBasal
        '
        Me.ABBasal.Name = "ABBasal"
        Me.ABBasal.Size = New System.Drawing.Size(240, 22)
        Me.ABBasal.Text = "Basal Metabolic Rate Calculator"
        '
        'ReportsToolStripMenuItem
        '
        Me.ReportsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ABAdminClients, Me.ABAdminInactive, Me.ABCustomGroups, Me.ABReportGoals, Me.ABReportsGoalsList, Me.ABReportsTests, Me.ABTestProtocolsList, Me.ABAlternatives, Me.ABAdminExercises, Me.ABMealPlanList, Me.ABRecipeList, Me.ABFormsTopics, Me.ABReportStaff})
        Me.ReportsToolStripMenuItem.Name = "ReportsToolStripMenuItem"
        Me.ReportsToolStripMenuItem.Size = New System.Drawing.Size(59, 20)
        Me.ReportsToolStripMenuItem.Text = "&Reports"
        '
        'ABAdminClients
        '
        Me.ABAdminClients.Name = "ABAdminClients"
        Me.ABAdminClients.Size = New System.Drawing.Size(230, 22)
        Me.ABAdminClients.Text = "&Clients by Staff and Status"
        '
        'ABAdminInactive
        '
        Me.ABAdminInactive.Name = "ABAdminInactive"
        Me.ABAdminInactive.Size = New System.Drawing.Size(230, 22)
        Me.ABAdminInactive.Text = "&Inactive Clients"
        '
        'ABCustomGroups
        '
        Me.ABCustomGroups.Name = "ABCustomGroups"
        Me.ABCustomGroups.Size = New System.Drawing.Size(230, 22)
        Me.ABCustomGroups.Text = "C&ustom Client Groups"
        '
        'ABReportGoals
        '
        Me.ABReportGoals.Name = "ABReportGoals"
        Me.ABReportGoals.Size = New System.Drawing.Size(230, 22)
        Me.ABReportGoals.Text = "&Goals with Tests and Exercises"
        '
        'ABReportsGoalsList
        '
        Me.ABReportsGoalsList.Name = "ABReportsGoalsList"
        Me.ABReportsGoalsList.Size = New System.Drawing.Size(230, 22)
        Me.ABReportsGoalsList.Text = "G&oals List"
        '
        'ABReportsTests
        '
        Me.ABReportsTests.Name = "ABReportsTests"
        Me.ABReportsTests.Size = New System.Drawing.Size(230, 22)
        Me.ABReportsTests.Text = "&Tests"
        '
        'ABTestProtocolsList
        '
        Me.ABTestProtocolsList.Name = "ABTestProtocolsList"
        Me.ABTestProtocolsList.Size = New System.Drawing.Size(230, 22)
        Me.ABTestProtocolsList.Text = "Test &Protocols List"
        '
        'ABAlternatives
        '
        Me.ABAlternatives.Name = "ABAlternatives"
        Me.ABAlternatives.Size = New System.Drawing.Size(230, 22)
        Me.ABAlternatives.Text = "&Exercises with Alternatives"
        '
        'ABAdminExercises
        '
        Me.ABAdminExercises.Name = "ABAdminExercises"
        Me.ABAdminExercises.Size = New System.Drawing.Size(230, 22)
        Me.ABAdminExercises.Text = "E&xercises without Alternatives"
        '
        'ABMealPlanList
        '
        Me.ABMealPlanList.Name = "ABMealPlanList"
        Me.ABMealPlanList.Size = New System.Drawing.Size(230, 22)
        Me.ABMealPlanList.Text = "&Meal Plan List"
        '
        'ABRecipeList
        '
        Me.ABRecipeList.Name = "ABRecipeList"
        Me.ABRecipeList.Size = New System.Drawing.Size(230, 22)
        Me.ABRecipeList.Text = "&Recipe List"
        '
        'ABFormsTopics
        '
        Me.ABFormsTopics.Name = "ABFormsTopics"
        Me.ABFormsTopics.Size = New System.Drawing.Size(230, 22)
        Me.ABFormsTopics.Text = "&Forms && Topics"
        '
        'ABReportStaff
        '
        Me.ABReportStaff.Name = "ABReportStaff"
        Me.ABReportStaff.Size = New System.Drawing.Size(230, 22)
        Me.ABReportStaff.Text = "&Staff"
        '
        'ABFitness
        '
        Me.ABFitness.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.WizardsToolStripMenuItem, Me.ToolStripMenuItem6, Me.ABGoals, Me.ABTests, Me.ABTestProtocols, Me.ABExercises, Me.ToolStripMenuItem7, Me.ABForms, Me.ABTopics})
        Me.ABFitness.Name = "ABFitness"
        Me.ABFitness.Size = New System.Drawing.Size(55, 20)
        Me.ABFitness.Text = "&Fitness"
        '
        'WizardsToolStripMenuItem
        '
        Me.WizardsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ABGoalWizard, Me.ABTestWizard, Me.ABExerciseWiz})
        Me.WizardsToolStripMenuItem.Name = "WizardsToolStripMenuItem"
        Me.WizardsToolStripMenuItem.Size = New System.Drawing.Size(198, 22)
        Me.WizardsToolStripMenuItem.Text = "&Wizards"
        '
        'ABGoalWizard
        '
        Me.ABGoalWizard.Name = "ABGoalWizard"
        Me.ABGoalWizard.Size = New System.Drawing.Size(140, 22)
        Me.ABGoalWizard.Text = "Add &Goal"
        '
        'ABTestWizard
        '
        Me.ABTestWizard.Name = "ABTestWizard"
        Me.ABTestWizard.Size = New System.Drawing.Size(140, 22)
        Me.ABTestWizard.Text = "Add &Test"
        '
        'ABExerciseWiz
        '
        Me.ABExerciseWiz.Name = "ABExerciseWiz"
        Me.ABExerciseWiz.Size = New System.Drawing.Size(140, 22)
        Me.ABExerciseWiz.Text = "Add &Exercise"
        '
        'ToolStripMenuItem6
        '
        Me.ToolStripMenuItem6.Name = "ToolStripMenuItem6"
        Me.ToolStripMenuItem6.Size = New System.Drawing.Size(195, 6)
        '
        'ABGoals
        '
        Me.ABGoals.Name = "ABGoals"
        Me.ABGoals.Size = New System.Drawing.Size(198, 22)
        Me.ABGoals.Text = "Add/Edit &Goals"
        '
        'ABTests
        '
        Me.ABTests.Name = "ABTests"
        Me.ABTests.Size = New System.Drawing.Size(198, 22)
        Me.ABTests.Text = "Add/Edit &Tests"
        '
        'ABTestProtocols
        '
        Me.ABTestProtocols.Name = "ABTestProtocols"
        Me.ABTestProtocols.Size = New System.Drawing.Size(198, 22)
        Me.ABTestProtocols.Text = "Add/Edit Test &Protocols"
        '
        'ABExercises
        '
        Me.ABExercises.Name = "ABExercises"
        Me.ABExercises.Size = New System.Drawing.Size(198, 22)
        Me.ABExercises.Text = "Add/Edit &Exercises"
        '
        'ToolStripMenuItem7
        '
        Me.ToolStripMenuItem7.Name = "ToolStripMenuItem7"
        Me.ToolStripMenuItem7.Size = New System.Drawing.Size(195, 6)
        '
        'ABForms
        '
        Me.ABForms.Name = "ABForms"
        Me.ABForms.Size = New System.Drawing.Size(198, 22)
        Me.ABForms.Text = "Add/Edit &Forms"
        '
        'ABTopics
        '
        Me.ABTopics.Name = "ABTopics"
        Me.ABTopics.Size = New System.Drawing.Size(198, 22)
        Me.ABTopics.Text = "Add/Edit T&opics"
        '
        'ABNutrition
        '
        Me.ABNutrition.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ABNutDefaults, Me.ToolStripMenuItem4, Me.ABMealPlans, Me.ABRecipes, Me.ABFoods, Me.ToolStripMenuItem5, Me.ABForms1, Me.ABTopics1})
        Me.ABNutrition.Name = "ABNutrition"
        Me.ABNutrition.Size = New System.Drawing.Size(67, 20)
        Me.ABNutrition.Text = "&Nutrition"
        '
        'ABNutDefaults
        '
        Me.ABNutDefaults.Name = "ABNutDefaults"
        Me.ABNutDefaults.Size = New System.Drawing.Size(181, 22)
        Me.ABNutDefaults.Text = "&Nutrition Defaults"
        '
        'ToolStripMenuItem4
        '
        Me.ToolStripMenuItem4.Name = "ToolStripMenuItem4"
        Me.ToolStripMenuItem4.Size = New System.Drawing.Size(178, 6)
        '
        'ABMealPlans
        '
        Me.ABMealPlans.Name = "ABMealPlans"
        Me.ABMealPlans.Size = New System.Drawing.Size(181, 22)
        Me.ABMealPlans.Text = "Add/Edit &Meal Plans"
        '
        'ABRecipes
        '
        Me.ABRecipes.Name = "ABRecipes"
        Me.ABRecipes.Size = New System.Drawing.Size(181, 22)
        Me.ABRecipes.Text = "Add/Edit &Recipes"
        '
        'ABFoods
        '
        Me.ABFoods.Name = "ABFoods"
        Me.ABFoods.Size = New System.Drawing.Size(181, 22)
        Me.ABFoods.Text = "Add/Edit &Foods"
        '
        'ToolStripMenuItem5
        '
        Me.ToolStripMenuItem5.Name = "ToolStripMenuItem5"
        Me.ToolStripMenuItem5.Size = New System.Drawing.Size(178, 6)
        '
        'ABForms1
        '
        Me.ABForms1.Name = "ABForms1"
        Me.ABForms1.Size = New System.Drawing.Size(181, 22)
        Me.ABForms1.Text = "Add/Edit F&orms"
        '
        'ABTopics1
        '
        Me.ABTopics1.Name = "ABTopics1"
        Me.ABTopics1.Size = New System.Drawing.Size(181, 22)
        Me.ABTopics1.Text = "Add/Edit &Topics"
        '
        'ABAdmin
        '
        Me.ABAdmin.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ABLists, Me.ABStaff, Me.ToolStripMenuItem12, Me.ABClientCustom, Me.ABCustomHealth, Me.ABForms2, Me.ABTopics2, Me.ToolStripMenuItem15, Me.ABAuditLog})
        Me.ABAdmin.Name = "ABAdmin"
        Me.ABAdmin.Size = New System.Drawing.Size(55, 20)
        Me.ABAdmin.Text = "A&dmin"
        '
        'ABLists
        '
        Me.ABLists.Name = "ABLists"
        Me.ABLists.Size = New System.Drawing.Size(260, 22)
        Me.ABLists.Text = "&Maintain Lists"
        '
        'ABStaff
        '
        Me.ABStaff.Name = "ABStaff"
        Me.ABStaff.Size = New System.Drawing.Size(260, 22)
        Me.ABStaff.Text = "Maintain &Staff"
        '
        'ToolStripMenuItem12
        '
        Me.ToolStripMenuItem12.Name = "ToolStripMenuItem12"
        Me.ToolStripMenuItem12.Size = New System.Drawing.Size(257, 6)
        '
        'ABClientCustom
        '
        Me.ABClientCustom.Name = "ABClientCustom"
        Me.ABClientCustom.Size = New System.Drawing.Size(260, 22)
        Me.ABClientCustom.Text = "Add/Edit &Client Custom Groups"
        '
        'ABCustomHealth
        '
        Me.ABCustomHealth.Name = "ABCustomHealth"
        Me.ABCustomHealth.Size = New System.Drawing.Size(260, 22)
        Me.ABCustomHealth.Text = "Add/Edit Custom &Health Questions"
        '
        'ABForms2
        '
        Me.ABForms2.Name = "ABForms2"
        Me.ABForms2.Size = New System.Drawing.Size(260, 22)
        Me.ABForms2.Text = "Add/Edit &Forms"
        '
        'ABTopics2
        '
        Me.ABTopics2.Name = "ABTopics2"
        Me.ABTopics2.Size = New System.Drawing.Size(260, 22)
        Me.ABTopics2.Text = "Add/Edit &Topics"
        '
        'ToolStripMenuItem15
        '
        Me.ToolStripMenuItem15.Name = "ToolStripMenuItem15"
        Me.ToolStripMenuItem15.Size = New System.Drawing.Size(257, 6)
        '
        'ABAuditLog
        '
        Me.ABAuditLog.Name = "ABAuditLog"
        Me.ABAuditLog.Size = New System.Drawing.Size(260, 22)
        Me.ABAuditLog.Text = "&Audit Log"
        '
        'HelpToolStripMenuItem
        '
        Me.HelpToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ABContents, Me.ABHelpFAQ, Me.ToolStripMenuItem1, Me.ABHomePage, Me.ABSupportPage, Me.ToolStripMenuItem2, Me.ABFMGettingStarted, Me.ABNMGettingStarted, Me.ToolStripMenuItem16, Me.ABManual, Me.ToolStripMenuItem17, Me.ABAbout})
        Me.HelpToolStripMenuItem.Name = "HelpToolStripMenuItem"
        Me.HelpToolStripMenuItem.Size = New System.Drawing.Size(44, 20)
        Me.HelpToolStripMenuItem.Text = "&Help"
        '
        'ABContents
        '
        Me.ABContents.Name = "ABContents"
        Me.ABContents.Size = New System.Drawing.Size(274, 22)
        Me.ABContents.Text = "&Contents"
        '
        'ABHelpFAQ
        '
        Me.ABHelpFAQ.Name = "ABHelpFAQ"
        Me.ABHelpFAQ.Size = New System.Drawing.Size(274, 22)
        Me.ABHelpFAQ.Text = "&Frequently Asked Questions"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(271, 6)
        '
        'ABHomePage
        '
        Me.ABHomePage.Name = "ABHomePage"
        Me.ABHomePage.Size = New System.Drawing.Size(274, 22)
        Me.ABHomePage.Text = "&ElteTo Systems Home Page"
        '
        'ABSupportPage
        '
        Me.ABSupportPage.Name = "ABSupportPage"
        Me.ABSupportPage.Size = New System.Drawing.Size(274, 22)
        Me.ABSupportPage.Text = "ElteTo Systems &Support Page"
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(271, 6)
        '
        'ABFMGettingStarted
        '
        Me.ABFMGettingStarted.Name = "ABFMGettingStarted"
        Me.ABFMGettingStarted.Size = New System.Drawing.Size(274, 22)
        Me.ABFMGettingStarted.Text = "Fitness Maker Getting Started Guide"
        '
        'ABNMGettingStarted
        '
        Me.ABNMGettingStarted.Name = "ABNMGettingStarted"
        Me.ABNMGettingStarted.Size = New System.Drawing.Size(274, 22)
        Me.ABNMGettingStarted.Text = "Nutrition Maker Getting Started Guide"
        '
        'ToolStripMenuItem16
        '
        Me.ToolStripMenuItem16.Name = "ToolStripMenuItem16"
        Me.ToolStripMenuItem16.Size = New System.Drawing.Size(271, 6)
        '
        'ABManual
        '
        Me.ABManual.Name = "ABManual"
        Me.ABManual.Size = New System.Drawing.Size(274, 22)
        Me.ABManual.Text = "View/Print &Manual"
        '
        'ToolStripMenuItem17
        '
        Me.ToolStripMenuItem17.Name = "ToolStripMenuItem17"
        Me.ToolStripMenuItem17.Size = New System.Drawing.Size(271, 6)
        '
        'ABAbout
        '
        Me.ABAbout.Name = "ABAbout"
        Me.ABAbout.Size = New System.Drawing.Size(274, 22)
        Me.ABAbout.Text = "&About"
        '
        'ABMain
        '
        Me.ABMain.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileToolStripMenuItem, Me.UserToolStripMenuItem, Me.ConToolStripMenuItem, Me.ABCalculators, Me.ReportsToolStripMenuItem, Me.ABFitness, Me.ABNutrition, Me.ABAdmin, Me.TutorialsToolStripMenuItem, Me.HelpToolStripMenuItem})
        Me.ABMain.Location = New System.Drawing.Point(0, 0)
        Me.ABMain.Name = "ABMain"
        Me.ABMain.Size = New System.Drawing.Size(787, 24)
        Me.ABMain.TabIndex = 1
        Me.ABMain.Text = "MenuStrip1"
        '
        'TutorialsToolStripMenuItem
        '
        Me.TutorialsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ABTutGettingStarted, Me.ABTutClientInfo, Me.ABTutNutr, Me.ABTutMealPlans, Me.ABTutTests, Me.ABTutAddMealPlan, Me.ABTutAddFood, Me.ABTutExercises, Me.ABTutReports, Me.ABTutAdmin, Me.ABTutLicensing, Me.ABTutOrdering})
        Me.TutorialsToolStripMenuItem.Name = "TutorialsToolStripMenuItem"
        Me.TutorialsToolStripMenuItem.Size = New System.Drawing.Size(98, 20)
        Me.TutorialsToolStripMenuItem.Text = "&Video Tutorials"
        '
        'ABTutGettingStarted
        '
        Me.ABTutGettingStarted.Name = "ABTutGettingStarted"
        Me.ABTutGettingStarted.Size = New System.Drawing.Size(375, 22)
        Me.ABTutGettingStarted.Text = "&Getting Started"
        '
        'ABTutClientInfo
        '
        Me.ABTutClientInfo.Name = "ABTutClientInfo"
        Me.ABTutClientInfo.Size = New System.Drawing.Size(375, 22)
        Me.ABTutClientInfo.Text = "&Managing Client Information, Medical History, and Goals"
        '
        'ABTutNutr
        '
        Me.ABTutNutr.Name = "ABTutNutr"
        Me.ABTutNutr.Size = New System.Drawing.Size(375, 22)
        Me.ABTutNutr.Text = "&Nutrition and Diet History"
        '
        'ABTutMealPlans
        '
        Me.ABTutMealPlans.Name = "ABTutMealPlans"
        Me.ABTutMealPlans.Size = New System.Drawing.Size(375, 22)
        Me.ABTutMealPlans.Text = "Meal &Plans - Selecting, Adding, Editing"
        '
        'ABTutTests
        '
        Me.ABTutTests.Name = "ABTutTests"
        Me.ABTutTests.Size = New System.Drawing.Size(375, 22)
        Me.ABTutTests.Text = "&Tests and Test Results"
        '
        'ABTutAddMealPlan
        '
        Me.ABTutAddMealPlan.Name = "ABTutAddMealPlan"
        Me.ABTutAddMealPlan.Size = New System.Drawing.Size(375, 22)
        Me.ABTutAddMealPlan.Text = "Adding and Editing Meal Plans"
        Me.ABTutAddMealPlan.Visible = False
        '
        'ABTutAddFood
        '
        Me.ABTutAddFood.Name = "ABTutAddFood"
        Me.ABTutAddFood.Size = New System.Drawing.Size(375, 22)
        Me.ABTutAddFood.Text = "Adding Recipes and Foods"
        Me.ABTutAddFood.Visible = False
        '
        'ABTutExercises
        '
        Me.ABTutExercises.Name = "ABTutExercises"
        Me.ABTutExercises.Size = New System.Drawing.Size(375, 22)
        Me.ABTutExercises.Text = "&Exercises and Exercise Program Management"
        '
        'ABTutReports
        '
        Me.ABTutReports.Name = "ABTutReports"
        Me.ABTutReports.Size = New System.Drawing.Size(375, 22)
        Me.ABTutReports.Text = "&Reports, Forms and Topics"
        '
        'ABTutAdmin
        '
        Me.ABTutAdmin.Name = "ABTutAdmin"
        Me.ABTutAdmin.Size = New System.Drawing.Size(375, 22)
        Me.ABTutAdmin.Text = "&Administration and Toolbar Tasks"
        '
        'ABTutLicensing
        '
        Me.ABTutLicensing.Name = "ABTutLicensing"
        Me.ABTutLicensing.Size = New System.Drawing.Size(375, 22)
        Me.ABTutLicensing.Text = "&Licensing and Product Options"
        '
        'ABTutOrdering
        '
        Me.ABTutOrdering.Name = "ABTutOrdering"
        Me.ABTutOrdering.Size = New System.Drawing.Size(375, 22)
        Me.ABTutOrdering.Text = "&Ordering and Support"
        '
        'FmMain_Fill_Panel
        '
        Me.FmMain_Fill_Panel.Controls.Add(Me.FmMain_Fill_Panel_Fill_Panel)
        Me.FmMain_Fill_Panel.Controls.Add(Me._FmMain_Fill_Panel_Toolbars_Dock_Area_Left)
        Me.FmMain_Fill_Panel.Controls.Add(Me._FmMain_Fill_Panel_Toolbars_Dock_Area_Right)
        Me.FmMain_Fill_Panel.Controls.Add(Me._FmMain_Fill_Panel_Toolbars_Dock_Area_Top)
        Me.FmMain_Fill_Panel.Controls.Add(Me._FmMain_Fill_Panel_Toolbars_Dock_Area_Bottom)
        Me.FmMain_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.FmMain_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FmMain_Fill_Panel.Location = New System.Drawing.Point(0, 24)
        Me.FmMain_Fill_Panel.Name = "FmMain_Fill_Panel"
        Me.FmMain_Fill_Panel.Size = New System.Drawing.Size(787, 539)
        Me.FmMain_Fill_Panel.TabIndex = 2
        '
        'FmMain_Fill_Panel_Fill_Panel
        '
        Me.FmMain_Fill_Panel_Fill_Panel.BackColor = System.Drawing.Color.Silver
        Me.FmMain_Fill_Panel_Fill_Panel.Controls.Add(Me.SplitContainer1)
        Me.FmMain_Fill_Panel_Fill_Panel.Controls.Add(Me.PBSearch)
        Me.FmMain_Fill_Panel_Fill_Panel.Controls.Add(Me.PBAdd)
        Me.FmMain_Fill_Panel_Fill_Panel.Controls.Add(Me.TBMain)
        Me.FmMain_Fill_Panel_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.FmMain_Fill_Panel_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FmMain_Fill_Panel_Fill_Panel.Location = New System.Drawing.Point(0, 30)
        Me.FmMain_Fill_Panel_Fill_Panel.Name = "FmMain_Fill_Panel_Fill_Panel"
        Me.FmMain_Fill_Panel_Fill_Panel.Size = New System.Drawing.Size(787, 509)
        Me.FmMain_Fill_Panel_Fill_Panel.TabIndex = 0
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SplitContainer1.BackColor = System.Drawing.Color.DarkGray
        Me.SplitContainer1.Location = New System.Drawing.Point(150, 0)
        Me.SplitContainer1.Name = "SplitContainer1"
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.BackColor = System.Drawing.Color.Silver
        Me.SplitContainer1.Panel1.Controls.Add(Me.LCategories)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Label101)
        Me.SplitContainer1.Panel1.Controls.Add(Me.LAge)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Label100)
        Me.SplitContainer1.Panel1.Controls.Add(Me.LClient)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Label1)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.BackColor = System.Drawing.Color.Silver
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label2)
        Me.SplitContainer1.Panel2.Controls.Add(Me.LMedical)
        Me.SplitContainer1.Size = New System.Drawing.Size(634, 44)
        Me.SplitContainer1.SplitterDistance = 179
        Me.SplitContainer1.TabIndex = 8
        '
        'LCategories
        '
        Me.LCategories.BackColor = System.Drawing.Color.Transparent
        Me.LCategories.ForeColor = System.Drawing.Color.Blue
        Me.LCategories.Location = New System.Drawing.Point(256, 3)
        Me.LCategories.Name = "LCategories"
        Me.LCategories.Size = New System.Drawing.Size(198, 34)
        Me.LCategories.TabIndex = 11
        '
        'Label101
        '
        Me.Label101.AutoSize = True
        Me.Label101.BackColor = System.Drawing.Color.Transparent
        Me.Label101.Location = New System.Drawing.Point(196, 4)
        Me.Label101.Name = "Label101"
        Me.Label101.Size = New System.Drawing.Size(60, 13)
        Me.Label101.TabIndex = 10
        Me.Label101.Text = "Categories:"
        Me.Label101.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LAge
        '
        Me.LAge.BackColor = System.Drawing.Color.Transparent
        Me.LAge.ForeColor = System.Drawing.Color.Blue
        Me.LAge.Location = New System.Drawing.Point(142, 3)
        Me.LAge.Name = "LAge"
        Me.LAge.Size = New System.Drawing.Size(27, 18)
        Me.LAge.TabIndex = 9
        '
        'Label100
        '
        Me.Label100.AutoSize = True
        Me.Label100.BackColor = System.Drawing.Color.Transparent
        Me.Label100.Location = New System.Drawing.Point(113, 3)
        Me.Label100.Name = "Label100"
        Me.Label100.Size = New System.Drawing.Size(29, 13)
        Me.Label100.TabIndex = 8
        Me.Label100.Text = "Age:"
        Me.Label100.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LClient
        '
        Me.LClient.BackColor = System.Drawing.Color.Transparent
        Me.LClient.ForeColor = System.Drawing.Color.Blue
        Me.LClient.Location = New System.Drawing.Point(3, 19)
        Me.LClient.Name = "LClient"
        Me.LClient.Size = New System.Drawing.Size(166, 18)
        Me.LClient.TabIndex = 7
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Location = New System.Drawing.Point(3, 3)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(67, 13)
        Me.Label1.TabIndex = 5
        Me.Label1.Text = "Client Name:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Location = New System.Drawing.Point(3, 3)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(67, 26)
        Me.Label2.TabIndex = 5
        Me.Label2.Text = "Medical Warnings:"
        '
        'LMedical
        '
        Me.LMedical.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LMedical.BackColor = System.Drawing.Color.Transparent
        Me.LMedical.Location = New System.Drawing.Point(72, 4)
        Me.LMedical.Name = "LMedical"
        Me.LMedical.Size = New System.Drawing.Size(376, 38)
        Me.LMedical.TabIndex = 7
        '
        'PBSearch
        '
        Me.PBSearch.BackgroundImage = Global.Fitness3.My.Resources.Resources.client_search_A
        Me.PBSearch.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PBSearch.Location = New System.Drawing.Point(79, 3)
        Me.PBSearch.Name = "PBSearch"
        Me.PBSearch.Size = New System.Drawing.Size(68, 40)
        Me.PBSearch.TabIndex = 3
        Me.PBSearch.UseVisualStyleBackColor = True
        '
        'PBAdd
        '
        Me.PBAdd.BackgroundImage = Global.Fitness3.My.Resources.Resources.add_client_A
        Me.PBAdd.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PBAdd.Location = New System.Drawing.Point(3, 3)
        Me.PBAdd.Name = "PBAdd"
        Me.PBAdd.Size = New System.Drawing.Size(68, 40)
        Me.PBAdd.TabIndex = 2
        Me.PBAdd.UseVisualStyleBackColor = True
        '
        'TBMain
        '
        Appearance17.BackColor = System.Drawing.Color.FromArgb(CType(CType(47, Byte), Integer), CType(CType(72, Byte), Integer), CType(CType(126, Byte), Integer))
        Appearance17.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(47, Byte), Integer), CType(CType(72, Byte), Integer), CType(CType(126, Byte), Integer))
        Me.TBMain.ActiveTabAppearance = Appearance17
        Me.TBMain.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance15.BackColor = System.Drawing.Color.FromArgb(CType(CType(111, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(236, Byte), Integer))
        Appearance15.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(61, Byte), Integer), CType(CType(104, Byte), Integer), CType(CType(178, Byte), Integer))
        Appearance15.BackColorAlpha = Infragistics.Win.Alpha.Opaque
        Appearance15.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance15.ForeColor = System.Drawing.Color.White
        Me.TBMain.Appearance = Appearance15
        Appearance4.BackColor = System.Drawing.Color.FromArgb(CType(CType(165, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(165, Byte), Integer))
        Appearance4.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(165, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(165, Byte), Integer))
        Me.TBMain.ClientAreaAppearance = Appearance4
        Me.TBMain.Controls.Add(Me.UltraTabSharedControlsPage1)
        Me.TBMain.Controls.Add(Me.UltraTabPageControl1)
        Me.TBMain.Controls.Add(Me.UltraTabPageControl2)
        Me.TBMain.Controls.Add(Me.UltraTabPageControl3)
        Me.TBMain.Controls.Add(Me.UltraTabPageControl4)
        Me.TBMain.Controls.Add(Me.UltraTabPageControl5)
        Me.TBMain.Controls.Add(Me.UltraTabPageControl6)
        Me.TBMain.Controls.Add(Me.UltraTabPageControl7)
        Me.TBMain.Controls.Add(Me.UltraTabPageControl8)
        Me.TBMain.Controls.Add(Me.UltraTabPageControl9)
        Me.TBMain.Controls.Add(Me.UltraTabPageControl10)
        Me.TBMain.Controls.Add(Me.UltraTabPageControl11)
        Me.TBMain.Controls.Add(Me.UltraTabPageControl12)
        Me.TBMain.Controls.Add(Me.TPReports)
        Me.TBMain.Controls.Add(Me.UltraTabPageControl14)
        Me.TBMain.Location = New System.Drawing.Point(0, 45)
        Me.TBMain.Name = "TBMain"
        Me.TBMain.SharedControlsPage = Me.UltraTabSharedControlsPage1
        Me.TBMain.Size = New System.Drawing.Size(787, 464)
        Me.TBMain.Style = Infragistics.Win.UltraWinTabControl.UltraTabControlStyle.Wizard
        Appearance16.BackColor = System.Drawing.Color.Gray
        Me.TBMain.TabHeaderAreaAppearance = Appearance16
        Me.TBMain.TabIndex = 0
        Me.TBMain.TabLayoutStyle = Infragistics.Win.UltraWinTabs.TabLayoutStyle.SingleRowTabsPerRow
        UltraTab1.TabPage = Me.UltraTabPageControl1
        UltraTab1.Text = "Tasks"
        UltraTab2.FixedWidth = 50
        UltraTab2.TabPage = Me.UltraTabPageControl2
        UltraTab2.Text = "Client Info"
        UltraTab3.TabPage = Me.UltraTabPageControl3
        UltraTab3.Text = "Medical History"
        UltraTab4.TabPage = Me.UltraTabPageControl4
        UltraTab4.Text = "Goals"
        UltraTab5.TabPage = Me.UltraTabPageControl5
        UltraTab5.Text = "Nutr. Info"
        UltraTab6.TabPage = Me.UltraTabPageControl6
        UltraTab6.Text = "Diet History"
        UltraTab7.TabPage = Me.UltraTabPageControl7
        UltraTab7.Text = "Meal Plan"
        UltraTab8.TabPage = Me.UltraTabPageControl8
        UltraTab8.Text = "Tests"
        UltraTab9.TabPage = Me.UltraTabPageControl9
        UltraTab9.Text = "Test Results"
        UltraTab10.TabPage = Me.UltraTabPageControl10
        UltraTab10.Text = "Exer. Prog."
        UltraTab11.TabPage = Me.UltraTabPageControl11
        UltraTab11.Text = "Exer. Set."
        UltraTab12.TabPage = Me.UltraTabPageControl12
        UltraTab12.Text = "Exer. Results"
        UltraTab13.TabPage = Me.TPReports
        UltraTab13.Text = "Reports"
        UltraTab14.TabPage = Me.UltraTabPageControl14
        UltraTab14.Text = "Forms & Topics"
        Me.TBMain.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab1, UltraTab2, UltraTab3, UltraTab4, UltraTab5, UltraTab6, UltraTab7, UltraTab8, UltraTab9, UltraTab10, UltraTab11, UltraTab12, UltraTab13, UltraTab14})
        Me.TBMain.TabSize = New System.Drawing.Size(50, 35)
        Me.TBMain.TabsPerRow = 14
        '
        'UltraTabSharedControlsPage1
        '
        Me.UltraTabSharedControlsPage1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage1.Name = "UltraTabSharedControlsPage1"
        Me.UltraTabSharedControlsPage1.Size = New System.Drawing.Size(783, 426)
        '
        '_FmMain_Fill_Panel_Toolbars_Dock_Area_Left
        '
        Me._FmMain_Fill_Panel_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._FmMain_Fill_Panel_Toolbars_Dock_Area_Left.BackColor = System.Drawing.Color.Silver
        Me._FmMain_Fill_Panel_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._FmMain_Fill_Panel_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._FmMain_Fill_Panel_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 30)
        Me._FmMain_Fill_Panel_Toolbars_Dock_Area_Left.Name = "_FmMain_Fill_Panel_Toolbars_Dock_Area_Left"
        Me._FmMain_Fill_Panel_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(0, 509)
        Me._FmMain_Fill_Panel_Toolbars_Dock_Area_Left.ToolbarsManager = Me.TBar
        '
        'TBar
        '
        Appearance3.BackColor = System.Drawing.Color.Silver
        Me.TBar.Appearance = Appearance3
        Me.TBar.DesignerFlags = 1
        Me.TBar.DockWithinContainer = Me.FmMain_Fill_Panel
        Me.TBar.ImageSizeSmall = New System.Drawing.Size(19, 19)
        Me.TBar.ImageTransparentColor = System.Drawing.Color.Transparent
        Me.TBar.LockToolbars = True
        Me.TBar.ShowFullMenusDelay = 500
        Me.TBar.ShowQuickCustomizeButton = False
    End Sub

End Class
