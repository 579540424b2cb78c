Partial Class FmMain
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart16()
        Dim DateButton8 As Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton = New Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton()
        Dim DateButton1 As Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton = New Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance33 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab2 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab3 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab4 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridBand7 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("Band 0", -1)
        Dim UltraGridColumn37 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("FormId")
        Dim UltraGridColumn38 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("FormCode")
        Dim UltraGridColumn39 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("FormType")
        Dim UltraGridColumn41 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("FormName")
        Dim UltraGridColumn42 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("FormFile")
        Dim UltraGridColumn43 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Given")
        Dim UltraGridColumn44 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("GivenDate")
        Dim UltraGridColumn45 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Complete")
        Dim UltraGridColumn274 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ClientId")
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridBand8 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("Band 0", -1)
        Dim UltraGridColumn275 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("FormId")
        Dim UltraGridColumn276 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("FormCode")
        Dim UltraGridColumn277 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("FormType")
        Dim UltraGridColumn278 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("FormName")
        Dim UltraGridColumn280 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("FormFile")
        Dim UltraGridColumn281 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Given")
        Dim UltraGridColumn282 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Complete")
        Dim UltraGridColumn283 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("GivenDate")
        Dim UltraGridColumn284 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ClientId")
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.PBPrintExerciseResults.Location = New System.Drawing.Point(566, 387)
        Me.PBPrintExerciseResults.Name = "PBPrintExerciseResults"
        Me.PBPrintExerciseResults.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PBPrintExerciseResults.Size = New System.Drawing.Size(65, 34)
        Me.PBPrintExerciseResults.TabIndex = 15
        Me.PBPrintExerciseResults.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.PBPrintExerciseResults.UseVisualStyleBackColor = False
        '
        'PBViewExerciseResults
        '
        Me.PBViewExerciseResults.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PBViewExerciseResults.BackColor = System.Drawing.SystemColors.Control
        Me.PBViewExerciseResults.BackgroundImage = My.Resources.Resources.view_D
        Me.PBViewExerciseResults.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PBViewExerciseResults.Cursor = System.Windows.Forms.Cursors.Default
        Me.PBViewExerciseResults.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PBViewExerciseResults.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PBViewExerciseResults.Location = New System.Drawing.Point(639, 387)
        Me.PBViewExerciseResults.Name = "PBViewExerciseResults"
        Me.PBViewExerciseResults.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PBViewExerciseResults.Size = New System.Drawing.Size(65, 34)
        Me.PBViewExerciseResults.TabIndex = 16
        Me.PBViewExerciseResults.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.PBViewExerciseResults.UseVisualStyleBackColor = False
        '
        '_Label_84
        '
        Me._Label_84.BackColor = System.Drawing.Color.Transparent
        Me._Label_84.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label_84.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label_84.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label_84.Location = New System.Drawing.Point(207, 24)
        Me._Label_84.Name = "_Label_84"
        Me._Label_84.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label_84.Size = New System.Drawing.Size(237, 16)
        Me._Label_84.TabIndex = 55
        Me._Label_84.Text = "*** Right-click on date to change or add note."
        '
        '_Label_27
        '
        Me._Label_27.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me._Label_27.BackColor = System.Drawing.Color.Transparent
        Me._Label_27.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label_27.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label_27.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label_27.Location = New System.Drawing.Point(163, 345)
        Me._Label_27.Name = "_Label_27"
        Me._Label_27.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label_27.Size = New System.Drawing.Size(55, 16)
        Me._Label_27.TabIndex = 5
        Me._Label_27.Text = "set(s) of"
        '
        'LSets
        '
        Me.LSets.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.LSets.BackColor = System.Drawing.Color.Transparent
        Me.LSets.Cursor = System.Windows.Forms.Cursors.Default
        Me.LSets.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LSets.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LSets.Location = New System.Drawing.Point(104, 319)
        Me.LSets.Name = "LSets"
        Me.LSets.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LSets.Size = New System.Drawing.Size(401, 16)
        Me.LSets.TabIndex = 53
        Me.LSets.Text = "3 sets of 15 Repetitions twice a day."
        '
        '_Label_26
        '
        Me._Label_26.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me._Label_26.BackColor = System.Drawing.Color.Transparent
        Me._Label_26.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label_26.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label_26.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label_26.Location = New System.Drawing.Point(46, 345)
        Me._Label_26.Name = "_Label_26"
        Me._Label_26.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label_26.Size = New System.Drawing.Size(61, 16)
        Me._Label_26.TabIndex = 3
        Me._Label_26.Text = "Actual:"
        Me._Label_26.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        '_Label_25
        '
        Me._Label_25.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me._Label_25.BackColor = System.Drawing.Color.Transparent
        Me._Label_25.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label_25.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label_25.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label_25.Location = New System.Drawing.Point(26, 319)
        Me._Label_25.Name = "_Label_25"
        Me._Label_25.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label_25.Size = New System.Drawing.Size(81, 16)
        Me._Label_25.TabIndex = 51
        Me._Label_25.Text = "Assigned:"
        Me._Label_25.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LUse
        '
        Me.LUse.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.LUse.BackColor = System.Drawing.Color.Transparent
        Me.LUse.Cursor = System.Windows.Forms.Cursors.Default
        Me.LUse.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LUse.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LUse.Location = New System.Drawing.Point(104, 267)
        Me.LUse.Name = "LUse"
        Me.LUse.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LUse.Size = New System.Drawing.Size(313, 16)
        Me.LUse.TabIndex = 2
        Me.LUse.Text = "15 lbs."
        '
        '_Label_24
        '
        Me._Label_24.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me._Label_24.BackColor = System.Drawing.Color.Transparent
        Me._Label_24.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label_24.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label_24.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label_24.Location = New System.Drawing.Point(46, 293)
        Me._Label_24.Name = "_Label_24"
        Me._Label_24.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label_24.Size = New System.Drawing.Size(61, 16)
        Me._Label_24.TabIndex = 49
        Me._Label_24.Text = "Actual:"
        Me._Label_24.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        '_Label_23
        '
        Me._Label_23.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me._Label_23.BackColor = System.Drawing.Color.Transparent
        Me._Label_23.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label_23.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label_23.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label_23.Location = New System.Drawing.Point(26, 267)
        Me._Label_23.Name = "_Label_23"
        Me._Label_23.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label_23.Size = New System.Drawing.Size(81, 16)
        Me._Label_23.TabIndex = 48
        Me._Label_23.Text = "Assigned:"
        Me._Label_23.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        '_Label_21
        '
        Me._Label_21.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me._Label_21.BackColor = System.Drawing.Color.Transparent
        Me._Label_21.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label_21.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label_21.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label_21.Location = New System.Drawing.Point(48, 226)
        Me._Label_21.Name = "_Label_21"
        Me._Label_21.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label_21.Size = New System.Drawing.Size(283, 14)
        Me._Label_21.TabIndex = 47
        Me._Label_21.Text = "indicates that results have not been entered for program."
        Me._Label_21.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        '_Label_18
        '
        Me._Label_18.BackColor = System.Drawing.Color.Transparent
        Me._Label_18.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label_18.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label_18.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label_18.Location = New System.Drawing.Point(10, 24)
        Me._Label_18.Name = "_Label_18"
        Me._Label_18.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label_18.Size = New System.Drawing.Size(173, 16)
        Me._Label_18.TabIndex = 46
        Me._Label_18.Text = "Choose Exercise Program:"
        '
        '_Label_22
        '
        Me._Label_22.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me._Label_22.BackColor = System.Drawing.Color.Transparent
        Me._Label_22.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label_22.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label_22.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label_22.Location = New System.Drawing.Point(5, 241)
        Me._Label_22.Name = "_Label_22"
        Me._Label_22.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label_22.Size = New System.Drawing.Size(102, 16)
        Me._Label_22.TabIndex = 45
        Me._Label_22.Text = "Exercise Name:"
        Me._Label_22.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LEName
        '
        Me.LEName.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.LEName.BackColor = System.Drawing.Color.Transparent
        Me.LEName.Cursor = System.Windows.Forms.Cursors.Default
        Me.LEName.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LEName.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LEName.Location = New System.Drawing.Point(104, 241)
        Me.LEName.Name = "LEName"
        Me.LEName.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LEName.Size = New System.Drawing.Size(313, 16)
        Me.LEName.TabIndex = 1
        Me.LEName.Text = "AROM ......"
        '
        '_Label_19
        '
        Me._Label_19.BackColor = System.Drawing.Color.Transparent
        Me._Label_19.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label_19.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label_19.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label_19.Location = New System.Drawing.Point(5, 2)
        Me._Label_19.Name = "_Label_19"
        Me._Label_19.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label_19.Size = New System.Drawing.Size(749, 20)
        Me._Label_19.TabIndex = 43
        Me._Label_19.Text = "Enter the actual exercise results. These results are used for future exercise pro" & _
            "grams and to generate client progress reports."
        '
        'TPReports
        '
        Me.TPReports.Controls.Add(Me.EnReportEnd)
        Me.TPReports.Controls.Add(Me.EnReportStart)
        Me.TPReports.Controls.Add(Me.PBPrintReports)
        Me.TPReports.Controls.Add(Me.PBHelpReports)
        Me.TPReports.Controls.Add(Me.PBViewReports)
        Me.TPReports.Controls.Add(Me.PBClearReport)
        Me.TPReports.Controls.Add(Me.PBExportReports)
        Me.TPReports.Controls.Add(Me._Label_83)
        Me.TPReports.Controls.Add(Me._Label_82)
        Me.TPReports.Controls.Add(Me.TBReports)
        Me.TPReports.Location = New System.Drawing.Point(-10000, -10000)
        Me.TPReports.Name = "TPReports"
        Me.TPReports.Size = New System.Drawing.Size(783, 426)
        '
        'EnReportEnd
        '
        Me.EnReportEnd.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.EnReportEnd.DateButtons.Add(DateButton8)
        Me.EnReportEnd.Location = New System.Drawing.Point(611, 393)
        Me.EnReportEnd.Name = "EnReportEnd"
        Me.EnReportEnd.NonAutoSizeHeight = 21
        Me.EnReportEnd.Size = New System.Drawing.Size(87, 21)
        Me.EnReportEnd.TabIndex = 5
        Me.EnReportEnd.Value = New Date(2009, 8, 13, 0, 0, 0, 0)
        '
        'EnReportStart
        '
        Me.EnReportStart.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.EnReportStart.DateButtons.Add(DateButton1)
        Me.EnReportStart.Location = New System.Drawing.Point(419, 393)
        Me.EnReportStart.Name = "EnReportStart"
        Me.EnReportStart.NonAutoSizeHeight = 21
        Me.EnReportStart.Size = New System.Drawing.Size(91, 21)
        Me.EnReportStart.TabIndex = 4
        Me.EnReportStart.Value = New Date(2009, 8, 13, 0, 0, 0, 0)
        '
        'PBPrintReports
        '
        Me.PBPrintReports.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.PBPrintReports.BackColor = System.Drawing.SystemColors.Control
        Me.PBPrintReports.BackgroundImage = My.Resources.Resources.print_selected
        Me.PBPrintReports.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PBPrintReports.Cursor = System.Windows.Forms.Cursors.Default
        Me.PBPrintReports.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PBPrintReports.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PBPrintReports.Location = New System.Drawing.Point(8, 393)
        Me.PBPrintReports.Name = "PBPrintReports"
        Me.PBPrintReports.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PBPrintReports.Size = New System.Drawing.Size(65, 34)
        Me.PBPrintReports.TabIndex = 0
        Me.PBPrintReports.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.PBPrintReports.UseVisualStyleBackColor = False
        '
        'PBHelpReports
        '
        Me.PBHelpReports.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.PBHelpReports.BackColor = System.Drawing.SystemColors.Control
        Me.PBHelpReports.BackgroundImage = My.Resources.Resources.help_D
        Me.PBHelpReports.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PBHelpReports.Cursor = System.Windows.Forms.Cursors.Default
        Me.PBHelpReports.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PBHelpReports.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PBHelpReports.Location = New System.Drawing.Point(704, 393)
        Me.PBHelpReports.Name = "PBHelpReports"
        Me.PBHelpReports.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PBHelpReports.Size = New System.Drawing.Size(65, 34)
        Me.PBHelpReports.TabIndex = 6
        Me.PBHelpReports.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.PBHelpReports.UseVisualStyleBackColor = False
        '
        'PBViewReports
        '
        Me.PBViewReports.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.PBViewReports.BackColor = System.Drawing.SystemColors.Control
        Me.PBViewReports.BackgroundImage = My.Resources.Resources.view_selected
        Me.PBViewReports.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PBViewReports.Cursor = System.Windows.Forms.Cursors.Default
        Me.PBViewReports.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PBViewReports.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PBViewReports.Location = New System.Drawing.Point(82, 392)
        Me.PBViewReports.Name = "PBViewReports"
        Me.PBViewReports.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PBViewReports.Size = New System.Drawing.Size(65, 34)
        Me.PBViewReports.TabIndex = 1
        Me.PBViewReports.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.PBViewReports.UseVisualStyleBackColor = False
        '
        'PBClearReport
        '
        Me.PBClearReport.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.PBClearReport.BackColor = System.Drawing.SystemColors.Control
        Me.PBClearReport.BackgroundImage = My.Resources.Resources.clear
        Me.PBClearReport.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PBClearReport.Cursor = System.Windows.Forms.Cursors.Default
        Me.PBClearReport.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PBClearReport.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PBClearReport.Location = New System.Drawing.Point(230, 392)
        Me.PBClearReport.Name = "PBClearReport"
        Me.PBClearReport.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PBClearReport.Size = New System.Drawing.Size(65, 34)
        Me.PBClearReport.TabIndex = 3
        Me.PBClearReport.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.PBClearReport.UseVisualStyleBackColor = False
        '
        'PBExportReports
        '
        Me.PBExportReports.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.PBExportReports.BackColor = System.Drawing.SystemColors.Control
        Me.PBExportReports.BackgroundImage = My.Resources.Resources.ExporttoPDF
        Me.PBExportReports.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PBExportReports.Cursor = System.Windows.Forms.Cursors.Default
        Me.PBExportReports.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PBExportReports.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PBExportReports.Location = New System.Drawing.Point(156, 392)
        Me.PBExportReports.Name = "PBExportReports"
        Me.PBExportReports.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PBExportReports.Size = New System.Drawing.Size(65, 34)
        Me.PBExportReports.TabIndex = 2
        Me.PBExportReports.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.PBExportReports.UseVisualStyleBackColor = False
        '
        '_Label_83
        '
        Me._Label_83.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me._Label_83.BackColor = System.Drawing.Color.Transparent
        Me._Label_83.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label_83.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label_83.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label_83.Location = New System.Drawing.Point(502, 394)
        Me._Label_83.Name = "_Label_83"
        Me._Label_83.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label_83.Size = New System.Drawing.Size(114, 18)
        Me._Label_83.TabIndex = 288
        Me._Label_83.Text = "Report End Date:"
        Me._Label_83.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        '_Label_82
        '
        Me._Label_82.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me._Label_82.BackColor = System.Drawing.Color.Transparent
        Me._Label_82.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label_82.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label_82.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label_82.Location = New System.Drawing.Point(308, 394)
        Me._Label_82.Name = "_Label_82"
        Me._Label_82.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label_82.Size = New System.Drawing.Size(114, 18)
        Me._Label_82.TabIndex = 287
        Me._Label_82.Text = "Report Start Date:"
        Me._Label_82.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'TBReports
        '
        Appearance1.BackColor = System.Drawing.Color.Silver
        Appearance1.BackColor2 = System.Drawing.Color.Silver
        Appearance1.ForeColor = System.Drawing.Color.Black
        Me.TBReports.ActiveTabAppearance = Appearance1
        Me.TBReports.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Appearance2.BackColor = System.Drawing.Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(252, Byte), Integer))
        Appearance2.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(106, Byte), Integer))
        Appearance2.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance2.ForeColor = System.Drawing.Color.Black
        Me.TBReports.Appearance = Appearance2
        Appearance33.BackColor = System.Drawing.Color.FromArgb(CType(CType(165, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(165, Byte), Integer))
        Appearance33.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(165, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(165, Byte), Integer))
        Appearance33.ImageBackgroundStyle = Infragistics.Win.ImageBackgroundStyle.Centered
        Me.TBReports.ClientAreaAppearance = Appearance33
        Me.TBReports.Controls.Add(Me.TPShared)
        Me.TBReports.Controls.Add(Me.TPGeneralReports)
        Me.TBReports.Controls.Add(Me.TPNutritionReports)
        Me.TBReports.Controls.Add(Me.TPGroup)
        Me.TBReports.Controls.Add(Me.TPGroup2)
        Me.TBReports.Location = New System.Drawing.Point(0, 0)
        Me.TBReports.Name = "TBReports"
        Me.TBReports.SharedControlsPage = Me.TPShared
        Me.TBReports.Size = New System.Drawing.Size(783, 387)
        Me.TBReports.Style = Infragistics.Win.UltraWinTabControl.UltraTabControlStyle.Office2007
        Appearance3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(173, Byte), Integer))
        Me.TBReports.TabHeaderAreaAppearance = Appearance3
        Me.TBReports.TabIndex = 0
        Me.TBReports.TabOrientation = Infragistics.Win.UltraWinTabs.TabOrientation.LeftTop
        UltraTab1.TabPage = Me.TPGeneralReports
        UltraTab1.Text = "General && Fitness"
        UltraTab2.TabPage = Me.TPNutritionReports
        UltraTab2.Text = "Nutrition"
        UltraTab3.TabPage = Me.TPGroup
        UltraTab3.Text = "Group"
        UltraTab4.TabPage = Me.TPGroup2
        UltraTab4.Text = "Group to Group"
        Me.TBReports.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab1, UltraTab2, UltraTab3, UltraTab4})
        '
        'TPShared
        '
        Me.TPShared.Location = New System.Drawing.Point(-10000, -10000)
        Me.TPShared.Name = "TPShared"
        Me.TPShared.Size = New System.Drawing.Size(757, 383)
        '
        'UltraTabPageControl14
        '
        Me.UltraTabPageControl14.Controls.Add(Me.GRTopics)
        Me.UltraTabPageControl14.Controls.Add(Me.GRForms)
        Me.UltraTabPageControl14.Controls.Add(Me.Label45)
        Me.UltraTabPageControl14.Controls.Add(Me.PBHelpForms)
        Me.UltraTabPageControl14.Controls.Add(Me._Frame_10)
        Me.UltraTabPageControl14.Controls.Add(Me._Frame_11)
        Me.UltraTabPageControl14.Controls.Add(Me._Label_28)
        Me.UltraTabPageControl14.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl14.Name = "UltraTabPageControl14"
        Me.UltraTabPageControl14.Size = New System.Drawing.Size(783, 426)
        '
        'GRTopics
        '
        Me.GRTopics.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance5.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Appearance5.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Appearance5.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.GRTopics.DisplayLayout.Appearance = Appearance5
        Me.GRTopics.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        UltraGridColumn37.Header.VisiblePosition = 0
        UltraGridColumn37.Hidden = True
        UltraGridColumn38.Header.VisiblePosition = 1
        UltraGridColumn38.Hidden = True
        UltraGridColumn39.Header.VisiblePosition = 2
        UltraGridColumn39.Hidden = True
        UltraGridColumn41.Header.Caption = "Topic"
        UltraGridColumn41.Header.VisiblePosition = 3
        UltraGridColumn41.Width = 454
        UltraGridColumn42.Header.VisiblePosition = 4
        UltraGridColumn42.Hidden = True
        UltraGridColumn43.Header.VisiblePosition = 5
        UltraGridColumn43.Width = 66
        UltraGridColumn44.Header.Caption = "Given Date"
        UltraGridColumn44.Header.VisiblePosition = 6
        UltraGridColumn44.Width = 113
        UltraGridColumn45.Header.VisiblePosition = 7
        UltraGridColumn45.Hidden = True
        UltraGridColumn274.Header.VisiblePosition = 8
        UltraGridColumn274.Hidden = True
        UltraGridBand7.Columns.AddRange(New Object() {UltraGridColumn37, UltraGridColumn38, UltraGridColumn39, UltraGridColumn41, UltraGridColumn42, UltraGridColumn43, UltraGridColumn44, UltraGridColumn45, UltraGridColumn274})
        Me.GRTopics.DisplayLayout.BandsSerializer.Add(UltraGridBand7)
        Me.GRTopics.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.GRTopics.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance6.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance6.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance6.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance6.BorderColor = System.Drawing.SystemColors.Window
        Me.GRTopics.DisplayLayout.GroupByBox.Appearance = Appearance6
        Appearance7.ForeColor = System.Drawing.SystemColors.GrayText
        Me.GRTopics.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance7
        Me.GRTopics.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance8.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance8.BackColor2 = System.Drawing.SystemColors.Control
        Appearance8.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance8.ForeColor = System.Drawing.SystemColors.GrayText
        Me.GRTopics.DisplayLayout.GroupByBox.PromptAppearance = Appearance8
        Me.GRTopics.DisplayLayout.MaxColScrollRegions = 1
        Me.GRTopics.DisplayLayout.MaxRowScrollRegions = 1
        Appearance9.BackColor = System.Drawing.SystemColors.Window
        Appearance9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GRTopics.DisplayLayout.Override.ActiveCellAppearance = Appearance9
        Appearance10.BackColor = System.Drawing.SystemColors.Highlight
        Appearance10.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.GRTopics.DisplayLayout.Override.ActiveRowAppearance = Appearance10
        Me.GRTopics.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.GRTopics.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance11.BackColor = System.Drawing.SystemColors.Window
        Me.GRTopics.DisplayLayout.Override.CardAreaAppearance = Appearance11
        Appearance12.BorderColor = System.Drawing.Color.Silver
        Appearance12.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.GRTopics.DisplayLayout.Override.CellAppearance = Appearance12
        Me.GRTopics.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Me.GRTopics.DisplayLayout.Override.CellPadding = 0
        Appearance13.BackColor = System.Drawing.SystemColors.Control
        Appearance13.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance13.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance13.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance13.BorderColor = System.Drawing.SystemColors.Window
        Me.GRTopics.DisplayLayout.Override.GroupByRowAppearance = Appearance13
        Appearance14.BackColor = System.Drawing.Color.FromArgb(CType(CType(209, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(241, Byte), Integer))
        Appearance14.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(209, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(241, Byte), Integer))
        Appearance14.TextHAlignAsString = "Center"
        Me.GRTopics.DisplayLayout.Override.HeaderAppearance = Appearance14
        Me.GRTopics.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortSingle
        Me.GRTopics.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance15.BackColor = System.Drawing.SystemColors.Window
        Appearance15.BorderColor = System.Drawing.Color.Silver
        Me.GRTopics.DisplayLayout.Override.RowAppearance = Appearance15
        Appearance16.BackColor = System.Drawing.Color.FromArgb(CType(CType(209, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(241, Byte), Integer))
        Appearance16.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(209, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.GRTopics.DisplayLayout.Override.RowSelectorAppearance = Appearance16
        Me.GRTopics.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[True]
        Appearance17.BackColor = System.Drawing.SystemColors.ControlLight
        Me.GRTopics.DisplayLayout.Override.TemplateAddRowAppearance = Appearance17
        Me.GRTopics.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToLastItem
        Me.GRTopics.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.GRTopics.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GRTopics.Location = New System.Drawing.Point(19, 219)
        Me.GRTopics.Name = "GRTopics"
        Me.GRTopics.Size = New System.Drawing.Size(654, 197)
        Me.GRTopics.TabIndex = 2
        Me.GRTopics.Text = "UltraGrid12"
        '
        'GRForms
        '
        Me.GRForms.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance25.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Appearance25.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Appearance25.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.GRForms.DisplayLayout.Appearance = Appearance25
        Me.GRForms.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        UltraGridColumn275.Header.VisiblePosition = 0
        UltraGridColumn275.Hidden = True
        UltraGridColumn276.Header.VisiblePosition = 1
        UltraGridColumn276.Hidden = True
        UltraGridColumn277.Header.VisiblePosition = 2
        UltraGridColumn277.Hidden = True
        UltraGridColumn278.Header.Caption = "Form"
        UltraGridColumn278.Header.VisiblePosition = 3
        UltraGridColumn278.Width = 324
        UltraGridColumn280.Header.VisiblePosition = 4
        UltraGridColumn280.Hidden = True
        UltraGridColumn281.Header.VisiblePosition = 5
        UltraGridColumn281.Width = 110
        UltraGridColumn282.Header.VisiblePosition = 6
        UltraGridColumn282.Width = 101
        UltraGridColumn283.Header.VisiblePosition = 7
        UltraGridColumn283.Width = 98
        UltraGridColumn284.Header.VisiblePosition = 8
        UltraGridColumn284.Hidden = True
        UltraGridBand8.Columns.AddRange(New Object() {UltraGridColumn275, UltraGridColumn276, UltraGridColumn277, UltraGridColumn278, UltraGridColumn280, UltraGridColumn281, UltraGridColumn282, UltraGridColumn283, UltraGridColumn284})
        Me.GRForms.DisplayLayout.BandsSerializer.Add(UltraGridBand8)
        Me.GRForms.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.GRForms.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance18.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance18.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance18.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance18.BorderColor = System.Drawing.SystemColors.Window
        Me.GRForms.DisplayLayout.GroupByBox.Appearance = Appearance18
        Appearance19.ForeColor = System.Drawing.SystemColors.GrayText
        Me.GRForms.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance19
        Me.GRForms.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance20.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance20.BackColor2 = System.Drawing.SystemColors.Control
        Appearance20.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance20.ForeColor = System.Drawing.SystemColors.GrayText
        Me.GRForms.DisplayLayout.GroupByBox.PromptAppearance = Appearance20
        Me.GRForms.DisplayLayout.MaxColScrollRegions = 1
        Me.GRForms.DisplayLayout.MaxRowScrollRegions = 1
        Appearance21.BackColor = System.Drawing.SystemColors.Window
        Appearance21.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GRForms.DisplayLayout.Override.ActiveCellAppearance = Appearance21
        Appearance22.BackColor = System.Drawing.SystemColors.Highlight
        Appearance22.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.GRForms.DisplayLayout.Override.ActiveRowAppearance = Appearance22
        Me.GRForms.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.GRForms.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance23.BackColor = System.Drawing.SystemColors.Window
        Me.GRForms.DisplayLayout.Override.CardAreaAppearance = Appearance23
        Appearance24.BorderColor = System.Drawing.Color.Silver
        Appearance24.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.GRForms.DisplayLayout.Override.CellAppearance = Appearance24
        Me.GRForms.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Me.GRForms.DisplayLayout.Override.CellPadding = 0
        Appearance4.BackColor = System.Drawing.SystemColors.Control
        Appearance4.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance4.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance4.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance4.BorderColor = System.Drawing.SystemColors.Window
        Me.GRForms.DisplayLayout.Override.GroupByRowAppearance = Appearance4
        Appearance26.BackColor = System.Drawing.Color.FromArgb(CType(CType(209, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(241, Byte), Integer))
        Appearance26.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(209, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(241, Byte), Integer))
        Appearance26.TextHAlignAsString = "Center"
        Me.GRForms.DisplayLayout.Override.HeaderAppearance = Appearance26
        Me.GRForms.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortSingle
        Me.GRForms.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance27.BackColor = System.Drawing.SystemColors.Window
        Appearance27.BorderColor = System.Drawing.Color.Silver
        Me.GRForms.DisplayLayout.Override.RowAppearance = Appearance27
        Appearance28.BackColor = System.Drawing.Color.FromArgb(CType(CType(209, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(241, Byte), Integer))
        Appearance28.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(209, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.GRForms.DisplayLayout.Override.RowSelectorAppearance = Appearance28
        Appearance29.BackColor = System.Drawing.Color.FromArgb(CType(CType(209, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(241, Byte), Integer))
        Appearance29.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(209, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.GRForms.DisplayLayout.Override.RowSelectorHeaderAppearance = Appearance29
        Me.GRForms.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[True]
        Appearance30.BackColor = System.Drawing.SystemColors.ControlLight
        Me.GRForms.DisplayLayout.Override.TemplateAddRowAppearance = Appearance30
        Me.GRForms.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToLastItem
        Me.GRForms.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.GRForms.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GRForms.Location = New System.Drawing.Point(19, 28)
        Me.GRForms.Name = "GRForms"
        Me.GRForms.Size = New System.Drawing.Size(654, 169)
        Me.GRForms.TabIndex = 0
        Me.GRForms.Text = "UltraGrid11"
        '
        'Label45
        '
        Me.Label45.BackColor = System.Drawing.Color.Transparent
        Me.Label45.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label45.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label45.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label45.Location = New System.Drawing.Point(1, 200)
        Me.Label45.Name = "Label45"
        Me.Label45.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label45.Size = New System.Drawing.Size(65, 16)
        Me.Label45.TabIndex = 14
        Me.Label45.Text = "Topics:"
        Me.Label45.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'PBHelpForms
        '
        Me.PBHelpForms.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PBHelpForms.BackColor = System.Drawing.SystemColors.Control
        Me.PBHelpForms.BackgroundImage = My.Resources.Resources.help_D
        Me.PBHelpForms.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PBHelpForms.Cursor = System.Windows.Forms.Cursors.Default
        Me.PBHelpForms.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PBHelpForms.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PBHelpForms.Location = New System.Drawing.Point(707, 386)
        Me.PBHelpForms.Name = "PBHelpForms"
        Me.PBHelpForms.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PBHelpForms.Size = New System.Drawing.Size(65, 34)
        Me.PBHelpForms.TabIndex = 4
        Me.PBHelpForms.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.PBHelpForms.UseVisualStyleBackColor = False
        '
        '_Frame_10
        '
        Me._Frame_10.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me._Frame_10.BackColor = System.Drawing.Color.Transparent
        Me._Frame_10.Controls.Add(Me.PBExportForm)
        Me._Frame_10.Controls.Add(Me.PBViewForm)
        Me._Frame_10.Controls.Add(Me.PBPrintForm)
        Me._Frame_10.Controls.Add(Me.PBEmailForm)
        Me._Frame_10.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Frame_10.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Frame_10.Location = New System.Drawing.Point(688, 28)
        Me._Frame_10.Name = "_Frame_10"
        Me._Frame_10.Padding = New System.Windows.Forms.Padding(0)
        Me._Frame_10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Frame_10.Size = New System.Drawing.Size(80, 169)
        Me._Frame_10.TabIndex = 1
        Me._Frame_10.TabStop = False
        Me._Frame_10.Text = "Forms:"
        '
        'PBExportForm
        '
        Me.PBExportForm.BackColor = System.Drawing.SystemColors.Control
        Me.PBExportForm.BackgroundImage = My.Resources.Resources.ExporttoPDF
        Me.PBExportForm.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PBExportForm.Cursor = System.Windows.Forms.Cursors.Default
        Me.PBExportForm.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PBExportForm.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PBExportForm.Location = New System.Drawing.Point(7, 130)
        Me.PBExportForm.Name = "PBExportForm"
        Me.PBExportForm.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PBExportForm.Size = New System.Drawing.Size(65, 34)
        Me.PBExportForm.TabIndex = 3
        Me.PBExportForm.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.PBExportForm.UseVisualStyleBackColor = False
        '
        'PBViewForm
        '
        Me.PBViewForm.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(186, Byte), Integer))
        Me.PBViewForm.BackgroundImage = My.Resources.Resources.view_D
        Me.PBViewForm.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PBViewForm.Cursor = System.Windows.Forms.Cursors.Default
        Me.PBViewForm.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PBViewForm.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PBViewForm.Location = New System.Drawing.Point(7, 54)
        Me.PBViewForm.Name = "PBViewForm"
        Me.PBViewForm.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PBViewForm.Size = New System.Drawing.Size(65, 34)
        Me.PBViewForm.TabIndex = 1
        Me.PBViewForm.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.PBViewForm.UseVisualStyleBackColor = False
        '
        'PBPrintForm
        '
        Me.PBPrintForm.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(186, Byte), Integer))
    End Sub
End Class
