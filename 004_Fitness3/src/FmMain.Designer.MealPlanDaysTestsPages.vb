Partial Class FmMain
    Inherits System.Windows.Forms.Form

#Region "Windows Form Designer generated code "
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart13()

        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab4 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab5 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim Override1 As Infragistics.Win.UltraWinTree.Override = New Infragistics.Win.UltraWinTree.Override
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Override2 As Infragistics.Win.UltraWinTree.Override = New Infragistics.Win.UltraWinTree.Override
        'NOTE: The following procedure is required by the Windows Form Designer
        'It can be modified using the Windows Form Designer.
        'Do not modify it using the code editor.
        Me.GRPlan.Text = "UltraGrid1"
        _Frame_15.BackColor = System.Drawing.Color.Transparent
        _Frame_15.Controls.Add(RBPlanPrevious)
        _Frame_15.Controls.Add(RBPlanRecommended)
        _Frame_15.Controls.Add(RBPlanAll)
        _Frame_15.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        _Frame_15.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Frame_15.Location = New System.Drawing.Point(10, 3)
        _Frame_15.Name = "_Frame_15"
        _Frame_15.Padding = New System.Windows.Forms.Padding(0)
        _Frame_15.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Frame_15.Size = New System.Drawing.Size(266, 43)
        _Frame_15.TabIndex = 0
        _Frame_15.TabStop = False
        _Frame_15.Text = "Show Meal Plans:"
        RBPlanPrevious.BackColor = System.Drawing.Color.Transparent
        RBPlanPrevious.Cursor = System.Windows.Forms.Cursors.Default
        RBPlanPrevious.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        RBPlanPrevious.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RBPlanPrevious.Location = New System.Drawing.Point(177, 19)
        RBPlanPrevious.Name = "RBPlanPrevious"
        RBPlanPrevious.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RBPlanPrevious.Size = New System.Drawing.Size(86, 18)
        RBPlanPrevious.TabIndex = 2
        RBPlanPrevious.TabStop = True
        RBPlanPrevious.Text = "Previous"
        RBPlanPrevious.UseVisualStyleBackColor = False
        RBPlanRecommended.BackColor = System.Drawing.Color.Transparent
        RBPlanRecommended.Checked = True
        RBPlanRecommended.Cursor = System.Windows.Forms.Cursors.Default
        RBPlanRecommended.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        RBPlanRecommended.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RBPlanRecommended.Location = New System.Drawing.Point(56, 19)
        RBPlanRecommended.Name = "RBPlanRecommended"
        RBPlanRecommended.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RBPlanRecommended.Size = New System.Drawing.Size(123, 18)
        RBPlanRecommended.TabIndex = 1
        RBPlanRecommended.TabStop = True
        RBPlanRecommended.Text = "Recommended"
        RBPlanRecommended.UseVisualStyleBackColor = False
        RBPlanAll.BackColor = System.Drawing.Color.Transparent
        RBPlanAll.Cursor = System.Windows.Forms.Cursors.Default
        RBPlanAll.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        RBPlanAll.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RBPlanAll.Location = New System.Drawing.Point(12, 19)
        RBPlanAll.Name = "RBPlanAll"
        RBPlanAll.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RBPlanAll.Size = New System.Drawing.Size(49, 18)
        RBPlanAll.TabIndex = 0
        RBPlanAll.TabStop = True
        RBPlanAll.Text = "All"
        RBPlanAll.UseVisualStyleBackColor = False
        Me.LBPlans.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.LBPlans.Cursor = System.Windows.Forms.Cursors.Default
        Me.LBPlans.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LBPlans.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LBPlans.ItemHeight = 15
        Me.LBPlans.Location = New System.Drawing.Point(10, 100)
        Me.LBPlans.Name = "LBPlans"
        Me.LBPlans.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LBPlans.Size = New System.Drawing.Size(266, 259)
        Me.LBPlans.TabIndex = 1
        PBSelectPlan.BackColor = System.Drawing.SystemColors.Control
        PBSelectPlan.BackgroundImage = My.Resources.Resources.select_plan
        PBSelectPlan.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        PBSelectPlan.Cursor = System.Windows.Forms.Cursors.Default
        PBSelectPlan.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        PBSelectPlan.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PBSelectPlan.Location = New System.Drawing.Point(280, 135)
        PBSelectPlan.Name = "PBSelectPlan"
        PBSelectPlan.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PBSelectPlan.Size = New System.Drawing.Size(67, 39)
        PBSelectPlan.TabIndex = 4
        PBSelectPlan.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        PBSelectPlan.UseVisualStyleBackColor = False
        PBRemovePlan.BackColor = System.Drawing.SystemColors.Control
        PBRemovePlan.BackgroundImage = My.Resources.Resources.remove_plan
        PBRemovePlan.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        PBRemovePlan.Cursor = System.Windows.Forms.Cursors.Default
        PBRemovePlan.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        PBRemovePlan.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PBRemovePlan.Location = New System.Drawing.Point(280, 179)
        PBRemovePlan.Name = "PBRemovePlan"
        PBRemovePlan.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PBRemovePlan.Size = New System.Drawing.Size(67, 39)
        PBRemovePlan.TabIndex = 5
        PBRemovePlan.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        PBRemovePlan.UseVisualStyleBackColor = False
        TBPlanDays.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance22.BackColor = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(248, Byte), Integer))
        Me.TBPlanDays.Appearance = Appearance22
        Me.TBPlanDays.Controls.Add(Me.UltraTabSharedControlsPage4)
        Me.TBPlanDays.Controls.Add(Me.UltraTabPageControl21)
        Me.TBPlanDays.Controls.Add(Me.UltraTabPageControl22)
        Me.TBPlanDays.Controls.Add(Me.UltraTabPageControl23)
        Me.TBPlanDays.Location = New System.Drawing.Point(353, 3)
        Me.TBPlanDays.Name = "TBPlanDays"
        Appearance19.BackColor = System.Drawing.Color.Silver
        Appearance19.BackColor2 = System.Drawing.Color.Silver
        Me.TBPlanDays.SelectedTabAppearance = Appearance19
        Me.TBPlanDays.SharedControlsPage = Me.UltraTabSharedControlsPage4
        Me.TBPlanDays.Size = New System.Drawing.Size(425, 21)
        Me.TBPlanDays.Style = Infragistics.Win.UltraWinTabControl.UltraTabControlStyle.VisualStudio2005
        Appearance28.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.TBPlanDays.TabHeaderAreaAppearance = Appearance28
        Me.TBPlanDays.TabIndex = 6
        UltraTab1.TabPage = Me.UltraTabPageControl21
        UltraTab1.Text = "Day 1"
        UltraTab4.TabPage = Me.UltraTabPageControl22
        UltraTab4.Text = "Day 2"
        UltraTab5.TabPage = Me.UltraTabPageControl23
        UltraTab5.Text = "Day 3"
        Me.TBPlanDays.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab1, UltraTab4, UltraTab5})
        Me.UltraTabSharedControlsPage4.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage4.Name = "UltraTabSharedControlsPage4"
        Me.UltraTabSharedControlsPage4.Size = New System.Drawing.Size(421, 0)
        PBPlanView.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        PBPlanView.BackColor = System.Drawing.SystemColors.Control
        PBPlanView.BackgroundImage = My.Resources.Resources.view_D
        PBPlanView.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        PBPlanView.Cursor = System.Windows.Forms.Cursors.Default
        PBPlanView.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        PBPlanView.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PBPlanView.Location = New System.Drawing.Point(619, 383)
        PBPlanView.Name = "PBPlanView"
        PBPlanView.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PBPlanView.Size = New System.Drawing.Size(65, 34)
        PBPlanView.TabIndex = 11
        PBPlanView.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        PBPlanView.UseVisualStyleBackColor = False
        PBDeletePlan.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        PBDeletePlan.BackColor = System.Drawing.SystemColors.Control
        PBDeletePlan.BackgroundImage = My.Resources.Resources.delete_client_plan
        PBDeletePlan.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        PBDeletePlan.Cursor = System.Windows.Forms.Cursors.Default
        PBDeletePlan.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        PBDeletePlan.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PBDeletePlan.Location = New System.Drawing.Point(143, 377)
        PBDeletePlan.Name = "PBDeletePlan"
        PBDeletePlan.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PBDeletePlan.Size = New System.Drawing.Size(67, 39)
        PBDeletePlan.TabIndex = 3
        PBDeletePlan.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        PBDeletePlan.UseVisualStyleBackColor = False
        _Label_98.BackColor = System.Drawing.Color.Transparent
        _Label_98.Cursor = System.Windows.Forms.Cursors.Default
        _Label_98.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        _Label_98.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label_98.Location = New System.Drawing.Point(273, 11)
        _Label_98.Name = "_Label_98"
        _Label_98.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label_98.Size = New System.Drawing.Size(74, 35)
        _Label_98.TabIndex = 58
        _Label_98.Text = "Selected Meal Plan:"
        _Label_98.TextAlign = System.Drawing.ContentAlignment.TopRight
        _Label_90.BackColor = System.Drawing.Color.Transparent
        _Label_90.Cursor = System.Windows.Forms.Cursors.Default
        _Label_90.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        _Label_90.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label_90.Location = New System.Drawing.Point(10, 49)
        _Label_90.Name = "_Label_90"
        _Label_90.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label_90.Size = New System.Drawing.Size(266, 53)
        _Label_90.TabIndex = 59
        _Label_90.Text = "Select the new meal plan for your client on the left and move it to the right.  Yo" & _
            "u may edit the plan or print it."
        PBEditPlan.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        PBEditPlan.BackColor = System.Drawing.SystemColors.Control
        PBEditPlan.BackgroundImage = My.Resources.Resources.view_edit_plan
        PBEditPlan.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        PBEditPlan.Cursor = System.Windows.Forms.Cursors.Default
        PBEditPlan.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        PBEditPlan.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PBEditPlan.Location = New System.Drawing.Point(57, 377)
        PBEditPlan.Name = "PBEditPlan"
        PBEditPlan.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PBEditPlan.Size = New System.Drawing.Size(67, 39)
        PBEditPlan.TabIndex = 2
        PBEditPlan.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        PBEditPlan.UseVisualStyleBackColor = False
        PBPlanPrint.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        PBPlanPrint.BackColor = System.Drawing.SystemColors.Control
        PBPlanPrint.BackgroundImage = My.Resources.Resources.print_D
        PBPlanPrint.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        PBPlanPrint.Cursor = System.Windows.Forms.Cursors.Default
        PBPlanPrint.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        PBPlanPrint.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PBPlanPrint.Location = New System.Drawing.Point(547, 383)
        PBPlanPrint.Name = "PBPlanPrint"
        PBPlanPrint.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PBPlanPrint.Size = New System.Drawing.Size(65, 34)
        PBPlanPrint.TabIndex = 10
        PBPlanPrint.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        PBPlanPrint.UseVisualStyleBackColor = False
        PBSelectedPlan.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        PBSelectedPlan.BackColor = System.Drawing.SystemColors.Control
        PBSelectedPlan.BackgroundImage = My.Resources.Resources.edit_sel_plan
        PBSelectedPlan.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        PBSelectedPlan.Cursor = System.Windows.Forms.Cursors.Default
        PBSelectedPlan.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        PBSelectedPlan.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PBSelectedPlan.Location = New System.Drawing.Point(475, 383)
        PBSelectedPlan.Name = "PBSelectedPlan"
        PBSelectedPlan.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PBSelectedPlan.Size = New System.Drawing.Size(65, 34)
        PBSelectedPlan.TabIndex = 9
        PBSelectedPlan.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        PBSelectedPlan.UseVisualStyleBackColor = False
        PBHelpMealPlan.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        PBHelpMealPlan.BackColor = System.Drawing.SystemColors.Control
        PBHelpMealPlan.BackgroundImage = My.Resources.Resources.help_D
        PBHelpMealPlan.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        PBHelpMealPlan.Cursor = System.Windows.Forms.Cursors.Default
        PBHelpMealPlan.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        PBHelpMealPlan.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PBHelpMealPlan.Location = New System.Drawing.Point(691, 383)
        PBHelpMealPlan.Name = "PBHelpMealPlan"
        PBHelpMealPlan.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PBHelpMealPlan.Size = New System.Drawing.Size(65, 34)
        PBHelpMealPlan.TabIndex = 12
        PBHelpMealPlan.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        PBHelpMealPlan.UseVisualStyleBackColor = False
        _Frame_12.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        _Frame_12.BackColor = System.Drawing.Color.Transparent
        _Frame_12.Controls.Add(Me.RBPlan)
        _Frame_12.Controls.Add(Me.RBPlanDay)
        _Frame_12.Controls.Add(Me.PBPlanDetails)
        _Frame_12.Controls.Add(Me.LPlanCholesterol)
        _Frame_12.Controls.Add(Me.LPlanSatFat)
        _Frame_12.Controls.Add(Me.LPlanProtein)
        _Frame_12.Controls.Add(Me.LPlanFat)
        _Frame_12.Controls.Add(Me.LPlanCal)
        _Frame_12.Controls.Add(Me._Label_53)
        _Frame_12.Controls.Add(Me._Label_66)
        _Frame_12.Controls.Add(Me._Label_67)
        _Frame_12.Controls.Add(Me._Label_68)
        _Frame_12.Controls.Add(Me._Label_69)
        _Frame_12.Controls.Add(Me._Label_70)
        _Frame_12.Controls.Add(Me._Label_71)
        _Frame_12.Controls.Add(Me.LPlanCarbs)
        _Frame_12.Controls.Add(Me.LPlanFiber)
        _Frame_12.Controls.Add(Me._Label_54)
        _Frame_12.Controls.Add(Me.LPlanSodium)
        _Frame_12.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        _Frame_12.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Frame_12.Location = New System.Drawing.Point(388, 283)
        _Frame_12.Name = "_Frame_12"
        _Frame_12.Padding = New System.Windows.Forms.Padding(0)
        _Frame_12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Frame_12.Size = New System.Drawing.Size(362, 94)
        _Frame_12.TabIndex = 8
        _Frame_12.TabStop = False
        Me.RBPlan.BackColor = System.Drawing.Color.Transparent
        Me.RBPlan.Checked = True
        Me.RBPlan.Cursor = System.Windows.Forms.Cursors.Default
        Me.RBPlan.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RBPlan.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RBPlan.Location = New System.Drawing.Point(45, 7)
        Me.RBPlan.Name = "RBPlan"
        Me.RBPlan.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RBPlan.Size = New System.Drawing.Size(134, 20)
        Me.RBPlan.TabIndex = 0
        Me.RBPlan.TabStop = True
        Me.RBPlan.Text = "Plan (Daily Average)"
        Me.RBPlan.UseVisualStyleBackColor = False
        RBPlanDay.BackColor = System.Drawing.Color.Transparent
        RBPlanDay.Cursor = System.Windows.Forms.Cursors.Default
        RBPlanDay.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        RBPlanDay.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RBPlanDay.Location = New System.Drawing.Point(197, 7)
        Me.RBPlanDay.Name = "RBPlanDay"
        RBPlanDay.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RBPlanDay.Size = New System.Drawing.Size(53, 18)
        RBPlanDay.TabIndex = 1
        RBPlanDay.TabStop = True
        RBPlanDay.Text = "Day"
        RBPlanDay.UseVisualStyleBackColor = False
        PBPlanDetails.BackColor = System.Drawing.SystemColors.Control
        PBPlanDetails.BackgroundImage = My.Resources.Resources.addl_details
        PBPlanDetails.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        PBPlanDetails.Cursor = System.Windows.Forms.Cursors.Default
        PBPlanDetails.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        PBPlanDetails.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PBPlanDetails.Location = New System.Drawing.Point(268, 8)
        PBPlanDetails.Name = "PBPlanDetails"
        PBPlanDetails.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PBPlanDetails.Size = New System.Drawing.Size(72, 22)
        PBPlanDetails.TabIndex = 2
        PBPlanDetails.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        PBPlanDetails.UseVisualStyleBackColor = False
        LPlanCholesterol.BackColor = System.Drawing.Color.Transparent
        LPlanCholesterol.Cursor = System.Windows.Forms.Cursors.Default
        LPlanCholesterol.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LPlanCholesterol.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LPlanCholesterol.Location = New System.Drawing.Point(265, 46)
        LPlanCholesterol.Name = "LPlanCholesterol"
        LPlanCholesterol.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LPlanCholesterol.Size = New System.Drawing.Size(90, 14)
        LPlanCholesterol.TabIndex = 31
        LPlanSatFat.BackColor = System.Drawing.Color.Transparent
        LPlanSatFat.Cursor = System.Windows.Forms.Cursors.Default
        LPlanSatFat.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LPlanSatFat.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LPlanSatFat.Location = New System.Drawing.Point(265, 31)
        LPlanSatFat.Name = "LPlanSatFat"
        LPlanSatFat.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LPlanSatFat.Size = New System.Drawing.Size(90, 14)
        LPlanSatFat.TabIndex = 30
        LPlanProtein.BackColor = System.Drawing.Color.Transparent
        LPlanProtein.Cursor = System.Windows.Forms.Cursors.Default
        LPlanProtein.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LPlanProtein.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LPlanProtein.Location = New System.Drawing.Point(99, 76)
        LPlanProtein.Name = "LPlanProtein"
        LPlanProtein.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LPlanProtein.Size = New System.Drawing.Size(95, 14)
        LPlanProtein.TabIndex = 29
        LPlanFat.BackColor = System.Drawing.Color.Transparent
        LPlanFat.Cursor = System.Windows.Forms.Cursors.Default
        LPlanFat.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LPlanFat.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LPlanFat.Location = New System.Drawing.Point(99, 46)
        LPlanFat.Name = "LPlanFat"
        LPlanFat.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LPlanFat.Size = New System.Drawing.Size(95, 14)
        LPlanFat.TabIndex = 28
        LPlanCal.BackColor = System.Drawing.Color.Transparent
        LPlanCal.Cursor = System.Windows.Forms.Cursors.Default
        LPlanCal.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LPlanCal.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LPlanCal.Location = New System.Drawing.Point(98, 31)
        LPlanCal.Name = "LPlanCal"
        LPlanCal.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LPlanCal.Size = New System.Drawing.Size(95, 14)
        LPlanCal.TabIndex = 27
        _Label_53.BackColor = System.Drawing.Color.Transparent
        _Label_53.Cursor = System.Windows.Forms.Cursors.Default
        _Label_53.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        _Label_53.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label_53.Location = New System.Drawing.Point(8, 31)
        _Label_53.Name = "_Label_53"
        _Label_53.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label_53.Size = New System.Drawing.Size(84, 15)
        _Label_53.TabIndex = 26
        _Label_53.Text = "Calories:"
        _Label_53.TextAlign = System.Drawing.ContentAlignment.TopRight
        _Label_66.BackColor = System.Drawing.Color.Transparent
        _Label_66.Cursor = System.Windows.Forms.Cursors.Default
        _Label_66.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        _Label_66.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label_66.Location = New System.Drawing.Point(55, 46)
        _Label_66.Name = "_Label_66"
        _Label_66.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label_66.Size = New System.Drawing.Size(37, 15)
        _Label_66.TabIndex = 25
        _Label_66.Text = "Fat:"
        _Label_66.TextAlign = System.Drawing.ContentAlignment.TopRight
        _Label_67.BackColor = System.Drawing.Color.Transparent
        _Label_67.Cursor = System.Windows.Forms.Cursors.Default
        _Label_67.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        _Label_67.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label_67.Location = New System.Drawing.Point(4, 61)
        _Label_67.Name = "_Label_67"
        _Label_67.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label_67.Size = New System.Drawing.Size(88, 15)
        _Label_67.TabIndex = 24
        _Label_67.Text = "Carbohydrates:"
        _Label_67.TextAlign = System.Drawing.ContentAlignment.TopRight
        _Label_68.BackColor = System.Drawing.Color.Transparent
        _Label_68.Cursor = System.Windows.Forms.Cursors.Default
        _Label_68.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        _Label_68.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label_68.Location = New System.Drawing.Point(39, 76)
        _Label_68.Name = "_Label_68"
        _Label_68.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label_68.Size = New System.Drawing.Size(54, 15)
        _Label_68.TabIndex = 23
        _Label_68.Text = "Protein:"
        _Label_68.TextAlign = System.Drawing.ContentAlignment.TopRight
        _Label_69.BackColor = System.Drawing.Color.Transparent
        _Label_69.Cursor = System.Windows.Forms.Cursors.Default
        _Label_69.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        _Label_69.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label_69.Location = New System.Drawing.Point(184, 30)
        _Label_69.Name = "_Label_69"
        _Label_69.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label_69.Size = New System.Drawing.Size(75, 15)
        _Label_69.TabIndex = 22
        _Label_69.Text = "Sat. Fat:"
        _Label_69.TextAlign = System.Drawing.ContentAlignment.TopRight
        _Label_70.BackColor = System.Drawing.Color.Transparent
        _Label_70.Cursor = System.Windows.Forms.Cursors.Default
        _Label_70.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        _Label_70.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label_70.Location = New System.Drawing.Point(187, 61)
        _Label_70.Name = "_Label_70"
        _Label_70.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label_70.Size = New System.Drawing.Size(72, 15)
        _Label_70.TabIndex = 21
        _Label_70.Text = "Fiber:"
        _Label_70.TextAlign = System.Drawing.ContentAlignment.TopRight
        _Label_71.BackColor = System.Drawing.Color.Transparent
        _Label_71.Cursor = System.Windows.Forms.Cursors.Default
        _Label_71.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        _Label_71.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label_71.Location = New System.Drawing.Point(204, 76)
        _Label_71.Name = "_Label_71"
        _Label_71.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label_71.Size = New System.Drawing.Size(55, 15)
        _Label_71.TabIndex = 20
        _Label_71.Text = "Sodium:"
        _Label_71.TextAlign = System.Drawing.ContentAlignment.TopRight
        LPlanCarbs.BackColor = System.Drawing.Color.Transparent
        LPlanCarbs.Cursor = System.Windows.Forms.Cursors.Default
        LPlanCarbs.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LPlanCarbs.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LPlanCarbs.Location = New System.Drawing.Point(98, 61)
        LPlanCarbs.Name = "LPlanCarbs"
        LPlanCarbs.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LPlanCarbs.Size = New System.Drawing.Size(95, 14)
        LPlanCarbs.TabIndex = 19
        LPlanFiber.BackColor = System.Drawing.Color.Transparent
        LPlanFiber.Cursor = System.Windows.Forms.Cursors.Default
        LPlanFiber.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LPlanFiber.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LPlanFiber.Location = New System.Drawing.Point(265, 61)
        LPlanFiber.Name = "LPlanFiber"
        LPlanFiber.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LPlanFiber.Size = New System.Drawing.Size(90, 14)
        LPlanFiber.TabIndex = 18
        _Label_54.BackColor = System.Drawing.Color.Transparent
        _Label_54.Cursor = System.Windows.Forms.Cursors.Default
        _Label_54.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        _Label_54.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label_54.Location = New System.Drawing.Point(183, 46)
        _Label_54.Name = "_Label_54"
        _Label_54.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label_54.Size = New System.Drawing.Size(76, 15)
        _Label_54.TabIndex = 17
        _Label_54.Text = "Cholesterol:"
        _Label_54.TextAlign = System.Drawing.ContentAlignment.TopRight
        LPlanSodium.BackColor = System.Drawing.Color.Transparent
        LPlanSodium.Cursor = System.Windows.Forms.Cursors.Default
        LPlanSodium.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LPlanSodium.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LPlanSodium.Location = New System.Drawing.Point(265, 76)
        LPlanSodium.Name = "LPlanSodium"
        LPlanSodium.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LPlanSodium.Size = New System.Drawing.Size(90, 14)
        LPlanSodium.TabIndex = 16
        '
        'UltraTabPageControl8
        '
        Me.UltraTabPageControl8.Controls.Add(Me.Label98)
        Me.UltraTabPageControl8.Controls.Add(Me.TRSelected)
        Me.UltraTabPageControl8.Controls.Add(Me.Label56)
        Me.UltraTabPageControl8.Controls.Add(Me.PBProtocolTests)
        Me.UltraTabPageControl8.Controls.Add(Me.TRTests)
        Me.UltraTabPageControl8.Controls.Add(Me.PBUpTest)
        Me.UltraTabPageControl8.Controls.Add(Me.PBSelectTests)
        Me.UltraTabPageControl8.Controls.Add(Me.PBDownTest)
        Me.UltraTabPageControl8.Controls.Add(Me.PBLeft)
        Me.UltraTabPageControl8.Controls.Add(Me.PBRight)
        Me.UltraTabPageControl8.Controls.Add(Me.PBHelpTests)
        Me.UltraTabPageControl8.Controls.Add(Me.PBPerformTests)
        Me.UltraTabPageControl8.Controls.Add(Me._Frame_0)
        Me.UltraTabPageControl8.Controls.Add(Me._Frame_16)
        Me.UltraTabPageControl8.Controls.Add(Me.PBViewTestWorksheet)
        Me.UltraTabPageControl8.Controls.Add(Me.PBPrintTestWorksheet)
        Me.UltraTabPageControl8.Controls.Add(Me._Label_10)
        Me.UltraTabPageControl8.Controls.Add(Me._Label_8)
        Me.UltraTabPageControl8.Controls.Add(Me.Label99)
        Me.UltraTabPageControl8.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl8.Name = "UltraTabPageControl8"
        Me.UltraTabPageControl8.Size = New System.Drawing.Size(783, 426)
        '
        'Label98
        '
        Me.Label98.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label98.BackColor = System.Drawing.Color.Transparent
        Me.Label98.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label98.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label98.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label98.Location = New System.Drawing.Point(426, 287)
        Me.Label98.Name = "Label98"
        Me.Label98.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label98.Size = New System.Drawing.Size(347, 18)
        Me.Label98.TabIndex = 274
        Me.Label98.Text = "= Alternative Tests. Right click to choose alternative tests."
        '
        'TRSelected
        '
        Me.TRSelected.AllowDrop = True
        Me.TRSelected.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.TRSelected.ColumnSettings.AutoFitColumns = Infragistics.Win.UltraWinTree.AutoFitColumns.ResizeAllColumns
        Me.TRSelected.ColumnSettings.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.None
        Me.TRSelected.ColumnSettings.BorderStyleColumnHeader = Infragistics.Win.UIElementBorderStyle.None
        Me.TRSelected.ColumnSettings.LabelPosition = Infragistics.Win.UltraWinTree.NodeLayoutLabelPosition.None
        Me.TRSelected.FullRowSelect = True
        Me.TRSelected.HideSelection = False
        Me.TRSelected.ImageTransparentColor = System.Drawing.Color.Transparent
        Me.TRSelected.Location = New System.Drawing.Point(448, 79)
        Me.TRSelected.Name = "TRSelected"
        Me.TRSelected.NodeConnectorColor = System.Drawing.SystemColors.ControlDark
        Override1.SelectionType = Infragistics.Win.UltraWinTree.SelectType.None
        Me.TRSelected.Override = Override1
        Me.TRSelected.ShowLines = False
        Me.TRSelected.ShowRootLines = False
        Me.TRSelected.Size = New System.Drawing.Size(332, 205)
        Me.TRSelected.TabIndex = 8
        '
        'Label56
        '
        Me.Label56.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label56.BackColor = System.Drawing.Color.Transparent
        Me.Label56.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label56.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label56.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label56.Location = New System.Drawing.Point(3, 344)
        Me.Label56.Name = "Label56"
        Me.Label56.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label56.Size = New System.Drawing.Size(397, 18)
        Me.Label56.TabIndex = 272
        Me.Label56.Text = "* indicates test does not have normative values for this client"
        '
        'PBProtocolTests
        '
        Me.PBProtocolTests.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Appearance8.BackColor = System.Drawing.Color.FromArgb(CType(CType(111, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(236, Byte), Integer))
        Appearance8.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(61, Byte), Integer), CType(CType(104, Byte), Integer), CType(CType(178, Byte), Integer))
        Appearance8.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance8.FontData.BoldAsString = "True"
        Appearance8.FontData.Name = "Arial"
        Appearance8.FontData.SizeInPoints = 9.0!
        Appearance8.ForeColor = System.Drawing.Color.White
        Me.PBProtocolTests.Appearance = Appearance8
        Me.PBProtocolTests.Location = New System.Drawing.Point(448, 346)
        Me.PBProtocolTests.Name = "PBProtocolTests"
        Me.PBProtocolTests.Size = New System.Drawing.Size(298, 33)
        Me.PBProtocolTests.TabIndex = 10
        Me.PBProtocolTests.Text = "Click Here To Perform Physiologic Age Tests"
        Me.PBProtocolTests.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'TRTests
        '
        Me.TRTests.AllowDrop = True
        Me.TRTests.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TRTests.ColumnSettings.AutoFitColumns = Infragistics.Win.UltraWinTree.AutoFitColumns.ResizeAllColumns
        Me.TRTests.ColumnSettings.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.None
        Me.TRTests.ColumnSettings.BorderStyleColumnHeader = Infragistics.Win.UIElementBorderStyle.None
        Me.TRTests.ColumnSettings.LabelPosition = Infragistics.Win.UltraWinTree.NodeLayoutLabelPosition.None
        Me.TRTests.FullRowSelect = True
        Me.TRTests.HideSelection = False
        Me.TRTests.ImageTransparentColor = System.Drawing.Color.Transparent
        Me.TRTests.Location = New System.Drawing.Point(4, 79)
        Me.TRTests.Name = "TRTests"
        Me.TRTests.NodeConnectorColor = System.Drawing.SystemColors.ControlDark
        Override2.SelectionType = Infragistics.Win.UltraWinTree.SelectType.None
        Me.TRTests.Override = Override2
        Me.TRTests.Size = New System.Drawing.Size(336, 260)
        Me.TRTests.TabIndex = 1
        '
        'PBUpTest
        '
        PBUpTest.BackColor = System.Drawing.SystemColors.Control
        PBUpTest.BackgroundImage = My.Resources.Resources.up_arrow
        PBUpTest.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        PBUpTest.Cursor = System.Windows.Forms.Cursors.Default
        PBUpTest.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        PBUpTest.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PBUpTest.Location = New System.Drawing.Point(415, 89)
        PBUpTest.Name = "PBUpTest"
        PBUpTest.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PBUpTest.Size = New System.Drawing.Size(27, 28)
        PBUpTest.TabIndex = 3
        PBUpTest.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        PBUpTest.UseVisualStyleBackColor = False
        PBSelectTests.BackColor = System.Drawing.SystemColors.Control
        PBSelectTests.BackgroundImage = My.Resources.Resources.select_all_test_E
        PBSelectTests.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        PBSelectTests.Cursor = System.Windows.Forms.Cursors.Default
        PBSelectTests.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        PBSelectTests.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PBSelectTests.Location = New System.Drawing.Point(346, 166)
        PBSelectTests.Name = "PBSelectTests"
        PBSelectTests.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PBSelectTests.Size = New System.Drawing.Size(95, 34)
        PBSelectTests.TabIndex = 5
        PBSelectTests.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        PBSelectTests.UseVisualStyleBackColor = False
        PBDownTest.BackColor = System.Drawing.SystemColors.Control
        PBDownTest.BackgroundImage = My.Resources.Resources.down_arrow
        PBDownTest.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        PBDownTest.Cursor = System.Windows.Forms.Cursors.Default
        PBDownTest.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        PBDownTest.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PBDownTest.Location = New System.Drawing.Point(415, 249)
        PBDownTest.Name = "PBDownTest"
        PBDownTest.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PBDownTest.Size = New System.Drawing.Size(27, 28)
        PBDownTest.TabIndex = 7
        PBDownTest.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        PBDownTest.UseVisualStyleBackColor = False
        PBLeft.BackColor = System.Drawing.SystemColors.Control
        PBLeft.BackgroundImage = My.Resources.Resources.remove_test_E
        PBLeft.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        PBLeft.Cursor = System.Windows.Forms.Cursors.Default
        PBLeft.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        PBLeft.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PBLeft.Location = New System.Drawing.Point(347, 209)
        PBLeft.Name = "PBLeft"
        PBLeft.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PBLeft.Size = New System.Drawing.Size(95, 34)
        PBLeft.TabIndex = 6
        PBLeft.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        PBLeft.UseVisualStyleBackColor = False
        PBRight.BackColor = System.Drawing.SystemColors.Control
        PBRight.BackgroundImage = My.Resources.Resources.select_test_E
        PBRight.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        PBRight.Cursor = System.Windows.Forms.Cursors.Default
        PBRight.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        PBRight.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PBRight.Location = New System.Drawing.Point(347, 123)
        PBRight.Name = "PBRight"
        PBRight.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PBRight.Size = New System.Drawing.Size(95, 34)
        PBRight.TabIndex = 4
        PBRight.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        PBRight.UseVisualStyleBackColor = False
        PBHelpTests.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        PBHelpTests.BackColor = System.Drawing.SystemColors.Control
        PBHelpTests.BackgroundImage = My.Resources.Resources.help_D
        PBHelpTests.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        PBHelpTests.Cursor = System.Windows.Forms.Cursors.Default
        PBHelpTests.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        PBHelpTests.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PBHelpTests.Location = New System.Drawing.Point(696, 386)
        PBHelpTests.Name = "PBHelpTests"
        PBHelpTests.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PBHelpTests.Size = New System.Drawing.Size(65, 34)
        PBHelpTests.TabIndex = 13
        PBHelpTests.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        PBHelpTests.UseVisualStyleBackColor = False
        PBPerformTests.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        PBPerformTests.BackColor = System.Drawing.Color.Transparent
        PBPerformTests.BackgroundImage = My.Resources.Resources.perform_selected_tests
        PBPerformTests.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        PBPerformTests.Cursor = System.Windows.Forms.Cursors.Default
        PBPerformTests.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        PBPerformTests.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        PBPerformTests.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PBPerformTests.Location = New System.Drawing.Point(448, 306)
        PBPerformTests.Name = "PBPerformTests"
        PBPerformTests.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PBPerformTests.Size = New System.Drawing.Size(298, 33)
        PBPerformTests.TabIndex = 9
        PBPerformTests.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        PBPerformTests.UseVisualStyleBackColor = False
        _Frame_0.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        _Frame_0.BackColor = System.Drawing.Color.Transparent
        _Frame_0.Controls.Add(Me.PBViewTest)
        _Frame_0.Controls.Add(Me.PBAddTest)
        _Frame_0.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        _Frame_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Frame_0.Location = New System.Drawing.Point(90, 365)
        _Frame_0.Name = "_Frame_0"
        _Frame_0.Padding = New System.Windows.Forms.Padding(0)
        _Frame_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Frame_0.Size = New System.Drawing.Size(157, 56)
        _Frame_0.TabIndex = 2
        _Frame_0.TabStop = False
        _Frame_0.Text = "Test Information:"
        PBViewTest.BackColor = System.Drawing.SystemColors.Control
        PBViewTest.BackgroundImage = My.Resources.Resources.view_edit_test_D
        PBViewTest.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        PBViewTest.Cursor = System.Windows.Forms.Cursors.Default
        PBViewTest.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        PBViewTest.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PBViewTest.Location = New System.Drawing.Point(83, 16)
        PBViewTest.Name = "PBViewTest"
        PBViewTest.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PBViewTest.Size = New System.Drawing.Size(65, 34)
        PBViewTest.TabIndex = 1
        PBViewTest.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        PBViewTest.UseVisualStyleBackColor = False
        PBAddTest.BackColor = System.Drawing.SystemColors.Control
        PBAddTest.BackgroundImage = My.Resources.Resources.add_test_D
        PBAddTest.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        PBAddTest.Cursor = System.Windows.Forms.Cursors.Default
        PBAddTest.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    End Sub
#End Region
End Class
