Partial Class FmMain : Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart10()
        Dim DateButton13 As Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton = New Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton
        Dim DateButton14 As Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton = New Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton
        Dim DateButton15 As Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton = New Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton
        Dim DateButton16 As Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton = New Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton
        '
        'CBClientActivity
        '
        Me.CBClientActivity.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CBClientActivity.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CBClientActivity.Location = New System.Drawing.Point(416, 18)
        Me.CBClientActivity.Name = "CBClientActivity"
        Me.CBClientActivity.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CBClientActivity.Size = New System.Drawing.Size(190, 20)
        Me.CBClientActivity.TabIndex = 2
        Me.CBClientActivity.Tag = "RPMets"
        Me.CBClientActivity.Text = "Client Custom Activity"
        Me.CBClientActivity.UseVisualStyleBackColor = False
        '
        'CBNutrSummaryReport
        '
        Me.CBNutrSummaryReport.BackColor = System.Drawing.Color.Transparent
        Me.CBNutrSummaryReport.Cursor = System.Windows.Forms.Cursors.Default
        Me.CBNutrSummaryReport.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CBNutrSummaryReport.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CBNutrSummaryReport.Location = New System.Drawing.Point(10, 18)
        Me.CBNutrSummaryReport.Name = "CBNutrSummaryReport"
        Me.CBNutrSummaryReport.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CBNutrSummaryReport.Size = New System.Drawing.Size(192, 20)
        Me.CBNutrSummaryReport.TabIndex = 0
        Me.CBNutrSummaryReport.Tag = "RPNutInfo"
        Me.CBNutrSummaryReport.Text = "Client Nutritional Summary"
        Me.CBNutrSummaryReport.UseVisualStyleBackColor = False
        '
        'CBCaloriesReport
        '
        Me.CBCaloriesReport.BackColor = System.Drawing.Color.Transparent
        Me.CBCaloriesReport.Cursor = System.Windows.Forms.Cursors.Default
        Me.CBCaloriesReport.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CBCaloriesReport.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CBCaloriesReport.Location = New System.Drawing.Point(236, 18)
        Me.CBCaloriesReport.Name = "CBCaloriesReport"
        Me.CBCaloriesReport.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CBCaloriesReport.Size = New System.Drawing.Size(190, 20)
        Me.CBCaloriesReport.TabIndex = 1
        Me.CBCaloriesReport.Tag = "RPMets"
        Me.CBCaloriesReport.Text = "Calories Per Activity"
        Me.CBCaloriesReport.UseVisualStyleBackColor = False
        '
        'TPGroup
        '
        Me.TPGroup.Controls.Add(Me.GGroupA)
        Me.TPGroup.Controls.Add(Me.GCompareGroup)
        Me.TPGroup.Controls.Add(Me.GSingleGroup)
        Me.TPGroup.Location = New System.Drawing.Point(-10000, -10000)
        Me.TPGroup.Name = "TPGroup"
        Me.TPGroup.Size = New System.Drawing.Size(757, 383)
        '
        'GGroupA
        '
        Me.GGroupA.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.GGroupA.BackColor = System.Drawing.Color.Transparent
        Me.GGroupA.Controls.Add(Me.EnREndAge)
        Me.GGroupA.Controls.Add(Me.EnRStartAge)
        Me.GGroupA.Controls.Add(Me.Label79)
        Me.GGroupA.Controls.Add(Me.CmRGender)
        Me.GGroupA.Controls.Add(Me.Label78)
        Me.GGroupA.Controls.Add(Me.CmRCategory6)
        Me.GGroupA.Controls.Add(Me.CmRCategory5)
        Me.GGroupA.Controls.Add(Me.CmRCategory4)
        Me.GGroupA.Controls.Add(Me.CmRCategory3)
        Me.GGroupA.Controls.Add(Me.CmRCategory2)
        Me.GGroupA.Controls.Add(Me.CmRCategory1)
        Me.GGroupA.Controls.Add(Me.Label65)
        Me.GGroupA.Controls.Add(Me.Label66)
        Me.GGroupA.Controls.Add(Me.Label67)
        Me.GGroupA.Controls.Add(Me.Label68)
        Me.GGroupA.Controls.Add(Me.Label69)
        Me.GGroupA.Controls.Add(Me.Label70)
        Me.GGroupA.Controls.Add(Me.Label80)
        Me.GGroupA.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GGroupA.Location = New System.Drawing.Point(13, 2)
        Me.GGroupA.Name = "GGroupA"
        Me.GGroupA.Size = New System.Drawing.Size(732, 134)
        Me.GGroupA.TabIndex = 0
        Me.GGroupA.TabStop = False
        Me.GGroupA.Text = "Group:"
        '
        'EnREndAge
        '
        Me.EnREndAge.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EnREndAge.Location = New System.Drawing.Point(208, 43)
        Me.EnREndAge.Maximum = New Decimal(New Integer() {150, 0, 0, 0})
        Me.EnREndAge.Name = "EnREndAge"
        Me.EnREndAge.Size = New System.Drawing.Size(45, 22)
        Me.EnREndAge.TabIndex = 2
        Me.EnREndAge.Value = New Decimal(New Integer() {120, 0, 0, 0})
        '
        'EnRStartAge
        '
        Me.EnRStartAge.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EnRStartAge.Location = New System.Drawing.Point(82, 42)
        Me.EnRStartAge.Maximum = New Decimal(New Integer() {150, 0, 0, 0})
        Me.EnRStartAge.Name = "EnRStartAge"
        Me.EnRStartAge.Size = New System.Drawing.Size(45, 22)
        Me.EnRStartAge.TabIndex = 1
        '
        'Label79
        '
        Me.Label79.BackColor = System.Drawing.Color.Transparent
        Me.Label79.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label79.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label79.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label79.Location = New System.Drawing.Point(16, 44)
        Me.Label79.Name = "Label79"
        Me.Label79.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label79.Size = New System.Drawing.Size(69, 21)
        Me.Label79.TabIndex = 307
        Me.Label79.Text = "Start Age:"
        Me.Label79.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'CmRGender
        '
        Me.CmRGender.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmRGender.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmRGender.Items.AddRange(New Object() {"<All>", "Female", "Male"})
        Me.CmRGender.Location = New System.Drawing.Point(82, 12)
        Me.CmRGender.Name = "CmRGender"
        Me.CmRGender.Size = New System.Drawing.Size(167, 24)
        Me.CmRGender.TabIndex = 0
        '
        'Label78
        '
        Me.Label78.BackColor = System.Drawing.Color.Transparent
        Me.Label78.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label78.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label78.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label78.Location = New System.Drawing.Point(16, 15)
        Me.Label78.Name = "Label78"
        Me.Label78.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label78.Size = New System.Drawing.Size(69, 21)
        Me.Label78.TabIndex = 305
        Me.Label78.Text = "Gender:"
        Me.Label78.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'CmRCategory6
        '
        Me.CmRCategory6.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmRCategory6.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmRCategory6.Location = New System.Drawing.Point(442, 100)
        Me.CmRCategory6.Name = "CmRCategory6"
        Me.CmRCategory6.Size = New System.Drawing.Size(275, 24)
        Me.CmRCategory6.TabIndex = 8
        '
        'CmRCategory5
        '
        Me.CmRCategory5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmRCategory5.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmRCategory5.Location = New System.Drawing.Point(442, 70)
        Me.CmRCategory5.Name = "CmRCategory5"
        Me.CmRCategory5.Size = New System.Drawing.Size(275, 24)
        Me.CmRCategory5.TabIndex = 7
        '
        'CmRCategory4
        '
        Me.CmRCategory4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmRCategory4.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmRCategory4.Location = New System.Drawing.Point(442, 41)
        Me.CmRCategory4.Name = "CmRCategory4"
        Me.CmRCategory4.Size = New System.Drawing.Size(275, 24)
        Me.CmRCategory4.TabIndex = 6
        '
        'CmRCategory3
        '
        Me.CmRCategory3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmRCategory3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmRCategory3.Location = New System.Drawing.Point(442, 11)
        Me.CmRCategory3.Name = "CmRCategory3"
        Me.CmRCategory3.Size = New System.Drawing.Size(275, 24)
        Me.CmRCategory3.TabIndex = 5
        '
        'CmRCategory2
        '
        Me.CmRCategory2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmRCategory2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmRCategory2.Location = New System.Drawing.Point(82, 99)
        Me.CmRCategory2.Name = "CmRCategory2"
        Me.CmRCategory2.Size = New System.Drawing.Size(275, 24)
        Me.CmRCategory2.TabIndex = 4
        '
        'CmRCategory1
        '
        Me.CmRCategory1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmRCategory1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmRCategory1.Location = New System.Drawing.Point(82, 69)
        Me.CmRCategory1.Name = "CmRCategory1"
        Me.CmRCategory1.Size = New System.Drawing.Size(275, 24)
        Me.CmRCategory1.TabIndex = 3
        '
        'Label65
        '
        Me.Label65.BackColor = System.Drawing.Color.Transparent
        Me.Label65.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label65.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label65.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label65.Location = New System.Drawing.Point(365, 104)
        Me.Label65.Name = "Label65"
        Me.Label65.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label65.Size = New System.Drawing.Size(80, 21)
        Me.Label65.TabIndex = 298
        Me.Label65.Text = "Category 6:"
        Me.Label65.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label66
        '
        Me.Label66.BackColor = System.Drawing.Color.Transparent
        Me.Label66.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label66.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label66.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label66.Location = New System.Drawing.Point(365, 74)
        Me.Label66.Name = "Label66"
        Me.Label66.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label66.Size = New System.Drawing.Size(80, 21)
        Me.Label66.TabIndex = 297
        Me.Label66.Text = "Category 5:"
        Me.Label66.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label67
        '
        Me.Label67.BackColor = System.Drawing.Color.Transparent
        Me.Label67.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label67.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label67.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label67.Location = New System.Drawing.Point(365, 45)
        Me.Label67.Name = "Label67"
        Me.Label67.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label67.Size = New System.Drawing.Size(80, 21)
        Me.Label67.TabIndex = 296
        Me.Label67.Text = "Category 4:"
        Me.Label67.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label68
        '
        Me.Label68.BackColor = System.Drawing.Color.Transparent
        Me.Label68.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label68.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label68.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label68.Location = New System.Drawing.Point(365, 15)
        Me.Label68.Name = "Label68"
        Me.Label68.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label68.Size = New System.Drawing.Size(80, 21)
        Me.Label68.TabIndex = 295
        Me.Label68.Text = "Category 3:"
        Me.Label68.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label69
        '
        Me.Label69.BackColor = System.Drawing.Color.Transparent
        Me.Label69.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label69.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label69.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label69.Location = New System.Drawing.Point(5, 103)
        Me.Label69.Name = "Label69"
        Me.Label69.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label69.Size = New System.Drawing.Size(80, 21)
        Me.Label69.TabIndex = 294
        Me.Label69.Text = "Category 2:"
        Me.Label69.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label70
        '
        Me.Label70.BackColor = System.Drawing.Color.Transparent
        Me.Label70.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label70.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label70.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label70.Location = New System.Drawing.Point(5, 73)
        Me.Label70.Name = "Label70"
        Me.Label70.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label70.Size = New System.Drawing.Size(80, 21)
        Me.Label70.TabIndex = 293
        Me.Label70.Text = "Category 1:"
        Me.Label70.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label80
        '
        Me.Label80.BackColor = System.Drawing.Color.Transparent
        Me.Label80.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label80.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label80.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label80.Location = New System.Drawing.Point(133, 44)
        Me.Label80.Name = "Label80"
        Me.Label80.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label80.Size = New System.Drawing.Size(69, 21)
        Me.Label80.TabIndex = 308
        Me.Label80.Text = "End Age:"
        Me.Label80.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'GCompareGroup
        '
        Me.GCompareGroup.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.GCompareGroup.BackColor = System.Drawing.Color.Transparent
        Me.GCompareGroup.Controls.Add(Me.CBGroupClientReport)
        Me.GCompareGroup.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GCompareGroup.Location = New System.Drawing.Point(13, 261)
        Me.GCompareGroup.Name = "GCompareGroup"
        Me.GCompareGroup.Size = New System.Drawing.Size(732, 47)
        Me.GCompareGroup.TabIndex = 2
        Me.GCompareGroup.TabStop = False
        Me.GCompareGroup.Text = "Compare Client to Group:"
        '
        'CBGroupClientReport
        '
        Me.CBGroupClientReport.AutoSize = True
        Me.CBGroupClientReport.BackColor = System.Drawing.Color.Transparent
        Me.CBGroupClientReport.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CBGroupClientReport.Location = New System.Drawing.Point(6, 21)
        Me.CBGroupClientReport.Name = "CBGroupClientReport"
        Me.CBGroupClientReport.Size = New System.Drawing.Size(367, 20)
        Me.CBGroupClientReport.TabIndex = 0
        Me.CBGroupClientReport.Text = "Client Relative to Group - Compares this client to the group"
        Me.CBGroupClientReport.UseVisualStyleBackColor = False
        '
        'GSingleGroup
        '
        Me.GSingleGroup.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.GSingleGroup.BackColor = System.Drawing.Color.Transparent
        Me.GSingleGroup.Controls.Add(Me.CBGroupResultsReport)
        Me.GSingleGroup.Controls.Add(Me.CBGroupListReport)
        Me.GSingleGroup.Controls.Add(Me.CBGroupResults2Report)
        Me.GSingleGroup.Controls.Add(Me.CBGroupPerformanceReport)
        Me.GSingleGroup.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GSingleGroup.Location = New System.Drawing.Point(13, 142)
        Me.GSingleGroup.Name = "GSingleGroup"
        Me.GSingleGroup.Size = New System.Drawing.Size(732, 113)
        Me.GSingleGroup.TabIndex = 1
        Me.GSingleGroup.TabStop = False
        Me.GSingleGroup.Text = "Single Group Reports:"
        '
        'CBGroupResultsReport
        '
        Me.CBGroupResultsReport.AutoSize = True
        Me.CBGroupResultsReport.BackColor = System.Drawing.Color.Transparent
        Me.CBGroupResultsReport.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CBGroupResultsReport.Location = New System.Drawing.Point(6, 44)
        Me.CBGroupResultsReport.Name = "CBGroupResultsReport"
        Me.CBGroupResultsReport.Size = New System.Drawing.Size(474, 20)
        Me.CBGroupResultsReport.TabIndex = 1
        Me.CBGroupResultsReport.Text = "Group Results By Test - Ranks each test result for each member in the group"
        Me.CBGroupResultsReport.UseVisualStyleBackColor = False
        '
        'CBGroupListReport
        '
        Me.CBGroupListReport.AutoSize = True
        Me.CBGroupListReport.BackColor = System.Drawing.Color.Transparent
        Me.CBGroupListReport.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CBGroupListReport.Location = New System.Drawing.Point(6, 21)
        Me.CBGroupListReport.Name = "CBGroupListReport"
        Me.CBGroupListReport.Size = New System.Drawing.Size(285, 20)
        Me.CBGroupListReport.TabIndex = 0
        Me.CBGroupListReport.Text = "Group List - Shows all members of the group"
        Me.CBGroupListReport.UseVisualStyleBackColor = False
        '
        'CBGroupResults2Report
        '
        Me.CBGroupResults2Report.AutoSize = True
        Me.CBGroupResults2Report.BackColor = System.Drawing.Color.Transparent
        Me.CBGroupResults2Report.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CBGroupResults2Report.Location = New System.Drawing.Point(6, 90)
        Me.CBGroupResults2Report.Name = "CBGroupResults2Report"
        Me.CBGroupResults2Report.Size = New System.Drawing.Size(697, 20)
        Me.CBGroupResults2Report.TabIndex = 3
        Me.CBGroupResults2Report.Text = "Group Performance Relative to Normative Values By Test - Average result relative" & _
            " to the normative value for the group"
        Me.CBGroupResults2Report.UseVisualStyleBackColor = False
        '
        'CBGroupPerformanceReport
        '
        Me.CBGroupPerformanceReport.AutoSize = True
        Me.CBGroupPerformanceReport.BackColor = System.Drawing.Color.Transparent
        Me.CBGroupPerformanceReport.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CBGroupPerformanceReport.Location = New System.Drawing.Point(6, 67)
        Me.CBGroupPerformanceReport.Name = "CBGroupPerformanceReport"
        Me.CBGroupPerformanceReport.Size = New System.Drawing.Size(529, 20)
        Me.CBGroupPerformanceReport.TabIndex = 2
        Me.CBGroupPerformanceReport.Text = "Group Performance By Test - Shows the distribution of results among the group by " & _
            "test"
        Me.CBGroupPerformanceReport.UseVisualStyleBackColor = False
        '
        'TPGroup2
        '
        Me.TPGroup2.Controls.Add(Me.GroupBox3)
        Me.TPGroup2.Controls.Add(Me.GGroup)
        Me.TPGroup2.Controls.Add(Me.GroupBox2)
        Me.TPGroup2.Location = New System.Drawing.Point(-10000, -10000)
        Me.TPGroup2.Name = "TPGroup2"
        Me.TPGroup2.Size = New System.Drawing.Size(757, 383)
        '
        'GroupBox3
        '
        Me.GroupBox3.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.GroupBox3.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox3.Controls.Add(Me.EnBEndDate)
        Me.GroupBox3.Controls.Add(Me.EnBStartDate)
        Me.GroupBox3.Controls.Add(Me.Label96)
        Me.GroupBox3.Controls.Add(Me.Label97)
        Me.GroupBox3.Controls.Add(Me.EnBEndAge)
        Me.GroupBox3.Controls.Add(Me.EnBStartAge)
        Me.GroupBox3.Controls.Add(Me.Label71)
        Me.GroupBox3.Controls.Add(Me.CmBGender)
        Me.GroupBox3.Controls.Add(Me.Label73)
        Me.GroupBox3.Controls.Add(Me.CmBCategory6)
        Me.GroupBox3.Controls.Add(Me.CmBCategory5)
        Me.GroupBox3.Controls.Add(Me.CmBCategory4)
        Me.GroupBox3.Controls.Add(Me.CmBCategory3)
        Me.GroupBox3.Controls.Add(Me.CmBCategory2)
        Me.GroupBox3.Controls.Add(Me.CmBCategory1)
        Me.GroupBox3.Controls.Add(Me.Label74)
        Me.GroupBox3.Controls.Add(Me.Label75)
        Me.GroupBox3.Controls.Add(Me.Label83)
        Me.GroupBox3.Controls.Add(Me.Label90)
        Me.GroupBox3.Controls.Add(Me.Label91)
        Me.GroupBox3.Controls.Add(Me.Label92)
        Me.GroupBox3.Controls.Add(Me.Label93)
        Me.GroupBox3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox3.Location = New System.Drawing.Point(381, 3)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(355, 270)
        Me.GroupBox3.TabIndex = 1
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Group B:"
        '
        'EnBEndDate
        '
        Me.EnBEndDate.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.EnBEndDate.DateButtons.Add(DateButton13)
        Me.EnBEndDate.Location = New System.Drawing.Point(245, 242)
        Me.EnBEndDate.Name = "EnBEndDate"
        Me.EnBEndDate.NonAutoSizeHeight = 21
        Me.EnBEndDate.Size = New System.Drawing.Size(87, 21)
        Me.EnBEndDate.TabIndex = 11
        Me.EnBEndDate.Value = New Date(2009, 8, 13, 0, 0, 0, 0)
        '
        'EnBStartDate
        '
        Me.EnBStartDate.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.EnBStartDate.DateButtons.Add(DateButton14)
        Me.EnBStartDate.Location = New System.Drawing.Point(71, 242)
        Me.EnBStartDate.Name = "EnBStartDate"
        Me.EnBStartDate.NonAutoSizeHeight = 21
        Me.EnBStartDate.Size = New System.Drawing.Size(91, 21)
        Me.EnBStartDate.TabIndex = 10
        Me.EnBStartDate.Value = New Date(2009, 8, 13, 0, 0, 0, 0)
        '
        'Label96
        '
        Me.Label96.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.Label96.BackColor = System.Drawing.Color.Transparent
        Me.Label96.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label96.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label96.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label96.Location = New System.Drawing.Point(168, 243)
        Me.Label96.Name = "Label96"
        Me.Label96.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label96.Size = New System.Drawing.Size(71, 18)
        Me.Label96.TabIndex = 316
        Me.Label96.Text = "End Date:"
        Me.Label96.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label97
        '
        Me.Label97.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.Label97.BackColor = System.Drawing.Color.Transparent
        Me.Label97.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label97.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label97.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label97.Location = New System.Drawing.Point(1, 243)
        Me.Label97.Name = "Label97"
        Me.Label97.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label97.Size = New System.Drawing.Size(74, 18)
        Me.Label97.TabIndex = 315
        Me.Label97.Text = "Start Date:"
        Me.Label97.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'EnBEndAge
        '
        Me.EnBEndAge.Location = New System.Drawing.Point(193, 40)
        Me.EnBEndAge.Maximum = New Decimal(New Integer() {150, 0, 0, 0})
        Me.EnBEndAge.Name = "EnBEndAge"
        Me.EnBEndAge.Size = New System.Drawing.Size(45, 22)
        Me.EnBEndAge.TabIndex = 3
        Me.EnBEndAge.Value = New Decimal(New Integer() {120, 0, 0, 0})
        '
        'EnBStartAge
        '
        Me.EnBStartAge.Location = New System.Drawing.Point(71, 39)
        Me.EnBStartAge.Maximum = New Decimal(New Integer() {150, 0, 0, 0})
        Me.EnBStartAge.Name = "EnBStartAge"
        Me.EnBStartAge.Size = New System.Drawing.Size(45, 22)
        Me.EnBStartAge.TabIndex = 1
        '
        'Label71
        '
        Me.Label71.BackColor = System.Drawing.Color.Transparent
        Me.Label71.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label71.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label71.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label71.Location = New System.Drawing.Point(6, 40)
        Me.Label71.Name = "Label71"
        Me.Label71.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label71.Size = New System.Drawing.Size(69, 21)
        Me.Label71.TabIndex = 307
        Me.Label71.Text = "Start Age:"
        Me.Label71.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'CmBGender
        '
        Me.CmBGender.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmBGender.Items.AddRange(New Object() {"<All>", "Female", "Male"})
        Me.CmBGender.Location = New System.Drawing.Point(71, 12)
        Me.CmBGender.Name = "CmBGender"
        Me.CmBGender.Size = New System.Drawing.Size(175, 24)
        Me.CmBGender.TabIndex = 0
        '
        'Label73
        '
        Me.Label73.BackColor = System.Drawing.Color.Transparent
        Me.Label73.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label73.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label73.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label73.Location = New System.Drawing.Point(6, 16)
        Me.Label73.Name = "Label73"
        Me.Label73.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label73.Size = New System.Drawing.Size(69, 21)
        Me.Label73.TabIndex = 305
        Me.Label73.Text = "Gender:"
        Me.Label73.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'CmBCategory6
        '
        Me.CmBCategory6.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmBCategory6.Location = New System.Drawing.Point(72, 214)
        Me.CmBCategory6.Name = "CmBCategory6"
        Me.CmBCategory6.Size = New System.Drawing.Size(275, 24)
        Me.CmBCategory6.TabIndex = 9
        '
        'CmBCategory5
        '
        Me.CmBCategory5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmBCategory5.Location = New System.Drawing.Point(72, 184)
        Me.CmBCategory5.Name = "CmBCategory5"
        Me.CmBCategory5.Size = New System.Drawing.Size(275, 24)
        Me.CmBCategory5.TabIndex = 8
        '
        'CmBCategory4
        '
        Me.CmBCategory4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmBCategory4.Location = New System.Drawing.Point(71, 154)
        Me.CmBCategory4.Name = "CmBCategory4"
        Me.CmBCategory4.Size = New System.Drawing.Size(275, 24)
        Me.CmBCategory4.TabIndex = 7
        '
        'CmBCategory3
        '
        Me.CmBCategory3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmBCategory3.Location = New System.Drawing.Point(72, 126)
        Me.CmBCategory3.Name = "CmBCategory3"
        Me.CmBCategory3.Size = New System.Drawing.Size(275, 24)
        Me.CmBCategory3.TabIndex = 6
        '
        'CmBCategory2
        '
        Me.CmBCategory2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmBCategory2.Location = New System.Drawing.Point(71, 96)
        Me.CmBCategory2.Name = "CmBCategory2"
        Me.CmBCategory2.Size = New System.Drawing.Size(275, 24)
        Me.CmBCategory2.TabIndex = 5
        '
        'CmBCategory1
        '
        Me.CmBCategory1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmBCategory1.Location = New System.Drawing.Point(71, 66)
        Me.CmBCategory1.Name = "CmBCategory1"
        Me.CmBCategory1.Size = New System.Drawing.Size(275, 24)
        Me.CmBCategory1.TabIndex = 4
        '
        'Label74
        '
        Me.Label74.BackColor = System.Drawing.Color.Transparent
        Me.Label74.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label74.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label74.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label74.Location = New System.Drawing.Point(-5, 217)
        Me.Label74.Name = "Label74"
        Me.Label74.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label74.Size = New System.Drawing.Size(80, 21)
        Me.Label74.TabIndex = 298
        Me.Label74.Text = "Category 6:"
        Me.Label74.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label75
        '
        Me.Label75.BackColor = System.Drawing.Color.Transparent
        Me.Label75.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label75.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label75.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label75.Location = New System.Drawing.Point(-5, 187)
        Me.Label75.Name = "Label75"
        Me.Label75.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label75.Size = New System.Drawing.Size(80, 21)
        Me.Label75.TabIndex = 297
        Me.Label75.Text = "Category 5:"
        Me.Label75.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label83
        '
        Me.Label83.BackColor = System.Drawing.Color.Transparent
        Me.Label83.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label83.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label83.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label83.Location = New System.Drawing.Point(-5, 157)
        Me.Label83.Name = "Label83"
        Me.Label83.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label83.Size = New System.Drawing.Size(80, 21)
        Me.Label83.TabIndex = 296
        Me.Label83.Text = "Category 4:"
        Me.Label83.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label90
        '
        Me.Label90.BackColor = System.Drawing.Color.Transparent
        Me.Label90.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label90.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label90.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label90.Location = New System.Drawing.Point(-5, 130)
        Me.Label90.Name = "Label90"
        Me.Label90.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label90.Size = New System.Drawing.Size(80, 21)
        Me.Label90.TabIndex = 295
        Me.Label90.Text = "Category 3:"
        Me.Label90.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label91
        '
        Me.Label91.BackColor = System.Drawing.Color.Transparent
        Me.Label91.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label91.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label91.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label91.Location = New System.Drawing.Point(-5, 99)
        Me.Label91.Name = "Label91"
        Me.Label91.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label91.Size = New System.Drawing.Size(80, 21)
        Me.Label91.TabIndex = 294
        Me.Label91.Text = "Category 2:"
        Me.Label91.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label92
        '
        Me.Label92.BackColor = System.Drawing.Color.Transparent
        Me.Label92.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label92.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label92.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label92.Location = New System.Drawing.Point(-5, 69)
        Me.Label92.Name = "Label92"
        Me.Label92.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label92.Size = New System.Drawing.Size(80, 21)
        Me.Label92.TabIndex = 293
        Me.Label92.Text = "Category 1:"
        Me.Label92.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label93
        '
        Me.Label93.BackColor = System.Drawing.Color.Transparent
        Me.Label93.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label93.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label93.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label93.Location = New System.Drawing.Point(122, 39)
        Me.Label93.Name = "Label93"
        Me.Label93.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label93.Size = New System.Drawing.Size(69, 21)
        Me.Label93.TabIndex = 308
        Me.Label93.Text = "End Age:"
        Me.Label93.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'GGroup
        '
        Me.GGroup.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.GGroup.BackColor = System.Drawing.Color.Transparent
        Me.GGroup.Controls.Add(Me.CBGroupAtoBPercent)
        Me.GGroup.Controls.Add(Me.CBGroupAtoB)
        Me.GGroup.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GGroup.Location = New System.Drawing.Point(9, 279)
        Me.GGroup.Name = "GGroup"
        Me.GGroup.Size = New System.Drawing.Size(736, 74)
        Me.GGroup.TabIndex = 2
        Me.GGroup.TabStop = False
        Me.GGroup.Text = "Compare Group to Group:"
        '
        'CBGroupAtoBPercent
        '
        Me.CBGroupAtoBPercent.BackColor = System.Drawing.Color.Transparent
        Me.CBGroupAtoBPercent.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CBGroupAtoBPercent.Location = New System.Drawing.Point(6, 42)
        Me.CBGroupAtoBPercent.Name = "CBGroupAtoBPercent"
        Me.CBGroupAtoBPercent.Size = New System.Drawing.Size(596, 26)
        Me.CBGroupAtoBPercent.TabIndex = 1
        Me.CBGroupAtoBPercent.Text = "Group B Relative to Group A by Percent - Compares Group B relative to Group A by " & _
            "test."
        Me.CBGroupAtoBPercent.UseVisualStyleBackColor = False
        '
        'CBGroupAtoB
        '
        Me.CBGroupAtoB.AutoSize = True
        Me.CBGroupAtoB.BackColor = System.Drawing.Color.Transparent
        Me.CBGroupAtoB.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CBGroupAtoB.Location = New System.Drawing.Point(6, 19)
        Me.CBGroupAtoB.Name = "CBGroupAtoB"
        Me.CBGroupAtoB.Size = New System.Drawing.Size(303, 20)
        Me.CBGroupAtoB.TabIndex = 0
        Me.CBGroupAtoB.Text = "Group A Relative to Group B - Compares groups"
        Me.CBGroupAtoB.UseVisualStyleBackColor = False
        '
        'GroupBox2
        '
        Me.GroupBox2.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.GroupBox2.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox2.Controls.Add(Me.EnAEndDate)
        Me.GroupBox2.Controls.Add(Me.EnAStartDate)
        Me.GroupBox2.Controls.Add(Me.Label94)
        Me.GroupBox2.Controls.Add(Me.Label95)
        Me.GroupBox2.Controls.Add(Me.EnAEndAge)
        Me.GroupBox2.Controls.Add(Me.EnAStartAge)
        Me.GroupBox2.Controls.Add(Me.Label76)
        Me.GroupBox2.Controls.Add(Me.CmAGender)
        Me.GroupBox2.Controls.Add(Me.Label77)
        Me.GroupBox2.Controls.Add(Me.CmACategory6)
        Me.GroupBox2.Controls.Add(Me.CmACategory5)
        Me.GroupBox2.Controls.Add(Me.CmACategory4)
        Me.GroupBox2.Controls.Add(Me.CmACategory3)
        Me.GroupBox2.Controls.Add(Me.CmACategory2)
        Me.GroupBox2.Controls.Add(Me.CmACategory1)
        Me.GroupBox2.Controls.Add(Me.Label81)
        Me.GroupBox2.Controls.Add(Me.Label82)
        Me.GroupBox2.Controls.Add(Me.Label85)
        Me.GroupBox2.Controls.Add(Me.Label86)
        Me.GroupBox2.Controls.Add(Me.Label87)
        Me.GroupBox2.Controls.Add(Me.Label88)
        Me.GroupBox2.Controls.Add(Me.Label89)
        Me.GroupBox2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(20, 3)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(355, 270)
        Me.GroupBox2.TabIndex = 0
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Group A:"
        '
        'EnAEndDate
        '
        Me.EnAEndDate.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.EnAEndDate.DateButtons.Add(DateButton15)
        Me.EnAEndDate.Location = New System.Drawing.Point(245, 244)
        Me.EnAEndDate.Name = "EnAEndDate"
        Me.EnAEndDate.NonAutoSizeHeight = 21
        Me.EnAEndDate.Size = New System.Drawing.Size(87, 21)
        Me.EnAEndDate.TabIndex = 10
        Me.EnAEndDate.Value = New Date(2009, 8, 13, 0, 0, 0, 0)
        '
        'EnAStartDate
        '
        Me.EnAStartDate.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.EnAStartDate.DateButtons.Add(DateButton16)
        Me.EnAStartDate.Location = New System.Drawing.Point(71, 244)
        Me.EnAStartDate.Name = "EnAStartDate"
        Me.EnAStartDate.NonAutoSizeHeight = 21
        Me.EnAStartDate.Size = New System.Drawing.Size(91, 21)
        Me.EnAStartDate.TabIndex = 9
        Me.EnAStartDate.Value = New Date(2009, 8, 13, 0, 0, 0, 0)
        '
        'Label94
        '
        Me.Label94.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.Label94.BackColor = System.Drawing.Color.Transparent
        Me.Label94.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label94.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label94.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label94.Location = New System.Drawing.Point(168, 245)
        Me.Label94.Name = "Label94"
        Me.Label94.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label94.Size = New System.Drawing.Size(71, 18)
        Me.Label94.TabIndex = 312
        Me.Label94.Text = "End Date:"
        Me.Label94.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label95
        '
        Me.Label95.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.Label95.BackColor = System.Drawing.Color.Transparent
        Me.Label95.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label95.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label95.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label95.Location = New System.Drawing.Point(1, 245)
        Me.Label95.Name = "Label95"
        Me.Label95.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label95.Size = New System.Drawing.Size(74, 18)
        Me.Label95.TabIndex = 311
        Me.Label95.Text = "Start Date:"
        Me.Label95.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'EnAEndAge
        '
        Me.EnAEndAge.Location = New System.Drawing.Point(193, 40)
        Me.EnAEndAge.Maximum = New Decimal(New Integer() {150, 0, 0, 0})
        Me.EnAEndAge.Name = "EnAEndAge"
        Me.EnAEndAge.Size = New System.Drawing.Size(45, 22)
        Me.EnAEndAge.TabIndex = 2
        Me.EnAEndAge.Value = New Decimal(New Integer() {120, 0, 0, 0})
        '
        'EnAStartAge
        '
        Me.EnAStartAge.Location = New System.Drawing.Point(71, 39)
        Me.EnAStartAge.Maximum = New Decimal(New Integer() {150, 0, 0, 0})
        Me.EnAStartAge.Name = "EnAStartAge"
        Me.EnAStartAge.Size = New System.Drawing.Size(45, 22)
        Me.EnAStartAge.TabIndex = 1
        '
        'Label76
        '
        Me.Label76.BackColor = System.Drawing.Color.Transparent
        Me.Label76.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label76.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label76.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label76.Location = New System.Drawing.Point(6, 40)
        Me.Label76.Name = "Label76"
        Me.Label76.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label76.Size = New System.Drawing.Size(69, 21)
        Me.Label76.TabIndex = 307
        Me.Label76.Text = "Start Age:"
        Me.Label76.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'CmAGender
        '
        Me.CmAGender.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmAGender.Items.AddRange(New Object() {"<All>", "Female", "Male"})
        Me.CmAGender.Location = New System.Drawing.Point(71, 13)
        Me.CmAGender.Name = "CmAGender"
        Me.CmAGender.Size = New System.Drawing.Size(175, 24)
        Me.CmAGender.TabIndex = 0
        '
        'Label77
        '
        Me.Label77.BackColor = System.Drawing.Color.Transparent
        Me.Label77.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label77.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label77.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label77.Location = New System.Drawing.Point(6, 16)
        Me.Label77.Name = "Label77"
        Me.Label77.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label77.Size = New System.Drawing.Size(69, 21)
        Me.Label77.TabIndex = 305
        Me.Label77.Text = "Gender:"
        Me.Label77.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'CmACategory6
        '
        Me.CmACategory6.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmACategory6.Location = New System.Drawing.Point(72, 214)
        Me.CmACategory6.Name = "CmACategory6"
        Me.CmACategory6.Size = New System.Drawing.Size(275, 24)
        Me.CmACategory6.TabIndex = 8
        '
        'CmACategory5
        '
        Me.CmACategory5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmACategory5.Location = New System.Drawing.Point(72, 184)
        Me.CmACategory5.Name = "CmACategory5"
        Me.CmACategory5.Size = New System.Drawing.Size(275, 24)
        Me.CmACategory5.TabIndex = 7
        '
        'CmACategory4
        '
        Me.CmACategory4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmACategory4.Location = New System.Drawing.Point(71, 154)
        Me.CmACategory4.Name = "CmACategory4"

    End Sub

End Class
