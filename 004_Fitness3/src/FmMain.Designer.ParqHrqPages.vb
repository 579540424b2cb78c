Partial Class FmMain
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FmMain))
        Me.RBNPARQ2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RBNPARQ2.Size = New System.Drawing.Size(40, 15)
        Me.RBNPARQ2.TabIndex = 1
        Me.RBNPARQ2.TabStop = True
        Me.RBNPARQ2.Text = "NO"
        Me.RBNPARQ2.UseVisualStyleBackColor = False
        Me.RBYPARQ2.BackColor = System.Drawing.Color.Transparent
        Me.RBYPARQ2.Cursor = System.Windows.Forms.Cursors.Default
        Me.RBYPARQ2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RBYPARQ2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RBYPARQ2.Location = New System.Drawing.Point(3, 6)
        Me.RBYPARQ2.Name = "RBYPARQ2"
        Me.RBYPARQ2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RBYPARQ2.Size = New System.Drawing.Size(46, 15)
        Me.RBYPARQ2.TabIndex = 0
        Me.RBYPARQ2.TabStop = True
        Me.RBYPARQ2.Text = "YES"
        Me.RBYPARQ2.UseVisualStyleBackColor = False
        '
        '_Frame_20
        '
        Me._Frame_20.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me._Frame_20.BackColor = System.Drawing.Color.Transparent
        Me._Frame_20.Controls.Add(Me.RBNPARQ3)
        Me._Frame_20.Controls.Add(Me.RBYPARQ3)
        Me._Frame_20.Cursor = System.Windows.Forms.Cursors.Default
        Me._Frame_20.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Frame_20.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Frame_20.Location = New System.Drawing.Point(558, 121)
        Me._Frame_20.Name = "_Frame_20"
        Me._Frame_20.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Frame_20.Size = New System.Drawing.Size(91, 25)
        Me._Frame_20.TabIndex = 8
        Me._Frame_20.Text = "Frame12"
        '
        'RBNPARQ3
        '
        Me.RBNPARQ3.BackColor = System.Drawing.Color.Transparent
        Me.RBNPARQ3.Cursor = System.Windows.Forms.Cursors.Default
        Me.RBNPARQ3.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RBNPARQ3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RBNPARQ3.Location = New System.Drawing.Point(50, 6)
        Me.RBNPARQ3.Name = "RBNPARQ3"
        Me.RBNPARQ3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RBNPARQ3.Size = New System.Drawing.Size(40, 15)
        Me.RBNPARQ3.TabIndex = 1
        Me.RBNPARQ3.TabStop = True
        Me.RBNPARQ3.Text = "NO"
        Me.RBNPARQ3.UseVisualStyleBackColor = False
        '
        'RBYPARQ3
        '
        Me.RBYPARQ3.BackColor = System.Drawing.Color.Transparent
        Me.RBYPARQ3.Cursor = System.Windows.Forms.Cursors.Default
        Me.RBYPARQ3.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RBYPARQ3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RBYPARQ3.Location = New System.Drawing.Point(3, 6)
        Me.RBYPARQ3.Name = "RBYPARQ3"
        Me.RBYPARQ3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RBYPARQ3.Size = New System.Drawing.Size(46, 15)
        Me.RBYPARQ3.TabIndex = 0
        Me.RBYPARQ3.TabStop = True
        Me.RBYPARQ3.Text = "YES"
        Me.RBYPARQ3.UseVisualStyleBackColor = False
        '
        '_Frame_21
        '
        Me._Frame_21.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me._Frame_21.BackColor = System.Drawing.Color.Transparent
        Me._Frame_21.Controls.Add(Me.RBNPARQ4)
        Me._Frame_21.Controls.Add(Me.RBYPARQ4)
        Me._Frame_21.Cursor = System.Windows.Forms.Cursors.Default
        Me._Frame_21.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Frame_21.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Frame_21.Location = New System.Drawing.Point(558, 152)
        Me._Frame_21.Name = "_Frame_21"
        Me._Frame_21.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Frame_21.Size = New System.Drawing.Size(91, 25)
        Me._Frame_21.TabIndex = 9
        Me._Frame_21.Text = "Frame12"
        '
        'RBNPARQ4
        '
        Me.RBNPARQ4.BackColor = System.Drawing.Color.Transparent
        Me.RBNPARQ4.Cursor = System.Windows.Forms.Cursors.Default
        Me.RBNPARQ4.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RBNPARQ4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RBNPARQ4.Location = New System.Drawing.Point(50, 6)
        Me.RBNPARQ4.Name = "RBNPARQ4"
        Me.RBNPARQ4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RBNPARQ4.Size = New System.Drawing.Size(40, 15)
        Me.RBNPARQ4.TabIndex = 1
        Me.RBNPARQ4.TabStop = True
        Me.RBNPARQ4.Text = "NO"
        Me.RBNPARQ4.UseVisualStyleBackColor = False
        '
        'RBYPARQ4
        '
        Me.RBYPARQ4.BackColor = System.Drawing.Color.Transparent
        Me.RBYPARQ4.Cursor = System.Windows.Forms.Cursors.Default
        Me.RBYPARQ4.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RBYPARQ4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RBYPARQ4.Location = New System.Drawing.Point(3, 6)
        Me.RBYPARQ4.Name = "RBYPARQ4"
        Me.RBYPARQ4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RBYPARQ4.Size = New System.Drawing.Size(46, 15)
        Me.RBYPARQ4.TabIndex = 0
        Me.RBYPARQ4.TabStop = True
        Me.RBYPARQ4.Text = "YES"
        Me.RBYPARQ4.UseVisualStyleBackColor = False
        '
        '_Frame_22
        '
        Me._Frame_22.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me._Frame_22.BackColor = System.Drawing.Color.Transparent
        Me._Frame_22.Controls.Add(Me.RBNPARQ5)
        Me._Frame_22.Controls.Add(Me.RBYPARQ5)
        Me._Frame_22.Cursor = System.Windows.Forms.Cursors.Default
        Me._Frame_22.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Frame_22.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Frame_22.Location = New System.Drawing.Point(559, 187)
        Me._Frame_22.Name = "_Frame_22"
        Me._Frame_22.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Frame_22.Size = New System.Drawing.Size(91, 25)
        Me._Frame_22.TabIndex = 10
        Me._Frame_22.Text = "Frame12"
        '
        'RBNPARQ5
        '
        Me.RBNPARQ5.BackColor = System.Drawing.Color.Transparent
        Me.RBNPARQ5.Cursor = System.Windows.Forms.Cursors.Default
        Me.RBNPARQ5.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RBNPARQ5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RBNPARQ5.Location = New System.Drawing.Point(50, 6)
        Me.RBNPARQ5.Name = "RBNPARQ5"
        Me.RBNPARQ5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RBNPARQ5.Size = New System.Drawing.Size(40, 15)
        Me.RBNPARQ5.TabIndex = 1
        Me.RBNPARQ5.TabStop = True
        Me.RBNPARQ5.Text = "NO"
        Me.RBNPARQ5.UseVisualStyleBackColor = False
        '
        'RBYPARQ5
        '
        Me.RBYPARQ5.BackColor = System.Drawing.Color.Transparent
        Me.RBYPARQ5.Cursor = System.Windows.Forms.Cursors.Default
        Me.RBYPARQ5.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RBYPARQ5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RBYPARQ5.Location = New System.Drawing.Point(3, 6)
        Me.RBYPARQ5.Name = "RBYPARQ5"
        Me.RBYPARQ5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RBYPARQ5.Size = New System.Drawing.Size(46, 15)
        Me.RBYPARQ5.TabIndex = 0
        Me.RBYPARQ5.TabStop = True
        Me.RBYPARQ5.Text = "YES"
        Me.RBYPARQ5.UseVisualStyleBackColor = False
        '
        '_Frame_23
        '
        Me._Frame_23.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me._Frame_23.BackColor = System.Drawing.Color.Transparent
        Me._Frame_23.Controls.Add(Me.RBNPARQ6)
        Me._Frame_23.Controls.Add(Me.RBYPARQ6)
        Me._Frame_23.Cursor = System.Windows.Forms.Cursors.Default
        Me._Frame_23.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Frame_23.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Frame_23.Location = New System.Drawing.Point(559, 229)
        Me._Frame_23.Name = "_Frame_23"
        Me._Frame_23.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Frame_23.Size = New System.Drawing.Size(91, 25)
        Me._Frame_23.TabIndex = 11
        Me._Frame_23.Text = "Frame12"
        '
        'RBNPARQ6
        '
        Me.RBNPARQ6.BackColor = System.Drawing.Color.Transparent
        Me.RBNPARQ6.Cursor = System.Windows.Forms.Cursors.Default
        Me.RBNPARQ6.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RBNPARQ6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RBNPARQ6.Location = New System.Drawing.Point(50, 6)
        Me.RBNPARQ6.Name = "RBNPARQ6"
        Me.RBNPARQ6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RBNPARQ6.Size = New System.Drawing.Size(40, 15)
        Me.RBNPARQ6.TabIndex = 1
        Me.RBNPARQ6.TabStop = True
        Me.RBNPARQ6.Text = "NO"
        Me.RBNPARQ6.UseVisualStyleBackColor = False
        '
        'RBYPARQ6
        '
        Me.RBYPARQ6.BackColor = System.Drawing.Color.Transparent
        Me.RBYPARQ6.Cursor = System.Windows.Forms.Cursors.Default
        Me.RBYPARQ6.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RBYPARQ6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RBYPARQ6.Location = New System.Drawing.Point(3, 6)
        Me.RBYPARQ6.Name = "RBYPARQ6"
        Me.RBYPARQ6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RBYPARQ6.Size = New System.Drawing.Size(46, 15)
        Me.RBYPARQ6.TabIndex = 0
        Me.RBYPARQ6.TabStop = True
        Me.RBYPARQ6.Text = "YES"
        Me.RBYPARQ6.UseVisualStyleBackColor = False
        '
        'PBHelpMedicalPARQ
        '
        Me.PBHelpMedicalPARQ.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PBHelpMedicalPARQ.BackColor = System.Drawing.SystemColors.Control
        Me.PBHelpMedicalPARQ.BackgroundImage = My.Resources.Resources.help_D
        Me.PBHelpMedicalPARQ.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PBHelpMedicalPARQ.Cursor = System.Windows.Forms.Cursors.Default
        Me.PBHelpMedicalPARQ.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PBHelpMedicalPARQ.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PBHelpMedicalPARQ.Image = CType(resources.GetObject("PBHelpMedicalPARQ.Image"), System.Drawing.Image)
        Me.PBHelpMedicalPARQ.Location = New System.Drawing.Point(681, 382)
        Me.PBHelpMedicalPARQ.Name = "PBHelpMedicalPARQ"
        Me.PBHelpMedicalPARQ.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PBHelpMedicalPARQ.Size = New System.Drawing.Size(65, 34)
        Me.PBHelpMedicalPARQ.TabIndex = 4
        Me.PBHelpMedicalPARQ.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.PBHelpMedicalPARQ.UseVisualStyleBackColor = False
        '
        'PBPARQClear
        '
        Me.PBPARQClear.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PBPARQClear.BackColor = System.Drawing.SystemColors.Control
        Me.PBPARQClear.BackgroundImage = My.Resources.Resources.clear_A1
        Me.PBPARQClear.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PBPARQClear.Cursor = System.Windows.Forms.Cursors.Default
        Me.PBPARQClear.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PBPARQClear.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PBPARQClear.Location = New System.Drawing.Point(457, 382)
        Me.PBPARQClear.Name = "PBPARQClear"
        Me.PBPARQClear.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PBPARQClear.Size = New System.Drawing.Size(65, 34)
        Me.PBPARQClear.TabIndex = 1
        Me.PBPARQClear.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.PBPARQClear.UseVisualStyleBackColor = False
        '
        'PBPARQPrint
        '
        Me.PBPARQPrint.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PBPARQPrint.BackColor = System.Drawing.SystemColors.Control
        Me.PBPARQPrint.BackgroundImage = My.Resources.Resources.print_D
        Me.PBPARQPrint.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PBPARQPrint.Cursor = System.Windows.Forms.Cursors.Default
        Me.PBPARQPrint.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PBPARQPrint.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.PBPARQPrint.Location = New System.Drawing.Point(533, 382)
        Me.PBPARQPrint.Name = "PBPARQPrint"
        Me.PBPARQPrint.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PBPARQPrint.Size = New System.Drawing.Size(65, 34)
        Me.PBPARQPrint.TabIndex = 2
        Me.PBPARQPrint.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.PBPARQPrint.UseVisualStyleBackColor = False
        '
        'PBPARQView
        '
        Me.PBPARQView.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PBPARQView.BackColor = System.Drawing.SystemColors.Control
        Me.PBPARQView.BackgroundImage = My.Resources.Resources.view_D
        Me.PBPARQView.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PBPARQView.Cursor = System.Windows.Forms.Cursors.Default
        Me.PBPARQView.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PBPARQView.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PBPARQView.Location = New System.Drawing.Point(607, 382)
        Me.PBPARQView.Name = "PBPARQView"
        Me.PBPARQView.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PBPARQView.Size = New System.Drawing.Size(65, 34)
        Me.PBPARQView.TabIndex = 3
        Me.PBPARQView.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.PBPARQView.UseVisualStyleBackColor = False
        '
        'LPARQ
        '
        Me.LPARQ.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.LPARQ.BackColor = System.Drawing.Color.Transparent
        Me.LPARQ.Cursor = System.Windows.Forms.Cursors.Default
        Me.LPARQ.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LPARQ.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.LPARQ.Location = New System.Drawing.Point(96, 265)
        Me.LPARQ.Name = "LPARQ"
        Me.LPARQ.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LPARQ.Size = New System.Drawing.Size(542, 67)
        Me.LPARQ.TabIndex = 51
        Me.LPARQ.Text = resources.GetString("LPARQ.Text")
        Me.LPARQ.Visible = False
        '
        'LPARQ0
        '
        Me.LPARQ0.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.LPARQ0.BackColor = System.Drawing.Color.Transparent
        Me.LPARQ0.Cursor = System.Windows.Forms.Cursors.Default
        Me.LPARQ0.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LPARQ0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LPARQ0.Location = New System.Drawing.Point(75, 46)
        Me.LPARQ0.Name = "LPARQ0"
        Me.LPARQ0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LPARQ0.Size = New System.Drawing.Size(474, 17)
        Me.LPARQ0.TabIndex = 50
        Me.LPARQ0.Text = "Has a physician ever told the client that they have heart trouble?"
        '
        'LPARQ1
        '
        Me.LPARQ1.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.LPARQ1.BackColor = System.Drawing.Color.Transparent
        Me.LPARQ1.Cursor = System.Windows.Forms.Cursors.Default
        Me.LPARQ1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LPARQ1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LPARQ1.Location = New System.Drawing.Point(75, 71)
        Me.LPARQ1.Name = "LPARQ1"
        Me.LPARQ1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LPARQ1.Size = New System.Drawing.Size(387, 17)
        Me.LPARQ1.TabIndex = 49
        Me.LPARQ1.Text = "Does the client frequently have pains in the heart and chest?"
        '
        'LPARQ2
        '
        Me.LPARQ2.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.LPARQ2.BackColor = System.Drawing.Color.Transparent
        Me.LPARQ2.Cursor = System.Windows.Forms.Cursors.Default
        Me.LPARQ2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LPARQ2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LPARQ2.Location = New System.Drawing.Point(75, 97)
        Me.LPARQ2.Name = "LPARQ2"
        Me.LPARQ2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LPARQ2.Size = New System.Drawing.Size(448, 16)
        Me.LPARQ2.TabIndex = 48
        Me.LPARQ2.Text = "Does the client often feel faint or have spells of severe dizziness?"
        '
        'LPARQ3
        '
        Me.LPARQ3.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.LPARQ3.BackColor = System.Drawing.Color.Transparent
        Me.LPARQ3.Cursor = System.Windows.Forms.Cursors.Default
        Me.LPARQ3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LPARQ3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LPARQ3.Location = New System.Drawing.Point(75, 121)
        Me.LPARQ3.Name = "LPARQ3"
        Me.LPARQ3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LPARQ3.Size = New System.Drawing.Size(478, 17)
        Me.LPARQ3.TabIndex = 47
        Me.LPARQ3.Text = "Has a physician ever told the client that their blood pressure was too high?"
        '
        'LPARQ6
        '
        Me.LPARQ6.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.LPARQ6.BackColor = System.Drawing.Color.Transparent
        Me.LPARQ6.Cursor = System.Windows.Forms.Cursors.Default
        Me.LPARQ6.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LPARQ6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LPARQ6.Location = New System.Drawing.Point(75, 229)
        Me.LPARQ6.Name = "LPARQ6"
        Me.LPARQ6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LPARQ6.Size = New System.Drawing.Size(448, 17)
        Me.LPARQ6.TabIndex = 46
        Me.LPARQ6.Text = "Is the client over the age of 65 and not accustomed to vigorous exercise?"
        '
        'LPARQ4
        '
        Me.LPARQ4.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.LPARQ4.BackColor = System.Drawing.Color.Transparent
        Me.LPARQ4.Cursor = System.Windows.Forms.Cursors.Default
        Me.LPARQ4.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LPARQ4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LPARQ4.Location = New System.Drawing.Point(75, 147)
        Me.LPARQ4.Name = "LPARQ4"
        Me.LPARQ4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LPARQ4.Size = New System.Drawing.Size(474, 33)
        Me.LPARQ4.TabIndex = 45
        Me.LPARQ4.Text = "Has a physician ever told the client that they have a bone or joint problem such a" & _
            "s arthritis that has been aggravated or might be made worse by exercise?"
        '
        'LPARQ5
        '
        Me.LPARQ5.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.LPARQ5.BackColor = System.Drawing.Color.Transparent
        Me.LPARQ5.Cursor = System.Windows.Forms.Cursors.Default
        Me.LPARQ5.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LPARQ5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LPARQ5.Location = New System.Drawing.Point(75, 187)
        Me.LPARQ5.Name = "LPARQ5"
        Me.LPARQ5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LPARQ5.Size = New System.Drawing.Size(478, 33)
        Me.LPARQ5.TabIndex = 44
        Me.LPARQ5.Text = "Does the client have a good physical reason not mentioned here why they should not" & _
            " follow an activity program even if they wanted to?"
        '
        'TPHRQ
        '
        Me.TPHRQ.Controls.Add(Me.PBHRQWorksheet)
        Me.TPHRQ.Controls.Add(Me.LHRQ)
        Me.TPHRQ.Controls.Add(Me.PBHelpMedicalHRQ)
        Me.TPHRQ.Controls.Add(Me.PBHRQClear)
        Me.TPHRQ.Controls.Add(Me.PBHRQPrint)
        Me.TPHRQ.Controls.Add(Me.PBHRQView)
        Me.TPHRQ.Controls.Add(Me.GHRQ1)
        Me.TPHRQ.Controls.Add(Me.GHRQ3)
        Me.TPHRQ.Controls.Add(Me.GHRQ2)
        Me.TPHRQ.Location = New System.Drawing.Point(-10000, -10000)
        Me.TPHRQ.Name = "TPHRQ"
        Me.TPHRQ.Size = New System.Drawing.Size(757, 422)
        '
        'PBHRQWorksheet
        '
        Me.PBHRQWorksheet.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.PBHRQWorksheet.BackColor = System.Drawing.SystemColors.Control
        Me.PBHRQWorksheet.BackgroundImage = My.Resources.Resources.printworksheet_60x29
        Me.PBHRQWorksheet.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PBHRQWorksheet.Cursor = System.Windows.Forms.Cursors.Default
        Me.PBHRQWorksheet.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PBHRQWorksheet.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.PBHRQWorksheet.Location = New System.Drawing.Point(3, 382)
        Me.PBHRQWorksheet.Name = "PBHRQWorksheet"
        Me.PBHRQWorksheet.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PBHRQWorksheet.Size = New System.Drawing.Size(63, 32)
        Me.PBHRQWorksheet.TabIndex = 0
        Me.PBHRQWorksheet.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.PBHRQWorksheet.UseVisualStyleBackColor = False
        '
        'LHRQ
        '
        Me.LHRQ.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.LHRQ.BackColor = System.Drawing.Color.Transparent
        Me.LHRQ.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LHRQ.Location = New System.Drawing.Point(18, 329)
        Me.LHRQ.Name = "LHRQ"
        Me.LHRQ.Size = New System.Drawing.Size(689, 47)
        Me.LHRQ.TabIndex = 124
        Me.LHRQ.Text = "No Medical Warnings from Health Risk Questionaire"
        Me.LHRQ.Visible = False
        '
        'PBHelpMedicalHRQ
        '
        Me.PBHelpMedicalHRQ.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PBHelpMedicalHRQ.BackColor = System.Drawing.SystemColors.Control
        Me.PBHelpMedicalHRQ.BackgroundImage = My.Resources.Resources.help_D
        Me.PBHelpMedicalHRQ.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PBHelpMedicalHRQ.Cursor = System.Windows.Forms.Cursors.Default
        Me.PBHelpMedicalHRQ.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PBHelpMedicalHRQ.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PBHelpMedicalHRQ.Location = New System.Drawing.Point(685, 385)
        Me.PBHelpMedicalHRQ.Name = "PBHelpMedicalHRQ"
        Me.PBHelpMedicalHRQ.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PBHelpMedicalHRQ.Size = New System.Drawing.Size(65, 34)
        Me.PBHelpMedicalHRQ.TabIndex = 4
        Me.PBHelpMedicalHRQ.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.PBHelpMedicalHRQ.UseVisualStyleBackColor = False
        '
        'PBHRQClear
        '
        Me.PBHRQClear.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PBHRQClear.BackColor = System.Drawing.SystemColors.Control
        Me.PBHRQClear.BackgroundImage = My.Resources.Resources.clear_A
        Me.PBHRQClear.Cursor = System.Windows.Forms.Cursors.Default
        Me.PBHRQClear.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PBHRQClear.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PBHRQClear.Location = New System.Drawing.Point(463, 385)
        Me.PBHRQClear.Name = "PBHRQClear"
        Me.PBHRQClear.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PBHRQClear.Size = New System.Drawing.Size(65, 34)
        Me.PBHRQClear.TabIndex = 1
        Me.PBHRQClear.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.PBHRQClear.UseVisualStyleBackColor = False
        '
        'PBHRQPrint
        '
        Me.PBHRQPrint.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PBHRQPrint.BackColor = System.Drawing.SystemColors.Control
        Me.PBHRQPrint.BackgroundImage = My.Resources.Resources.print_D
        Me.PBHRQPrint.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PBHRQPrint.Cursor = System.Windows.Forms.Cursors.Default
        Me.PBHRQPrint.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PBHRQPrint.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PBHRQPrint.Location = New System.Drawing.Point(537, 385)
        Me.PBHRQPrint.Name = "PBHRQPrint"
        Me.PBHRQPrint.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PBHRQPrint.Size = New System.Drawing.Size(65, 34)
        Me.PBHRQPrint.TabIndex = 2
        Me.PBHRQPrint.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.PBHRQPrint.UseVisualStyleBackColor = False
        '
        'PBHRQView
        '
        Me.PBHRQView.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PBHRQView.BackColor = System.Drawing.SystemColors.Control
        Me.PBHRQView.BackgroundImage = My.Resources.Resources.view_D
        Me.PBHRQView.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PBHRQView.Cursor = System.Windows.Forms.Cursors.Default
        Me.PBHRQView.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PBHRQView.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PBHRQView.Location = New System.Drawing.Point(611, 385)
        Me.PBHRQView.Name = "PBHRQView"
        Me.PBHRQView.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PBHRQView.Size = New System.Drawing.Size(65, 34)
        Me.PBHRQView.TabIndex = 3
        Me.PBHRQView.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.PBHRQView.UseVisualStyleBackColor = False
        '
        'GHRQ1
        '
        Me.GHRQ1.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.GHRQ1.BackColor = System.Drawing.Color.Transparent
        Me.GHRQ1.Controls.Add(Me._FHRQ_0)
        Me.GHRQ1.Controls.Add(Me._FHRQ_1)
        Me.GHRQ1.Controls.Add(Me._FHRQ_2)
        Me.GHRQ1.Controls.Add(Me._FHRQ_3)
        Me.GHRQ1.Controls.Add(Me._FHRQ_4)
        Me.GHRQ1.Controls.Add(Me._FHRQ_5)
        Me.GHRQ1.Controls.Add(Me._FHRQ_6)
        Me.GHRQ1.Controls.Add(Me._FHRQ_7)
        Me.GHRQ1.Controls.Add(Me._FHRQ_8)
        Me.GHRQ1.Controls.Add(Me._FHRQ_9)
        Me.GHRQ1.Controls.Add(Me.LHRQ0)
        Me.GHRQ1.Controls.Add(Me.LHRQ1)
        Me.GHRQ1.Controls.Add(Me.LHRQ2)
        Me.GHRQ1.Controls.Add(Me.LHRQ3)
        Me.GHRQ1.Controls.Add(Me.LHRQ4)
        Me.GHRQ1.Controls.Add(Me.LHRQ5)
        Me.GHRQ1.Controls.Add(Me.LHRQ6)
        Me.GHRQ1.Controls.Add(Me.LHRQ7)
        Me.GHRQ1.Controls.Add(Me.LHRQ8)
        Me.GHRQ1.Controls.Add(Me.LHRQ9)
        Me.GHRQ1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GHRQ1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GHRQ1.Location = New System.Drawing.Point(50, 3)
        Me.GHRQ1.Name = "GHRQ1"
        Me.GHRQ1.Padding = New System.Windows.Forms.Padding(0)
        Me.GHRQ1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.GHRQ1.Size = New System.Drawing.Size(657, 97)
        Me.GHRQ1.TabIndex = 118
        Me.GHRQ1.TabStop = False
        Me.GHRQ1.Text = "History - The client has had:"
        '
        '_FHRQ_0
        '
        Me._FHRQ_0.BackColor = System.Drawing.Color.Transparent
        Me._FHRQ_0.Controls.Add(Me.RBYHRQ0)
        Me._FHRQ_0.Controls.Add(Me.RBNHRQ0)
        Me._FHRQ_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._FHRQ_0.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._FHRQ_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._FHRQ_0.Location = New System.Drawing.Point(244, 16)
        Me._FHRQ_0.Name = "_FHRQ_0"
        Me._FHRQ_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._FHRQ_0.Size = New System.Drawing.Size(90, 15)
        Me._FHRQ_0.TabIndex = 102
        Me._FHRQ_0.Text = "Frame12"
        '
        'RBYHRQ0
        '
        Me.RBYHRQ0.BackColor = System.Drawing.Color.Transparent
        Me.RBYHRQ0.Cursor = System.Windows.Forms.Cursors.Default
        Me.RBYHRQ0.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RBYHRQ0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RBYHRQ0.Location = New System.Drawing.Point(1, 0)
        Me.RBYHRQ0.Name = "RBYHRQ0"
        Me.RBYHRQ0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RBYHRQ0.Size = New System.Drawing.Size(46, 15)
        Me.RBYHRQ0.TabIndex = 0
        Me.RBYHRQ0.TabStop = True
        Me.RBYHRQ0.Text = "YES"
        Me.RBYHRQ0.UseVisualStyleBackColor = False
        '
        'RBNHRQ0
        '
        Me.RBNHRQ0.BackColor = System.Drawing.Color.Transparent
        Me.RBNHRQ0.Cursor = System.Windows.Forms.Cursors.Default
        Me.RBNHRQ0.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RBNHRQ0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RBNHRQ0.Location = New System.Drawing.Point(49, 0)
        Me.RBNHRQ0.Name = "RBNHRQ0"
        Me.RBNHRQ0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RBNHRQ0.Size = New System.Drawing.Size(40, 15)
        Me.RBNHRQ0.TabIndex = 1
        Me.RBNHRQ0.TabStop = True
        Me.RBNHRQ0.Text = "NO"
        Me.RBNHRQ0.UseVisualStyleBackColor = False
        '
        '_FHRQ_1
        '
        Me._FHRQ_1.BackColor = System.Drawing.Color.Transparent
        Me._FHRQ_1.Controls.Add(Me.RBYHRQ1)
        Me._FHRQ_1.Controls.Add(Me.RBNHRQ1)
        Me._FHRQ_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._FHRQ_1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._FHRQ_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._FHRQ_1.Location = New System.Drawing.Point(244, 32)
        Me._FHRQ_1.Name = "_FHRQ_1"
        Me._FHRQ_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._FHRQ_1.Size = New System.Drawing.Size(90, 15)
        Me._FHRQ_1.TabIndex = 99
        Me._FHRQ_1.Text = "Frame12"
        '
        'RBYHRQ1
        '
        Me.RBYHRQ1.BackColor = System.Drawing.Color.Transparent
        Me.RBYHRQ1.Cursor = System.Windows.Forms.Cursors.Default
        Me.RBYHRQ1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RBYHRQ1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RBYHRQ1.Location = New System.Drawing.Point(2, 0)
        Me.RBYHRQ1.Name = "RBYHRQ1"
        Me.RBYHRQ1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RBYHRQ1.Size = New System.Drawing.Size(46, 15)
        Me.RBYHRQ1.TabIndex = 0
        Me.RBYHRQ1.TabStop = True
        Me.RBYHRQ1.Text = "YES"
        Me.RBYHRQ1.UseVisualStyleBackColor = False
        '
        'RBNHRQ1
        '
        Me.RBNHRQ1.BackColor = System.Drawing.Color.Transparent
        Me.RBNHRQ1.Cursor = System.Windows.Forms.Cursors.Default
        Me.RBNHRQ1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RBNHRQ1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RBNHRQ1.Location = New System.Drawing.Point(49, 0)
        Me.RBNHRQ1.Name = "RBNHRQ1"
        Me.RBNHRQ1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RBNHRQ1.Size = New System.Drawing.Size(40, 15)
        Me.RBNHRQ1.TabIndex = 1
        Me.RBNHRQ1.TabStop = True
        Me.RBNHRQ1.Text = "NO"
        Me.RBNHRQ1.UseVisualStyleBackColor = False
        '
        '_FHRQ_2
        '
        Me._FHRQ_2.BackColor = System.Drawing.Color.Transparent
        Me._FHRQ_2.Controls.Add(Me.RBNHRQ2)
        Me._FHRQ_2.Controls.Add(Me.RBYHRQ2)
        Me._FHRQ_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._FHRQ_2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._FHRQ_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me._FHRQ_2.Location = New System.Drawing.Point(244, 48)
        Me._FHRQ_2.Name = "_FHRQ_2"
        Me._FHRQ_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._FHRQ_2.Size = New System.Drawing.Size(90, 15)
        Me._FHRQ_2.TabIndex = 96
        Me._FHRQ_2.Text = "Frame12"
        '
        'RBNHRQ2
        '
        Me.RBNHRQ2.BackColor = System.Drawing.Color.Transparent
        Me.RBNHRQ2.Cursor = System.Windows.Forms.Cursors.Default
        Me.RBNHRQ2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RBNHRQ2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RBNHRQ2.Location = New System.Drawing.Point(49, 0)
        Me.RBNHRQ2.Name = "RBNHRQ2"
        Me.RBNHRQ2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RBNHRQ2.Size = New System.Drawing.Size(40, 15)
        Me.RBNHRQ2.TabIndex = 1
        Me.RBNHRQ2.TabStop = True
        Me.RBNHRQ2.Text = "NO"
        Me.RBNHRQ2.UseVisualStyleBackColor = False
        '
        'RBYHRQ2
        '
        Me.RBYHRQ2.BackColor = System.Drawing.Color.Transparent
        Me.RBYHRQ2.Cursor = System.Windows.Forms.Cursors.Default
        Me.RBYHRQ2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RBYHRQ2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RBYHRQ2.Location = New System.Drawing.Point(1, 0)
        Me.RBYHRQ2.Name = "RBYHRQ2"
        Me.RBYHRQ2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RBYHRQ2.Size = New System.Drawing.Size(46, 15)
        Me.RBYHRQ2.TabIndex = 0
        Me.RBYHRQ2.TabStop = True
        Me.RBYHRQ2.Text = "YES"
        Me.RBYHRQ2.UseVisualStyleBackColor = False
        '
        '_FHRQ_3
        '
        Me._FHRQ_3.BackColor = System.Drawing.Color.Transparent
        Me._FHRQ_3.Controls.Add(Me.RBNHRQ3)
        Me._FHRQ_3.Controls.Add(Me.RBYHRQ3)
        Me._FHRQ_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._FHRQ_3.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._FHRQ_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me._FHRQ_3.Location = New System.Drawing.Point(244, 64)
        Me._FHRQ_3.Name = "_FHRQ_3"
        Me._FHRQ_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._FHRQ_3.Size = New System.Drawing.Size(90, 15)
        Me._FHRQ_3.TabIndex = 93
        Me._FHRQ_3.Text = "Frame12"
        '
        'RBNHRQ3
        '
        Me.RBNHRQ3.BackColor = System.Drawing.Color.Transparent
        Me.RBNHRQ3.Cursor = System.Windows.Forms.Cursors.Default
        Me.RBNHRQ3.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RBNHRQ3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RBNHRQ3.Location = New System.Drawing.Point(49, 0)
        Me.RBNHRQ3.Name = "RBNHRQ3"
        Me.RBNHRQ3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RBNHRQ3.Size = New System.Drawing.Size(40, 15)
        Me.RBNHRQ3.TabIndex = 1
        Me.RBNHRQ3.TabStop = True
        Me.RBNHRQ3.Text = "NO"
        Me.RBNHRQ3.UseVisualStyleBackColor = False
        '
        'RBYHRQ3
        '
        Me.RBYHRQ3.BackColor = System.Drawing.Color.Transparent
        Me.RBYHRQ3.Cursor = System.Windows.Forms.Cursors.Default
        Me.RBYHRQ3.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RBYHRQ3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RBYHRQ3.Location = New System.Drawing.Point(1, 0)
        Me.RBYHRQ3.Name = "RBYHRQ3"
        Me.RBYHRQ3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RBYHRQ3.Size = New System.Drawing.Size(46, 15)
        Me.RBYHRQ3.TabIndex = 0
        Me.RBYHRQ3.TabStop = True
        Me.RBYHRQ3.Text = "YES"
        Me.RBYHRQ3.UseVisualStyleBackColor = False
        '
        '_FHRQ_4
        '
        Me._FHRQ_4.BackColor = System.Drawing.Color.Transparent
        Me._FHRQ_4.Controls.Add(Me.RBNHRQ4)
        Me._FHRQ_4.Controls.Add(Me.RBYHRQ4)
        Me._FHRQ_4.Cursor = System.Windows.Forms.Cursors.Default
        Me._FHRQ_4.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._FHRQ_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me._FHRQ_4.Location = New System.Drawing.Point(244, 79)
        Me._FHRQ_4.Name = "_FHRQ_4"
        Me._FHRQ_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._FHRQ_4.Size = New System.Drawing.Size(90, 15)
        Me._FHRQ_4.TabIndex = 90
        Me._FHRQ_4.Text = "Frame12"
        '
        'RBNHRQ4
        '
        Me.RBNHRQ4.BackColor = System.Drawing.Color.Transparent
        Me.RBNHRQ4.Cursor = System.Windows.Forms.Cursors.Default
        Me.RBNHRQ4.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RBNHRQ4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RBNHRQ4.Location = New System.Drawing.Point(49, 0)
        Me.RBNHRQ4.Name = "RBNHRQ4"
        Me.RBNHRQ4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RBNHRQ4.Size = New System.Drawing.Size(40, 15)
        Me.RBNHRQ4.TabIndex = 1
        Me.RBNHRQ4.TabStop = True
        Me.RBNHRQ4.Text = "NO"
        Me.RBNHRQ4.UseVisualStyleBackColor = False
        '
        'RBYHRQ4
        '
        Me.RBYHRQ4.BackColor = System.Drawing.Color.Transparent
        Me.RBYHRQ4.Cursor = System.Windows.Forms.Cursors.Default
        Me.RBYHRQ4.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RBYHRQ4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RBYHRQ4.Location = New System.Drawing.Point(1, 0)
        Me.RBYHRQ4.Name = "RBYHRQ4"
        Me.RBYHRQ4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RBYHRQ4.Size = New System.Drawing.Size(46, 15)
        Me.RBYHRQ4.TabIndex = 0
        Me.RBYHRQ4.TabStop = True
        Me.RBYHRQ4.Text = "YES"
        Me.RBYHRQ4.UseVisualStyleBackColor = False
        '
        '_FHRQ_5
        '
        Me._FHRQ_5.BackColor = System.Drawing.Color.Transparent
        Me._FHRQ_5.Controls.Add(Me.RBNHRQ5)
        Me._FHRQ_5.Controls.Add(Me.RBYHRQ5)
        Me._FHRQ_5.Cursor = System.Windows.Forms.Cursors.Default
        Me._FHRQ_5.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._FHRQ_5.ForeColor = System.Drawing.SystemColors.ControlText
        Me._FHRQ_5.Location = New System.Drawing.Point(561, 14)
        Me._FHRQ_5.Name = "_FHRQ_5"
        Me._FHRQ_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._FHRQ_5.Size = New System.Drawing.Size(90, 15)
        Me._FHRQ_5.TabIndex = 87
        Me._FHRQ_5.Text = "Frame12"
        '
        'RBNHRQ5
        '
        Me.RBNHRQ5.BackColor = System.Drawing.Color.Transparent
        Me.RBNHRQ5.Cursor = System.Windows.Forms.Cursors.Default
        Me.RBNHRQ5.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RBNHRQ5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RBNHRQ5.Location = New System.Drawing.Point(49, 0)
        Me.RBNHRQ5.Name = "RBNHRQ5"
        Me.RBNHRQ5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RBNHRQ5.Size = New System.Drawing.Size(40, 15)
        Me.RBNHRQ5.TabIndex = 1
        Me.RBNHRQ5.TabStop = True
        Me.RBNHRQ5.Text = "NO"
        Me.RBNHRQ5.UseVisualStyleBackColor = False
        '
        'RBYHRQ5
        '
        Me.RBYHRQ5.BackColor = System.Drawing.Color.Transparent
        Me.RBYHRQ5.Cursor = System.Windows.Forms.Cursors.Default
        Me.RBYHRQ5.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RBYHRQ5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RBYHRQ5.Location = New System.Drawing.Point(1, 0)
        Me.RBYHRQ5.Name = "RBYHRQ5"
        Me.RBYHRQ5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RBYHRQ5.Size = New System.Drawing.Size(46, 15)
        Me.RBYHRQ5.TabIndex = 0
        Me.RBYHRQ5.TabStop = True
        Me.RBYHRQ5.Text = "YES"
        Me.RBYHRQ5.UseVisualStyleBackColor = False
        '
        '_FHRQ_6
        '
        Me._FHRQ_6.BackColor = System.Drawing.Color.Transparent
        Me._FHRQ_6.Controls.Add(Me.RBNHRQ6)
        Me._FHRQ_6.Controls.Add(Me.RBYHRQ6)
        Me._FHRQ_6.Cursor = System.Windows.Forms.Cursors.Default
        Me._FHRQ_6.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._FHRQ_6.ForeColor = System.Drawing.SystemColors.ControlText
        Me._FHRQ_6.Location = New System.Drawing.Point(561, 31)
        Me._FHRQ_6.Name = "_FHRQ_6"
        Me._FHRQ_6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._FHRQ_6.Size = New System.Drawing.Size(90, 15)
        Me._FHRQ_6.TabIndex = 84
        Me._FHRQ_6.Text = "Frame12"
        '
        'RBNHRQ6
        '
        Me.RBNHRQ6.BackColor = System.Drawing.Color.Transparent
        Me.RBNHRQ6.Cursor = System.Windows.Forms.Cursors.Default
        Me.RBNHRQ6.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RBNHRQ6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RBNHRQ6.Location = New System.Drawing.Point(49, 0)
        Me.RBNHRQ6.Name = "RBNHRQ6"
        Me.RBNHRQ6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RBNHRQ6.Size = New System.Drawing.Size(40, 15)
        Me.RBNHRQ6.TabIndex = 1
        Me.RBNHRQ6.TabStop = True
        Me.RBNHRQ6.Text = "NO"
        Me.RBNHRQ6.UseVisualStyleBackColor = False
        '
        'RBYHRQ6
        '
        Me.RBYHRQ6.BackColor = System.Drawing.Color.Transparent
        Me.RBYHRQ6.Cursor = System.Windows.Forms.Cursors.Default
        Me.RBYHRQ6.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RBYHRQ6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RBYHRQ6.Location = New System.Drawing.Point(1, 0)
        Me.RBYHRQ6.Name = "RBYHRQ6"
        Me.RBYHRQ6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RBYHRQ6.Size = New System.Drawing.Size(46, 15)
        Me.RBYHRQ6.TabIndex = 0
        Me.RBYHRQ6.TabStop = True
        Me.RBYHRQ6.Text = "YES"
        Me.RBYHRQ6.UseVisualStyleBackColor = False
        '
        '_FHRQ_7
        '
        Me._FHRQ_7.BackColor = System.Drawing.Color.Transparent
        Me._FHRQ_7.Controls.Add(Me.RBNHRQ7)
        Me._FHRQ_7.Controls.Add(Me.RBYHRQ7)
        Me._FHRQ_7.Cursor = System.Windows.Forms.Cursors.Default
        Me._FHRQ_7.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._FHRQ_7.ForeColor = System.Drawing.SystemColors.ControlText
        Me._FHRQ_7.Location = New System.Drawing.Point(561, 47)
        Me._FHRQ_7.Name = "_FHRQ_7"
        Me._FHRQ_7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._FHRQ_7.Size = New System.Drawing.Size(90, 15)
        Me._FHRQ_7.TabIndex = 81
        Me._FHRQ_7.Text = "Frame12"
        '
        'RBNHRQ7
        '
        Me.RBNHRQ7.BackColor = System.Drawing.Color.Transparent
        Me.RBNHRQ7.Cursor = System.Windows.Forms.Cursors.Default
        Me.RBNHRQ7.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RBNHRQ7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RBNHRQ7.Location = New System.Drawing.Point(49, 0)
        Me.RBNHRQ7.Name = "RBNHRQ7"
        Me.RBNHRQ7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RBNHRQ7.Size = New System.Drawing.Size(40, 15)
        Me.RBNHRQ7.TabIndex = 1
        Me.RBNHRQ7.TabStop = True
        Me.RBNHRQ7.Text = "NO"
        Me.RBNHRQ7.UseVisualStyleBackColor = False
        '
        'RBYHRQ7
        '
        Me.RBYHRQ7.BackColor = System.Drawing.Color.Transparent
        Me.RBYHRQ7.Cursor = System.Windows.Forms.Cursors.Default
        Me.RBYHRQ7.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RBYHRQ7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RBYHRQ7.Location = New System.Drawing.Point(1, 0)
        Me.RBYHRQ7.Name = "RBYHRQ7"
        Me.RBYHRQ7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RBYHRQ7.Size = New System.Drawing.Size(46, 15)
        Me.RBYHRQ7.TabIndex = 0
        Me.RBYHRQ7.TabStop = True
        Me.RBYHRQ7.Text = "YES"
        Me.RBYHRQ7.UseVisualStyleBackColor = False
        '
        '_FHRQ_8
        '
        Me._FHRQ_8.BackColor = System.Drawing.Color.Transparent
        Me._FHRQ_8.Controls.Add(Me.RBNHRQ8)
        Me._FHRQ_8.Controls.Add(Me.RBYHRQ8)
        Me._FHRQ_8.Cursor = System.Windows.Forms.Cursors.Default
        Me._FHRQ_8.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._FHRQ_8.ForeColor = System.Drawing.SystemColors.ControlText
        Me._FHRQ_8.Location = New System.Drawing.Point(561, 61)
        Me._FHRQ_8.Name = "_FHRQ_8"
        Me._FHRQ_8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._FHRQ_8.Size = New System.Drawing.Size(90, 15)
        Me._FHRQ_8.TabIndex = 78
        Me._FHRQ_8.Text = "Frame12"
        '
        'RBNHRQ8
        '
        Me.RBNHRQ8.BackColor = System.Drawing.Color.Transparent
        Me.RBNHRQ8.Cursor = System.Windows.Forms.Cursors.Default
        Me.RBNHRQ8.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RBNHRQ8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RBNHRQ8.Location = New System.Drawing.Point(49, 0)
        Me.RBNHRQ8.Name = "RBNHRQ8"
        Me.RBNHRQ8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RBNHRQ8.Size = New System.Drawing.Size(40, 15)
        Me.RBNHRQ8.TabIndex = 1
        Me.RBNHRQ8.TabStop = True
        Me.RBNHRQ8.Text = "NO"
        Me.RBNHRQ8.UseVisualStyleBackColor = False
        '
        'RBYHRQ8
        '
        Me.RBYHRQ8.BackColor = System.Drawing.Color.Transparent
        Me.RBYHRQ8.Cursor = System.Windows.Forms.Cursors.Default
        Me.RBYHRQ8.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RBYHRQ8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RBYHRQ8.Location = New System.Drawing.Point(1, 0)
        Me.RBYHRQ8.Name = "RBYHRQ8"
        Me.RBYHRQ8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RBYHRQ8.Size = New System.Drawing.Size(46, 15)
        Me.RBYHRQ8.TabIndex = 0
        Me.RBYHRQ8.TabStop = True
        Me.RBYHRQ8.Text = "YES"
    End Sub

End Class
