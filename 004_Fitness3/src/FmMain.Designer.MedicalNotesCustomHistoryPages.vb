Partial Class FmMain
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart6()
        Dim Resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FmMain))
        Dim DateButton1 As Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton = New Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton
        Dim Appearance137 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        '
        'RBYHRQ12
        '
        Me.RBYHRQ12.Location = New System.Drawing.Point(1, 0)
        Me.RBYHRQ12.Name = "RBYHRQ12"
        Me.RBYHRQ12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RBYHRQ12.Size = New System.Drawing.Size(46, 15)
        Me.RBYHRQ12.TabIndex = 0
        Me.RBYHRQ12.TabStop = True
        Me.RBYHRQ12.Text = "YES"
        Me.RBYHRQ12.UseVisualStyleBackColor = False
        '
        '_FHRQ_13
        '
        Me._FHRQ_13.BackColor = System.Drawing.Color.Transparent
        Me._FHRQ_13.Controls.Add(Me.RBNHRQ13)
        Me._FHRQ_13.Controls.Add(Me.RBYHRQ13)
        Me._FHRQ_13.Cursor = System.Windows.Forms.Cursors.Default
        Me._FHRQ_13.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._FHRQ_13.ForeColor = System.Drawing.SystemColors.ControlText
        Me._FHRQ_13.Location = New System.Drawing.Point(244, 62)
        Me._FHRQ_13.Name = "_FHRQ_13"
        Me._FHRQ_13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._FHRQ_13.Size = New System.Drawing.Size(90, 15)
        Me._FHRQ_13.TabIndex = 13
        Me._FHRQ_13.Text = "Frame12"
        '
        'RBNHRQ13
        '
        Me.RBNHRQ13.BackColor = System.Drawing.Color.Transparent
        Me.RBNHRQ13.Cursor = System.Windows.Forms.Cursors.Default
        Me.RBNHRQ13.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RBNHRQ13.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RBNHRQ13.Location = New System.Drawing.Point(49, 0)
        Me.RBNHRQ13.Name = "RBNHRQ13"
        Me.RBNHRQ13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RBNHRQ13.Size = New System.Drawing.Size(40, 15)
        Me.RBNHRQ13.TabIndex = 1
        Me.RBNHRQ13.TabStop = True
        Me.RBNHRQ13.Text = "NO"
        Me.RBNHRQ13.UseVisualStyleBackColor = False
        '
        'RBYHRQ13
        '
        Me.RBYHRQ13.BackColor = System.Drawing.Color.Transparent
        Me.RBYHRQ13.Cursor = System.Windows.Forms.Cursors.Default
        Me.RBYHRQ13.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RBYHRQ13.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RBYHRQ13.Location = New System.Drawing.Point(1, 0)
        Me.RBYHRQ13.Name = "RBYHRQ13"
        Me.RBYHRQ13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RBYHRQ13.Size = New System.Drawing.Size(46, 15)
        Me.RBYHRQ13.TabIndex = 0
        Me.RBYHRQ13.TabStop = True
        Me.RBYHRQ13.Text = "YES"
        Me.RBYHRQ13.UseVisualStyleBackColor = False
        '
        '_FHRQ_14
        '
        Me._FHRQ_14.BackColor = System.Drawing.Color.Transparent
        Me._FHRQ_14.Controls.Add(Me.RBNHRQ14)
        Me._FHRQ_14.Controls.Add(Me.RBYHRQ14)
        Me._FHRQ_14.Cursor = System.Windows.Forms.Cursors.Default
        Me._FHRQ_14.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._FHRQ_14.ForeColor = System.Drawing.SystemColors.ControlText
        Me._FHRQ_14.Location = New System.Drawing.Point(560, 13)
        Me._FHRQ_14.Name = "_FHRQ_14"
        Me._FHRQ_14.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._FHRQ_14.Size = New System.Drawing.Size(90, 15)
        Me._FHRQ_14.TabIndex = 10
        Me._FHRQ_14.Text = "Frame12"
        '
        'RBNHRQ14
        '
        Me.RBNHRQ14.BackColor = System.Drawing.Color.Transparent
        Me.RBNHRQ14.Cursor = System.Windows.Forms.Cursors.Default
        Me.RBNHRQ14.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RBNHRQ14.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RBNHRQ14.Location = New System.Drawing.Point(49, 0)
        Me.RBNHRQ14.Name = "RBNHRQ14"
        Me.RBNHRQ14.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RBNHRQ14.Size = New System.Drawing.Size(40, 15)
        Me.RBNHRQ14.TabIndex = 1
        Me.RBNHRQ14.TabStop = True
        Me.RBNHRQ14.Text = "NO"
        Me.RBNHRQ14.UseVisualStyleBackColor = False
        '
        'RBYHRQ14
        '
        Me.RBYHRQ14.BackColor = System.Drawing.Color.Transparent
        Me.RBYHRQ14.Cursor = System.Windows.Forms.Cursors.Default
        Me.RBYHRQ14.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RBYHRQ14.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RBYHRQ14.Location = New System.Drawing.Point(1, 0)
        Me.RBYHRQ14.Name = "RBYHRQ14"
        Me.RBYHRQ14.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RBYHRQ14.Size = New System.Drawing.Size(46, 15)
        Me.RBYHRQ14.TabIndex = 0
        Me.RBYHRQ14.TabStop = True
        Me.RBYHRQ14.Text = "YES"
        Me.RBYHRQ14.UseVisualStyleBackColor = False
        '
        '_FHRQ_15
        '
        Me._FHRQ_15.BackColor = System.Drawing.Color.Transparent
        Me._FHRQ_15.Controls.Add(Me.RBNHRQ15)
        Me._FHRQ_15.Controls.Add(Me.RBYHRQ15)
        Me._FHRQ_15.Cursor = System.Windows.Forms.Cursors.Default
        Me._FHRQ_15.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._FHRQ_15.ForeColor = System.Drawing.SystemColors.ControlText
        Me._FHRQ_15.Location = New System.Drawing.Point(560, 31)
        Me._FHRQ_15.Name = "_FHRQ_15"
        Me._FHRQ_15.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._FHRQ_15.Size = New System.Drawing.Size(90, 15)
        Me._FHRQ_15.TabIndex = 7
        Me._FHRQ_15.Text = "Frame12"
        '
        'RBNHRQ15
        '
        Me.RBNHRQ15.BackColor = System.Drawing.Color.Transparent
        Me.RBNHRQ15.Cursor = System.Windows.Forms.Cursors.Default
        Me.RBNHRQ15.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RBNHRQ15.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RBNHRQ15.Location = New System.Drawing.Point(49, 0)
        Me.RBNHRQ15.Name = "RBNHRQ15"
        Me.RBNHRQ15.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RBNHRQ15.Size = New System.Drawing.Size(40, 15)
        Me.RBNHRQ15.TabIndex = 1
        Me.RBNHRQ15.TabStop = True
        Me.RBNHRQ15.Text = "NO"
        Me.RBNHRQ15.UseVisualStyleBackColor = False
        '
        'RBYHRQ15
        '
        Me.RBYHRQ15.BackColor = System.Drawing.Color.Transparent
        Me.RBYHRQ15.Cursor = System.Windows.Forms.Cursors.Default
        Me.RBYHRQ15.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RBYHRQ15.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RBYHRQ15.Location = New System.Drawing.Point(1, 0)
        Me.RBYHRQ15.Name = "RBYHRQ15"
        Me.RBYHRQ15.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RBYHRQ15.Size = New System.Drawing.Size(46, 15)
        Me.RBYHRQ15.TabIndex = 0
        Me.RBYHRQ15.TabStop = True
        Me.RBYHRQ15.Text = "YES"
        Me.RBYHRQ15.UseVisualStyleBackColor = False
        '
        '_FHRQ_16
        '
        Me._FHRQ_16.BackColor = System.Drawing.Color.Transparent
        Me._FHRQ_16.Controls.Add(Me.RBNHRQ16)
        Me._FHRQ_16.Controls.Add(Me.RBYHRQ16)
        Me._FHRQ_16.Cursor = System.Windows.Forms.Cursors.Default
        Me._FHRQ_16.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._FHRQ_16.ForeColor = System.Drawing.SystemColors.ControlText
        Me._FHRQ_16.Location = New System.Drawing.Point(560, 46)
        Me._FHRQ_16.Name = "_FHRQ_16"
        Me._FHRQ_16.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._FHRQ_16.Size = New System.Drawing.Size(90, 15)
        Me._FHRQ_16.TabIndex = 4
        Me._FHRQ_16.Text = "Frame12"
        '
        'RBNHRQ16
        '
        Me.RBNHRQ16.BackColor = System.Drawing.Color.Transparent
        Me.RBNHRQ16.Cursor = System.Windows.Forms.Cursors.Default
        Me.RBNHRQ16.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RBNHRQ16.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RBNHRQ16.Location = New System.Drawing.Point(49, 0)
        Me.RBNHRQ16.Name = "RBNHRQ16"
        Me.RBNHRQ16.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RBNHRQ16.Size = New System.Drawing.Size(40, 15)
        Me.RBNHRQ16.TabIndex = 1
        Me.RBNHRQ16.TabStop = True
        Me.RBNHRQ16.Text = "NO"
        Me.RBNHRQ16.UseVisualStyleBackColor = False
        '
        'RBYHRQ16
        '
        Me.RBYHRQ16.BackColor = System.Drawing.Color.Transparent
        Me.RBYHRQ16.Cursor = System.Windows.Forms.Cursors.Default
        Me.RBYHRQ16.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RBYHRQ16.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RBYHRQ16.Location = New System.Drawing.Point(1, 0)
        Me.RBYHRQ16.Name = "RBYHRQ16"
        Me.RBYHRQ16.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RBYHRQ16.Size = New System.Drawing.Size(46, 15)
        Me.RBYHRQ16.TabIndex = 0
        Me.RBYHRQ16.TabStop = True
        Me.RBYHRQ16.Text = "YES"
        Me.RBYHRQ16.UseVisualStyleBackColor = False
        '
        '_FHRQ_17
        '
        Me._FHRQ_17.BackColor = System.Drawing.Color.Transparent
        Me._FHRQ_17.Controls.Add(Me.RBNHRQ17)
        Me._FHRQ_17.Controls.Add(Me.RBYHRQ17)
        Me._FHRQ_17.Cursor = System.Windows.Forms.Cursors.Default
        Me._FHRQ_17.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._FHRQ_17.ForeColor = System.Drawing.SystemColors.ControlText
        Me._FHRQ_17.Location = New System.Drawing.Point(560, 61)
        Me._FHRQ_17.Name = "_FHRQ_17"
        Me._FHRQ_17.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._FHRQ_17.Size = New System.Drawing.Size(90, 15)
        Me._FHRQ_17.TabIndex = 1
        Me._FHRQ_17.Text = "Frame12"
        '
        'RBNHRQ17
        '
        Me.RBNHRQ17.BackColor = System.Drawing.Color.Transparent
        Me.RBNHRQ17.Cursor = System.Windows.Forms.Cursors.Default
        Me.RBNHRQ17.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RBNHRQ17.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RBNHRQ17.Location = New System.Drawing.Point(49, 0)
        Me.RBNHRQ17.Name = "RBNHRQ17"
        Me.RBNHRQ17.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RBNHRQ17.Size = New System.Drawing.Size(40, 15)
        Me.RBNHRQ17.TabIndex = 1
        Me.RBNHRQ17.TabStop = True
        Me.RBNHRQ17.Text = "NO"
        Me.RBNHRQ17.UseVisualStyleBackColor = False
        '
        'RBYHRQ17
        '
        Me.RBYHRQ17.BackColor = System.Drawing.Color.Transparent
        Me.RBYHRQ17.Cursor = System.Windows.Forms.Cursors.Default
        Me.RBYHRQ17.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RBYHRQ17.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RBYHRQ17.Location = New System.Drawing.Point(1, 0)
        Me.RBYHRQ17.Name = "RBYHRQ17"
        Me.RBYHRQ17.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RBYHRQ17.Size = New System.Drawing.Size(46, 15)
        Me.RBYHRQ17.TabIndex = 0
        Me.RBYHRQ17.TabStop = True
        Me.RBYHRQ17.Text = "YES"
        Me.RBYHRQ17.UseVisualStyleBackColor = False
        '
        'LHRQ10
        '
        Me.LHRQ10.BackColor = System.Drawing.Color.Transparent
        Me.LHRQ10.Cursor = System.Windows.Forms.Cursors.Default
        Me.LHRQ10.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LHRQ10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LHRQ10.Location = New System.Drawing.Point(65, 14)
        Me.LHRQ10.Name = "LHRQ10"
        Me.LHRQ10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LHRQ10.Size = New System.Drawing.Size(179, 13)
        Me.LHRQ10.TabIndex = 32
        Me.LHRQ10.Text = "Pain in Chest, neck, jaw or arms:"
        Me.LHRQ10.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LHRQ11
        '
        Me.LHRQ11.BackColor = System.Drawing.Color.Transparent
        Me.LHRQ11.Cursor = System.Windows.Forms.Cursors.Default
        Me.LHRQ11.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LHRQ11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LHRQ11.Location = New System.Drawing.Point(38, 32)
        Me.LHRQ11.Name = "LHRQ11"
        Me.LHRQ11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LHRQ11.Size = New System.Drawing.Size(206, 13)
        Me.LHRQ11.TabIndex = 31
        Me.LHRQ11.Text = "Shortness of breath with mild exertion:"
        Me.LHRQ11.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LHRQ12
        '
        Me.LHRQ12.BackColor = System.Drawing.Color.Transparent
        Me.LHRQ12.Cursor = System.Windows.Forms.Cursors.Default
        Me.LHRQ12.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LHRQ12.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LHRQ12.Location = New System.Drawing.Point(4, 47)
        Me.LHRQ12.Name = "LHRQ12"
        Me.LHRQ12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LHRQ12.Size = New System.Drawing.Size(240, 15)
        Me.LHRQ12.TabIndex = 30
        Me.LHRQ12.Text = "Palpitations, Tachycardia or irregular heart beat:"
        Me.LHRQ12.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LHRQ13
        '
        Me.LHRQ13.BackColor = System.Drawing.Color.Transparent
        Me.LHRQ13.Cursor = System.Windows.Forms.Cursors.Default
        Me.LHRQ13.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LHRQ13.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LHRQ13.Location = New System.Drawing.Point(7, 62)
        Me.LHRQ13.Name = "LHRQ13"
        Me.LHRQ13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LHRQ13.Size = New System.Drawing.Size(237, 16)
        Me.LHRQ13.TabIndex = 29
        Me.LHRQ13.Text = "Orthopnea or Paroxsomal Nocturnal Dyspnea:"
        Me.LHRQ13.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LHRQ15
        '
        Me.LHRQ15.BackColor = System.Drawing.Color.Transparent
        Me.LHRQ15.Cursor = System.Windows.Forms.Cursors.Default
        Me.LHRQ15.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LHRQ15.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LHRQ15.Location = New System.Drawing.Point(448, 31)
        Me.LHRQ15.Name = "LHRQ15"
        Me.LHRQ15.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LHRQ15.Size = New System.Drawing.Size(111, 13)
        Me.LHRQ15.TabIndex = 28
        Me.LHRQ15.Text = "Ankle Swelling:"
        Me.LHRQ15.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LHRQ16
        '
        Me.LHRQ16.BackColor = System.Drawing.Color.Transparent
        Me.LHRQ16.Cursor = System.Windows.Forms.Cursors.Default
        Me.LHRQ16.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LHRQ16.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LHRQ16.Location = New System.Drawing.Point(448, 46)
        Me.LHRQ16.Name = "LHRQ16"
        Me.LHRQ16.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LHRQ16.Size = New System.Drawing.Size(111, 13)
        Me.LHRQ16.TabIndex = 27
        Me.LHRQ16.Text = "Heart Murmur:"
        Me.LHRQ16.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LHRQ14
        '
        Me.LHRQ14.BackColor = System.Drawing.Color.Transparent
        Me.LHRQ14.Cursor = System.Windows.Forms.Cursors.Default
        Me.LHRQ14.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LHRQ14.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LHRQ14.Location = New System.Drawing.Point(365, 13)
        Me.LHRQ14.Name = "LHRQ14"
        Me.LHRQ14.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LHRQ14.Size = New System.Drawing.Size(194, 13)
        Me.LHRQ14.TabIndex = 26
        Me.LHRQ14.Text = "Intermittent Claudication/Thrombosis:"
        Me.LHRQ14.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LHRQ17
        '
        Me.LHRQ17.BackColor = System.Drawing.Color.Transparent
        Me.LHRQ17.Cursor = System.Windows.Forms.Cursors.Default
        Me.LHRQ17.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LHRQ17.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LHRQ17.Location = New System.Drawing.Point(448, 61)
        Me.LHRQ17.Name = "LHRQ17"
        Me.LHRQ17.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LHRQ17.Size = New System.Drawing.Size(111, 13)
        Me.LHRQ17.TabIndex = 25
        Me.LHRQ17.Text = "Dizziness:"
        Me.LHRQ17.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'UltraTabPageControl17
        '
        Me.UltraTabPageControl17.Controls.Add(Me.Label51)
        Me.UltraTabPageControl17.Controls.Add(Me.EnAllergies)
        Me.UltraTabPageControl17.Controls.Add(Me.Label35)
        Me.UltraTabPageControl17.Controls.Add(Me.EnOtherNotes)
        Me.UltraTabPageControl17.Controls.Add(Me.Label34)
        Me.UltraTabPageControl17.Controls.Add(Me.EnSurgeries)
        Me.UltraTabPageControl17.Controls.Add(Me.Label33)
        Me.UltraTabPageControl17.Controls.Add(Me.EnAilments)
        Me.UltraTabPageControl17.Controls.Add(Me.Label32)
        Me.UltraTabPageControl17.Controls.Add(Me.EnMedications)
        Me.UltraTabPageControl17.Controls.Add(Me.PBHelpMedicalNotes)
        Me.UltraTabPageControl17.Controls.Add(Me.PBNotesPrint)
        Me.UltraTabPageControl17.Controls.Add(Me.PBNotesView)
        Me.UltraTabPageControl17.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl17.Name = "UltraTabPageControl17"
        Me.UltraTabPageControl17.Size = New System.Drawing.Size(757, 422)
        '
        'Label51
        '
        Me.Label51.BackColor = System.Drawing.Color.Transparent
        Me.Label51.Location = New System.Drawing.Point(12, 228)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(76, 45)
        Me.Label51.TabIndex = 50
        Me.Label51.Text = "Food Allergies:"
        '
        'EnAllergies
        '
        Me.EnAllergies.AcceptsReturn = True
        Me.EnAllergies.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.EnAllergies.Location = New System.Drawing.Point(94, 228)
        Me.EnAllergies.Multiline = True
        Me.EnAllergies.Name = "EnAllergies"
        Me.EnAllergies.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.EnAllergies.Size = New System.Drawing.Size(651, 65)
        Me.EnAllergies.TabIndex = 3
        '
        'Label35
        '
        Me.Label35.BackColor = System.Drawing.Color.Transparent
        Me.Label35.Location = New System.Drawing.Point(12, 301)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(76, 28)
        Me.Label35.TabIndex = 48
        Me.Label35.Text = "Other Notes:"
        '
        'EnOtherNotes
        '
        Me.EnOtherNotes.AcceptsReturn = True
        Me.EnOtherNotes.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.EnOtherNotes.Location = New System.Drawing.Point(94, 301)
        Me.EnOtherNotes.Multiline = True
        Me.EnOtherNotes.Name = "EnOtherNotes"
        Me.EnOtherNotes.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.EnOtherNotes.Size = New System.Drawing.Size(651, 72)
        Me.EnOtherNotes.TabIndex = 4
        '
        'Label34
        '
        Me.Label34.BackColor = System.Drawing.Color.Transparent
        Me.Label34.Location = New System.Drawing.Point(12, 157)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(76, 45)
        Me.Label34.TabIndex = 46
        Me.Label34.Text = "Surgeries:"
        '
        'EnSurgeries
        '
        Me.EnSurgeries.AcceptsReturn = True
        Me.EnSurgeries.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.EnSurgeries.Location = New System.Drawing.Point(94, 157)
        Me.EnSurgeries.Multiline = True
        Me.EnSurgeries.Name = "EnSurgeries"
        Me.EnSurgeries.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.EnSurgeries.Size = New System.Drawing.Size(651, 65)
        Me.EnSurgeries.TabIndex = 2
        '
        'Label33
        '
        Me.Label33.BackColor = System.Drawing.Color.Transparent
        Me.Label33.Location = New System.Drawing.Point(12, 86)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(76, 45)
        Me.Label33.TabIndex = 44
        Me.Label33.Text = "Major Conditions:"
        '
        'EnAilments
        '
        Me.EnAilments.AcceptsReturn = True
        Me.EnAilments.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.EnAilments.Location = New System.Drawing.Point(94, 86)
        Me.EnAilments.Multiline = True
        Me.EnAilments.Name = "EnAilments"
        Me.EnAilments.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.EnAilments.Size = New System.Drawing.Size(651, 65)
        Me.EnAilments.TabIndex = 1
        '
        'Label32
        '
        Me.Label32.BackColor = System.Drawing.Color.Transparent
        Me.Label32.Location = New System.Drawing.Point(12, 15)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(76, 45)
        Me.Label32.TabIndex = 42
        Me.Label32.Text = "Medications && Diet Supplements:"
        '
        'EnMedications
        '
        Me.EnMedications.AcceptsReturn = True
        Me.EnMedications.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.EnMedications.Location = New System.Drawing.Point(94, 15)
        Me.EnMedications.Multiline = True
        Me.EnMedications.Name = "EnMedications"
        Me.EnMedications.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.EnMedications.Size = New System.Drawing.Size(651, 65)
        Me.EnMedications.TabIndex = 0
        '
        'PBHelpMedicalNotes
        '
        Me.PBHelpMedicalNotes.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PBHelpMedicalNotes.BackColor = System.Drawing.SystemColors.Control
        Me.PBHelpMedicalNotes.BackgroundImage = My.Resources.Resources.help_D
        Me.PBHelpMedicalNotes.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PBHelpMedicalNotes.Cursor = System.Windows.Forms.Cursors.Default
        Me.PBHelpMedicalNotes.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PBHelpMedicalNotes.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PBHelpMedicalNotes.Location = New System.Drawing.Point(678, 382)
        Me.PBHelpMedicalNotes.Name = "PBHelpMedicalNotes"
        Me.PBHelpMedicalNotes.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PBHelpMedicalNotes.Size = New System.Drawing.Size(65, 34)
        Me.PBHelpMedicalNotes.TabIndex = 7
        Me.PBHelpMedicalNotes.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.PBHelpMedicalNotes.UseVisualStyleBackColor = False
        '
        'PBNotesPrint
        '
        Me.PBNotesPrint.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PBNotesPrint.BackColor = System.Drawing.SystemColors.Control
        Me.PBNotesPrint.BackgroundImage = My.Resources.Resources.print_D
        Me.PBNotesPrint.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PBNotesPrint.Cursor = System.Windows.Forms.Cursors.Default
        Me.PBNotesPrint.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PBNotesPrint.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PBNotesPrint.Location = New System.Drawing.Point(530, 382)
        Me.PBNotesPrint.Name = "PBNotesPrint"
        Me.PBNotesPrint.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PBNotesPrint.Size = New System.Drawing.Size(65, 34)
        Me.PBNotesPrint.TabIndex = 5
        Me.PBNotesPrint.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.PBNotesPrint.UseVisualStyleBackColor = False
        '
        'PBNotesView
        '
        Me.PBNotesView.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PBNotesView.BackColor = System.Drawing.SystemColors.Control
        Me.PBNotesView.BackgroundImage = My.Resources.Resources.view_D
        Me.PBNotesView.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PBNotesView.Cursor = System.Windows.Forms.Cursors.Default
        Me.PBNotesView.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PBNotesView.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PBNotesView.Location = New System.Drawing.Point(604, 382)
        Me.PBNotesView.Name = "PBNotesView"
        Me.PBNotesView.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PBNotesView.Size = New System.Drawing.Size(65, 34)
        Me.PBNotesView.TabIndex = 6
        Me.PBNotesView.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.PBNotesView.UseVisualStyleBackColor = False
        '
        'TPMedCustom
        '
        Me.TPMedCustom.AutoScroll = True
        Me.TPMedCustom.Controls.Add(Me.PBHelpMedicalCustom)
        Me.TPMedCustom.Controls.Add(Me.PBCustomWorksheet)
        Me.TPMedCustom.Controls.Add(Me.PBCustomPrint)
        Me.TPMedCustom.Controls.Add(Me.PBCustomView)
        Me.TPMedCustom.Controls.Add(Me.PBCustomClear)
        Me.TPMedCustom.Controls.Add(Me.PBAddEditQuestions)
        Me.TPMedCustom.Location = New System.Drawing.Point(-10000, -10000)
        Me.TPMedCustom.Name = "TPMedCustom"
        Me.TPMedCustom.Size = New System.Drawing.Size(757, 422)
        '
        'PBHelpMedicalCustom
        '
        Me.PBHelpMedicalCustom.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PBHelpMedicalCustom.BackColor = System.Drawing.SystemColors.Control
        Me.PBHelpMedicalCustom.BackgroundImage = My.Resources.Resources.help_D
        Me.PBHelpMedicalCustom.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PBHelpMedicalCustom.Cursor = System.Windows.Forms.Cursors.Default
        Me.PBHelpMedicalCustom.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PBHelpMedicalCustom.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PBHelpMedicalCustom.Image = CType(Resources.GetObject("PBHelpMedicalCustom.Image"), System.Drawing.Image)
        Me.PBHelpMedicalCustom.Location = New System.Drawing.Point(647, 201)
        Me.PBHelpMedicalCustom.Name = "PBHelpMedicalCustom"
        Me.PBHelpMedicalCustom.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PBHelpMedicalCustom.Size = New System.Drawing.Size(65, 34)
        Me.PBHelpMedicalCustom.TabIndex = 5
        Me.PBHelpMedicalCustom.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.PBHelpMedicalCustom.UseVisualStyleBackColor = False
        '
        'PBCustomWorksheet
        '
        Me.PBCustomWorksheet.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PBCustomWorksheet.BackColor = System.Drawing.SystemColors.Control
        Me.PBCustomWorksheet.BackgroundImage = My.Resources.Resources.printworksheet_60x29
        Me.PBCustomWorksheet.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PBCustomWorksheet.Cursor = System.Windows.Forms.Cursors.Default
        Me.PBCustomWorksheet.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PBCustomWorksheet.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.PBCustomWorksheet.Location = New System.Drawing.Point(649, 161)
        Me.PBCustomWorksheet.Name = "PBCustomWorksheet"
        Me.PBCustomWorksheet.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PBCustomWorksheet.Size = New System.Drawing.Size(65, 34)
        Me.PBCustomWorksheet.TabIndex = 4
        Me.PBCustomWorksheet.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.PBCustomWorksheet.UseVisualStyleBackColor = False
        '
        'PBCustomPrint
        '
        Me.PBCustomPrint.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PBCustomPrint.BackColor = System.Drawing.SystemColors.Control
        Me.PBCustomPrint.BackgroundImage = My.Resources.Resources.print_D
        Me.PBCustomPrint.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PBCustomPrint.Cursor = System.Windows.Forms.Cursors.Default
        Me.PBCustomPrint.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PBCustomPrint.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PBCustomPrint.Location = New System.Drawing.Point(647, 81)
        Me.PBCustomPrint.Name = "PBCustomPrint"
        Me.PBCustomPrint.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PBCustomPrint.Size = New System.Drawing.Size(65, 34)
        Me.PBCustomPrint.TabIndex = 2
        Me.PBCustomPrint.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.PBCustomPrint.UseVisualStyleBackColor = False
        '
        'PBCustomView
        '
        Me.PBCustomView.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PBCustomView.BackColor = System.Drawing.SystemColors.Control
        Me.PBCustomView.BackgroundImage = My.Resources.Resources.view_D
        Me.PBCustomView.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PBCustomView.Cursor = System.Windows.Forms.Cursors.Default
        Me.PBCustomView.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PBCustomView.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PBCustomView.Location = New System.Drawing.Point(647, 121)
        Me.PBCustomView.Name = "PBCustomView"
        Me.PBCustomView.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PBCustomView.Size = New System.Drawing.Size(65, 34)
        Me.PBCustomView.TabIndex = 3
        Me.PBCustomView.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.PBCustomView.UseVisualStyleBackColor = False
        '
        'PBCustomClear
        '
        Me.PBCustomClear.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PBCustomClear.BackColor = System.Drawing.SystemColors.Control
        Me.PBCustomClear.BackgroundImage = My.Resources.Resources.clear_A
        Me.PBCustomClear.Cursor = System.Windows.Forms.Cursors.Default
        Me.PBCustomClear.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PBCustomClear.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PBCustomClear.Location = New System.Drawing.Point(647, 41)
        Me.PBCustomClear.Name = "PBCustomClear"
        Me.PBCustomClear.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PBCustomClear.Size = New System.Drawing.Size(65, 34)
        Me.PBCustomClear.TabIndex = 1
        Me.PBCustomClear.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.PBCustomClear.UseVisualStyleBackColor = False
        '
        'PBAddEditQuestions
        '
        Me.PBAddEditQuestions.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PBAddEditQuestions.BackColor = System.Drawing.Color.White
        Me.PBAddEditQuestions.BackgroundImage = My.Resources.Resources.addeditquestions_91x29
        Me.PBAddEditQuestions.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PBAddEditQuestions.Location = New System.Drawing.Point(649, 1)
        Me.PBAddEditQuestions.Name = "PBAddEditQuestions"
        Me.PBAddEditQuestions.Size = New System.Drawing.Size(94, 32)
        Me.PBAddEditQuestions.TabIndex = 0
        Me.PBAddEditQuestions.UseVisualStyleBackColor = False
        '
        'UltraTabPageControl34
        '
        Me.UltraTabPageControl34.Controls.Add(Me.Label84)
        Me.UltraTabPageControl34.Controls.Add(Me.LBMedicalHistory)
        Me.UltraTabPageControl34.Controls.Add(Me.PBHelpMedicalHistory)
        Me.UltraTabPageControl34.Controls.Add(Me.PBPrintMedicalHistory)
        Me.UltraTabPageControl34.Controls.Add(Me.PBViewMedicalHistory)
        Me.UltraTabPageControl34.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl34.Name = "UltraTabPageControl34"
        Me.UltraTabPageControl34.Size = New System.Drawing.Size(757, 422)
        '
        'Label84
        '
        Me.Label84.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label84.BackColor = System.Drawing.Color.Transparent
        Me.Label84.Location = New System.Drawing.Point(192, 53)
        Me.Label84.Name = "Label84"
        Me.Label84.Size = New System.Drawing.Size(326, 13)
        Me.Label84.TabIndex = 45
        Me.Label84.Text = "Choose a date to view the Medical History Report as of that date:"
        '
        'LBMedicalHistory
        '
        Me.LBMedicalHistory.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.LBMedicalHistory.FormattingEnabled = True
        Me.LBMedicalHistory.Location = New System.Drawing.Point(216, 78)
        Me.LBMedicalHistory.Name = "LBMedicalHistory"
        Me.LBMedicalHistory.Size = New System.Drawing.Size(289, 199)
        Me.LBMedicalHistory.TabIndex = 0
        '
        'PBHelpMedicalHistory
        '
        Me.PBHelpMedicalHistory.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.PBHelpMedicalHistory.BackColor = System.Drawing.SystemColors.Control
        Me.PBHelpMedicalHistory.BackgroundImage = My.Resources.Resources.help_D
        Me.PBHelpMedicalHistory.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PBHelpMedicalHistory.Cursor = System.Windows.Forms.Cursors.Default
        Me.PBHelpMedicalHistory.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PBHelpMedicalHistory.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PBHelpMedicalHistory.Image = CType(Resources.GetObject("PBHelpMedicalHistory.Image"), System.Drawing.Image)
        Me.PBHelpMedicalHistory.Location = New System.Drawing.Point(407, 283)
        Me.PBHelpMedicalHistory.Name = "PBHelpMedicalHistory"
        Me.PBHelpMedicalHistory.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PBHelpMedicalHistory.Size = New System.Drawing.Size(65, 34)
        Me.PBHelpMedicalHistory.TabIndex = 3
        Me.PBHelpMedicalHistory.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.PBHelpMedicalHistory.UseVisualStyleBackColor = False
        '
        'PBPrintMedicalHistory
        '
        Me.PBPrintMedicalHistory.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.PBPrintMedicalHistory.BackColor = System.Drawing.SystemColors.Control
        Me.PBPrintMedicalHistory.BackgroundImage = My.Resources.Resources.print_D
        Me.PBPrintMedicalHistory.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PBPrintMedicalHistory.Cursor = System.Windows.Forms.Cursors.Default
        Me.PBPrintMedicalHistory.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PBPrintMedicalHistory.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.PBPrintMedicalHistory.Location = New System.Drawing.Point(259, 283)
        Me.PBPrintMedicalHistory.Name = "PBPrintMedicalHistory"
        Me.PBPrintMedicalHistory.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PBPrintMedicalHistory.Size = New System.Drawing.Size(65, 34)
        Me.PBPrintMedicalHistory.TabIndex = 1
        Me.PBPrintMedicalHistory.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.PBPrintMedicalHistory.UseVisualStyleBackColor = False
        '
        'PBViewMedicalHistory
        '
        Me.PBViewMedicalHistory.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.PBViewMedicalHistory.BackColor = System.Drawing.SystemColors.Control
        Me.PBViewMedicalHistory.BackgroundImage = My.Resources.Resources.view_D
        Me.PBViewMedicalHistory.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PBViewMedicalHistory.Cursor = System.Windows.Forms.Cursors.Default
        Me.PBViewMedicalHistory.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PBViewMedicalHistory.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PBViewMedicalHistory.Location = New System.Drawing.Point(333, 283)
        Me.PBViewMedicalHistory.Name = "PBViewMedicalHistory"
        Me.PBViewMedicalHistory.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PBViewMedicalHistory.Size = New System.Drawing.Size(65, 34)
        Me.PBViewMedicalHistory.TabIndex = 2
        Me.PBViewMedicalHistory.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.PBViewMedicalHistory.UseVisualStyleBackColor = False
        '
        'UltraTabPageControl31
        '
        Me.UltraTabPageControl31.Controls.Add(Me.CBNoIdealWeight)
        Me.UltraTabPageControl31.Controls.Add(Me.GroupBox8)
        Me.UltraTabPageControl31.Controls.Add(Me.PBRMR)
        Me.UltraTabPageControl31.Controls.Add(Me.PBCustomActivity)
        Me.UltraTabPageControl31.Controls.Add(Me.LRMR)
        Me.UltraTabPageControl31.Controls.Add(Me.GRWeight)
        Me.UltraTabPageControl31.Controls.Add(Me.GActivityLevel)
        Me.UltraTabPageControl31.Controls.Add(Me.PBHelpNutrInfo)
        Me.UltraTabPageControl31.Controls.Add(Me._Frame_5)
        Me.UltraTabPageControl31.Controls.Add(Me.PBAddWeight)
        Me.UltraTabPageControl31.Controls.Add(Me.PBEditWeight)
        Me.UltraTabPageControl31.Controls.Add(Me.PBDeleteWeight)
        Me.UltraTabPageControl31.Controls.Add(Me.PBPrintWeight)
        Me.UltraTabPageControl31.Controls.Add(Me.PBViewWeight)
        Me.UltraTabPageControl31.Controls.Add(Me._Label_39)
        Me.UltraTabPageControl31.Controls.Add(Me.LIdealWeight)
        Me.UltraTabPageControl31.Location = New System.Drawing.Point(24, 2)
        Me.UltraTabPageControl31.Name = "UltraTabPageControl31"
        Me.UltraTabPageControl31.Size = New System.Drawing.Size(757, 422)
        '
        'CBNoIdealWeight
        '
        Me.CBNoIdealWeight.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.CBNoIdealWeight.AutoSize = True
        Me.CBNoIdealWeight.BackColor = System.Drawing.Color.Transparent
        Me.CBNoIdealWeight.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CBNoIdealWeight.Location = New System.Drawing.Point(394, 162)
        Me.CBNoIdealWeight.Name = "CBNoIdealWeight"
        Me.CBNoIdealWeight.Size = New System.Drawing.Size(298, 19)
        Me.CBNoIdealWeight.TabIndex = 353
        Me.CBNoIdealWeight.Text = "Do Not Show this Clients Ideal Weight on Reports"
        Me.CBNoIdealWeight.UseVisualStyleBackColor = False
        '
        'GroupBox8
        '
        Me.GroupBox8.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.GroupBox8.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox8.Controls.Add(Me.LLose)
        Me.GroupBox8.Controls.Add(Me.EnTargetWeight)
        Me.GroupBox8.Controls.Add(Me.RBLoseAmount)
        Me.GroupBox8.Controls.Add(Me.RBLoseDate)
        Me.GroupBox8.Controls.Add(Me.EnTargetWeightDate)
        Me.GroupBox8.Location = New System.Drawing.Point(390, 194)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(360, 68)
        Me.GroupBox8.TabIndex = 352
        Me.GroupBox8.TabStop = False
        Me.GroupBox8.Text = "Weight Loss Goal:"
        '
        'LLose
        '
        Me.LLose.AutoSize = True
        Me.LLose.BackColor = System.Drawing.Color.Transparent
        Me.LLose.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LLose.Location = New System.Drawing.Point(120, 46)
        Me.LLose.Name = "LLose"
        Me.LLose.Size = New System.Drawing.Size(195, 15)
        Me.LLose.TabIndex = 351
        Me.LLose.Text = "lbs every week until goal achieved."
        '
        'EnTargetWeight
        '
        Me.EnTargetWeight.DecimalPlaces = 2
        Me.EnTargetWeight.Enabled = False
        Me.EnTargetWeight.Increment = New Decimal(New Integer() {25, 0, 0, 131072})
        Me.EnTargetWeight.Location = New System.Drawing.Point(61, 43)
        Me.EnTargetWeight.Maximum = New Decimal(New Integer() {2, 0, 0, 0})
        Me.EnTargetWeight.Minimum = New Decimal(New Integer() {2, 0, 0, -2147483648})
        Me.EnTargetWeight.Name = "EnTargetWeight"
        Me.EnTargetWeight.Size = New System.Drawing.Size(53, 20)
        Me.EnTargetWeight.TabIndex = 1
        '
        'RBLoseAmount
        '
        Me.RBLoseAmount.AutoSize = True
        Me.RBLoseAmount.BackColor = System.Drawing.Color.Transparent
        Me.RBLoseAmount.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RBLoseAmount.Location = New System.Drawing.Point(6, 44)
        Me.RBLoseAmount.Name = "RBLoseAmount"
        Me.RBLoseAmount.Size = New System.Drawing.Size(56, 19)
        Me.RBLoseAmount.TabIndex = 349
        Me.RBLoseAmount.TabStop = True
        Me.RBLoseAmount.Text = "Lose "
        Me.RBLoseAmount.UseVisualStyleBackColor = False
        '
        'RBLoseDate
        '
        Me.RBLoseDate.AutoSize = True
        Me.RBLoseDate.BackColor = System.Drawing.Color.Transparent
        Me.RBLoseDate.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RBLoseDate.Location = New System.Drawing.Point(6, 19)
        Me.RBLoseDate.Name = "RBLoseDate"
        Me.RBLoseDate.Size = New System.Drawing.Size(180, 19)
        Me.RBLoseDate.TabIndex = 0
        Me.RBLoseDate.TabStop = True
        Me.RBLoseDate.Text = "Lose the weight by this date:"
        Me.RBLoseDate.UseVisualStyleBackColor = False
        '
        'EnTargetWeightDate
        '
        Me.EnTargetWeightDate.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.EnTargetWeightDate.DateButtons.Add(DateButton1)
        Me.EnTargetWeightDate.Enabled = False
        Me.EnTargetWeightDate.Location = New System.Drawing.Point(192, 17)
        Me.EnTargetWeightDate.Name = "EnTargetWeightDate"
        Me.EnTargetWeightDate.NonAutoSizeHeight = 21
        Me.EnTargetWeightDate.Size = New System.Drawing.Size(118, 21)
        Me.EnTargetWeightDate.TabIndex = 0
        Me.EnTargetWeightDate.Value = New Date(2009, 8, 13, 0, 0, 0, 0)
        '
        'PBRMR
        '
        Me.PBRMR.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.PBRMR.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PBRMR.BackgroundImage = My.Resources.Resources.chooseBMRcalc_150x20
        Me.PBRMR.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PBRMR.Location = New System.Drawing.Point(441, 1)
        Me.PBRMR.Name = "PBRMR"
        Me.PBRMR.Size = New System.Drawing.Size(153, 23)
        Me.PBRMR.TabIndex = 0
        Me.PBRMR.UseVisualStyleBackColor = False
        '
        'PBCustomActivity
        '
        Me.PBCustomActivity.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.PBCustomActivity.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PBCustomActivity.BackgroundImage = My.Resources.Resources.customactivitylevel_150x20
        Me.PBCustomActivity.Location = New System.Drawing.Point(600, 1)
        Me.PBCustomActivity.Name = "PBCustomActivity"
        Me.PBCustomActivity.Size = New System.Drawing.Size(153, 23)
        Me.PBCustomActivity.TabIndex = 1
        Me.PBCustomActivity.UseVisualStyleBackColor = False
        '
        'LRMR
        '
        Me.LRMR.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.LRMR.AutoSize = True
        Me.LRMR.BackColor = System.Drawing.Color.Transparent
        Me.LRMR.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LRMR.Location = New System.Drawing.Point(14, 7)
        Me.LRMR.Name = "LRMR"
        Me.LRMR.Size = New System.Drawing.Size(367, 15)
        Me.LRMR.TabIndex = 349
        Me.LRMR.Text = "Using Benedict-Harris equation to calculate Basal Metabolic Rate."
        '
        'GRWeight
        '
        Me.GRWeight.Anchor = System.Windows.Forms.AnchorStyles.Top
        Appearance137.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Appearance137.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Appearance137.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.GRWeight.DisplayLayout.Appearance = Appearance137
        Me.GRWeight.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
    End Sub
End Class
