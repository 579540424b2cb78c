<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FmAddProtocol
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim Override2 As Infragistics.Win.UltraWinTree.Override = New Infragistics.Win.UltraWinTree.Override
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FmAddProtocol))
        Me.Label4 = New System.Windows.Forms.Label
        Me.EnName = New System.Windows.Forms.TextBox
        Me.PBRight = New System.Windows.Forms.Button
        Me.PBLeft = New System.Windows.Forms.Button
        Me.LBSelected = New System.Windows.Forms.ListBox
        Me.PBUpTest = New System.Windows.Forms.Button
        Me.PBDownTest = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.TRTests = New Infragistics.Win.UltraWinTree.UltraTree
        Me.PBHelp = New System.Windows.Forms.Button
        Me.PBCancel = New System.Windows.Forms.Button
        Me.PBOk = New System.Windows.Forms.Button
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.PBCustomResults = New System.Windows.Forms.Button
        Me.Label3 = New System.Windows.Forms.Label
        Me.EnNegative = New System.Windows.Forms.TextBox
        Me.EnPlus = New System.Windows.Forms.TextBox
        Me.EnDescription = New System.Windows.Forms.TextBox
        Me.LNegative = New System.Windows.Forms.Label
        Me.LPlus = New System.Windows.Forms.Label
        Me.LDescription = New System.Windows.Forms.Label
        Me.RBNormative = New System.Windows.Forms.RadioButton
        Me.RBAge = New System.Windows.Forms.RadioButton
        Me.RBAllTests = New System.Windows.Forms.RadioButton
        Me.RBNone = New System.Windows.Forms.RadioButton
        CType(Me.TRTests, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label4.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Location = New System.Drawing.Point(9, 9)
        Me.Label4.Name = "Label4"
        Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label4.Size = New System.Drawing.Size(96, 18)
        Me.Label4.TabIndex = 43
        Me.Label4.Text = "Name of Protocol:"
        '
        'EnName
        '
        Me.EnName.AcceptsReturn = True
        Me.EnName.BackColor = System.Drawing.SystemColors.Window
        Me.EnName.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.EnName.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EnName.ForeColor = System.Drawing.SystemColors.WindowText
        Me.EnName.Location = New System.Drawing.Point(103, 6)
        Me.EnName.MaxLength = 0
        Me.EnName.Name = "EnName"
        Me.EnName.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EnName.Size = New System.Drawing.Size(604, 20)
        Me.EnName.TabIndex = 0
        Me.EnName.Tag = "Name of Goal:"
        '
        'PBRight
        '
        Me.PBRight.BackColor = System.Drawing.SystemColors.Control
        Me.PBRight.BackgroundImage = My.Resources.Resources.select_test_E
        Me.PBRight.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PBRight.Cursor = System.Windows.Forms.Cursors.Default
        Me.PBRight.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PBRight.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PBRight.Location = New System.Drawing.Point(346, 115)
        Me.PBRight.Name = "PBRight"
        Me.PBRight.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PBRight.Size = New System.Drawing.Size(94, 32)
        Me.PBRight.TabIndex = 3
        Me.PBRight.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.PBRight.UseVisualStyleBackColor = False
        '
        'PBLeft
        '
        Me.PBLeft.BackColor = System.Drawing.SystemColors.Control
        Me.PBLeft.BackgroundImage = My.Resources.Resources.remove_test_E
        Me.PBLeft.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PBLeft.Cursor = System.Windows.Forms.Cursors.Default
        Me.PBLeft.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PBLeft.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PBLeft.Location = New System.Drawing.Point(346, 153)
        Me.PBLeft.Name = "PBLeft"
        Me.PBLeft.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PBLeft.Size = New System.Drawing.Size(94, 32)
        Me.PBLeft.TabIndex = 4
        Me.PBLeft.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.PBLeft.UseVisualStyleBackColor = False
        '
        'LBSelected
        '
        Me.LBSelected.BackColor = System.Drawing.SystemColors.Window
        Me.LBSelected.Cursor = System.Windows.Forms.Cursors.Default
        Me.LBSelected.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LBSelected.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LBSelected.ItemHeight = 14
        Me.LBSelected.Location = New System.Drawing.Point(446, 51)
        Me.LBSelected.Name = "LBSelected"
        Me.LBSelected.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LBSelected.Size = New System.Drawing.Size(229, 228)
        Me.LBSelected.TabIndex = 6
        '
        'PBUpTest
        '
        Me.PBUpTest.BackColor = System.Drawing.SystemColors.Control
        Me.PBUpTest.BackgroundImage = My.Resources.Resources.up_arrow
        Me.PBUpTest.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PBUpTest.Cursor = System.Windows.Forms.Cursors.Default
        Me.PBUpTest.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PBUpTest.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PBUpTest.Location = New System.Drawing.Point(414, 84)
        Me.PBUpTest.Name = "PBUpTest"
        Me.PBUpTest.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PBUpTest.Size = New System.Drawing.Size(26, 27)
        Me.PBUpTest.TabIndex = 2
        Me.PBUpTest.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.PBUpTest.UseVisualStyleBackColor = False
        '
        'PBDownTest
        '
        Me.PBDownTest.BackColor = System.Drawing.SystemColors.Control
        Me.PBDownTest.BackgroundImage = My.Resources.Resources.down_arrow
        Me.PBDownTest.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PBDownTest.Cursor = System.Windows.Forms.Cursors.Default
        Me.PBDownTest.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PBDownTest.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PBDownTest.Location = New System.Drawing.Point(414, 192)
        Me.PBDownTest.Name = "PBDownTest"
        Me.PBDownTest.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PBDownTest.Size = New System.Drawing.Size(26, 27)
        Me.PBDownTest.TabIndex = 5
        Me.PBDownTest.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.PBDownTest.UseVisualStyleBackColor = False
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(40, 30)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(269, 18)
        Me.Label1.TabIndex = 42
        Me.Label1.Text = "Select the test(s) to associate with the protocol."
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(443, 30)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.Size = New System.Drawing.Size(135, 18)
        Me.Label2.TabIndex = 41
        Me.Label2.Text = "Selected Tests"
        '
        'TRTests
        '
        Me.TRTests.AllowDrop = True
        Me.TRTests.ColumnSettings.AutoFitColumns = Infragistics.Win.UltraWinTree.AutoFitColumns.ResizeAllColumns
        Me.TRTests.ColumnSettings.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.None
        Me.TRTests.ColumnSettings.BorderStyleColumnHeader = Infragistics.Win.UIElementBorderStyle.None
        Me.TRTests.ColumnSettings.LabelPosition = Infragistics.Win.UltraWinTree.NodeLayoutLabelPosition.None
        Me.TRTests.FullRowSelect = True
        Me.TRTests.HideSelection = False
        Me.TRTests.ImageTransparentColor = System.Drawing.Color.Transparent
        Me.TRTests.Location = New System.Drawing.Point(43, 51)
        Me.TRTests.Name = "TRTests"
        Me.TRTests.NodeConnectorColor = System.Drawing.SystemColors.ControlDark
        Override2.SelectionType = Infragistics.Win.UltraWinTree.SelectType.None
        Me.TRTests.Override = Override2
        Me.TRTests.Size = New System.Drawing.Size(297, 228)
        Me.TRTests.TabIndex = 1
        '
        'PBHelp
        '
        Me.PBHelp.BackColor = System.Drawing.SystemColors.Control
        Me.PBHelp.BackgroundImage = My.Resources.Resources.help_A
        Me.PBHelp.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PBHelp.Cursor = System.Windows.Forms.Cursors.Default
        Me.PBHelp.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PBHelp.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PBHelp.Location = New System.Drawing.Point(414, 521)
        Me.PBHelp.Name = "PBHelp"
        Me.PBHelp.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PBHelp.Size = New System.Drawing.Size(66, 38)
        Me.PBHelp.TabIndex = 10
        Me.PBHelp.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.PBHelp.UseVisualStyleBackColor = False
        '
        'PBCancel
        '
        Me.PBCancel.BackColor = System.Drawing.SystemColors.Control
        Me.PBCancel.BackgroundImage = My.Resources.Resources.cancel_A
        Me.PBCancel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PBCancel.Cursor = System.Windows.Forms.Cursors.Default
        Me.PBCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.PBCancel.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PBCancel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PBCancel.Location = New System.Drawing.Point(326, 522)
        Me.PBCancel.Name = "PBCancel"
        Me.PBCancel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PBCancel.Size = New System.Drawing.Size(66, 38)
        Me.PBCancel.TabIndex = 9
        Me.PBCancel.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.PBCancel.UseVisualStyleBackColor = False
        '
        'PBOk
        '
        Me.PBOk.BackColor = System.Drawing.SystemColors.Control
        Me.PBOk.BackgroundImage = My.Resources.Resources.ok_A
        Me.PBOk.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PBOk.Cursor = System.Windows.Forms.Cursors.Default
        Me.PBOk.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PBOk.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PBOk.Location = New System.Drawing.Point(238, 522)
        Me.PBOk.Name = "PBOk"
        Me.PBOk.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PBOk.Size = New System.Drawing.Size(66, 38)
        Me.PBOk.TabIndex = 8
        Me.PBOk.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.PBOk.UseVisualStyleBackColor = False
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox1.Controls.Add(Me.PBCustomResults)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.EnNegative)
        Me.GroupBox1.Controls.Add(Me.EnPlus)
        Me.GroupBox1.Controls.Add(Me.EnDescription)
        Me.GroupBox1.Controls.Add(Me.LNegative)
        Me.GroupBox1.Controls.Add(Me.LPlus)
        Me.GroupBox1.Controls.Add(Me.LDescription)
        Me.GroupBox1.Controls.Add(Me.RBNormative)
        Me.GroupBox1.Controls.Add(Me.RBAge)
        Me.GroupBox1.Controls.Add(Me.RBAllTests)
        Me.GroupBox1.Controls.Add(Me.RBNone)
        Me.GroupBox1.Location = New System.Drawing.Point(2, 285)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(713, 230)
        Me.GroupBox1.TabIndex = 7
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Protocol Summary Report:"
        '
        'PBCustomResults
        '
        Me.PBCustomResults.BackColor = System.Drawing.SystemColors.Control
        Me.PBCustomResults.BackgroundImage = My.Resources.Resources.customresults_63x35
        Me.PBCustomResults.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PBCustomResults.Cursor = System.Windows.Forms.Cursors.Default
        Me.PBCustomResults.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PBCustomResults.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PBCustomResults.Location = New System.Drawing.Point(16, 185)
        Me.PBCustomResults.Name = "PBCustomResults"
        Me.PBCustomResults.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PBCustomResults.Size = New System.Drawing.Size(67, 39)
        Me.PBCustomResults.TabIndex = 51
        Me.PBCustomResults.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.PBCustomResults.UseVisualStyleBackColor = False
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label3.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(13, 16)
        Me.Label3.Name = "Label3"
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label3.Size = New System.Drawing.Size(692, 29)
        Me.Label3.TabIndex = 50
        Me.Label3.Text = resources.GetString("Label3.Text")
        '
        'EnNegative
        '
        Me.EnNegative.AcceptsReturn = True
        Me.EnNegative.BackColor = System.Drawing.SystemColors.Window
        Me.EnNegative.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.EnNegative.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EnNegative.ForeColor = System.Drawing.SystemColors.WindowText
        Me.EnNegative.Location = New System.Drawing.Point(125, 167)
        Me.EnNegative.MaxLength = 0
        Me.EnNegative.Multiline = True
        Me.EnNegative.Name = "EnNegative"
        Me.EnNegative.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EnNegative.Size = New System.Drawing.Size(580, 43)
        Me.EnNegative.TabIndex = 7
        Me.EnNegative.Tag = "Name of Goal:"
        '
        'EnPlus
        '
        Me.EnPlus.AcceptsReturn = True
        Me.EnPlus.BackColor = System.Drawing.SystemColors.Window
        Me.EnPlus.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.EnPlus.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EnPlus.ForeColor = System.Drawing.SystemColors.WindowText
        Me.EnPlus.Location = New System.Drawing.Point(125, 118)
        Me.EnPlus.MaxLength = 0
        Me.EnPlus.Multiline = True
        Me.EnPlus.Name = "EnPlus"
        Me.EnPlus.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EnPlus.Size = New System.Drawing.Size(580, 43)
        Me.EnPlus.TabIndex = 6
        Me.EnPlus.Tag = "Name of Goal:"
        '
        'EnDescription
        '
        Me.EnDescription.AcceptsReturn = True
        Me.EnDescription.BackColor = System.Drawing.SystemColors.Window
        Me.EnDescription.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.EnDescription.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EnDescription.ForeColor = System.Drawing.SystemColors.WindowText
        Me.EnDescription.Location = New System.Drawing.Point(125, 69)
        Me.EnDescription.MaxLength = 0
        Me.EnDescription.Multiline = True
        Me.EnDescription.Name = "EnDescription"
        Me.EnDescription.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EnDescription.Size = New System.Drawing.Size(580, 43)
        Me.EnDescription.TabIndex = 5
        Me.EnDescription.Tag = "Name of Goal:"
        '
        'LNegative
        '
        Me.LNegative.BackColor = System.Drawing.Color.Transparent
        Me.LNegative.Cursor = System.Windows.Forms.Cursors.Default
        Me.LNegative.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LNegative.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LNegative.Location = New System.Drawing.Point(6, 167)
        Me.LNegative.Name = "LNegative"
        Me.LNegative.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LNegative.Size = New System.Drawing.Size(118, 18)
        Me.LNegative.TabIndex = 46
        Me.LNegative.Text = "Encouragement Text:"
        Me.LNegative.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LPlus
        '
        Me.LPlus.BackColor = System.Drawing.Color.Transparent
        Me.LPlus.Cursor = System.Windows.Forms.Cursors.Default
        Me.LPlus.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LPlus.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LPlus.Location = New System.Drawing.Point(3, 116)
        Me.LPlus.Name = "LPlus"
        Me.LPlus.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LPlus.Size = New System.Drawing.Size(118, 18)
        Me.LPlus.TabIndex = 45
        Me.LPlus.Text = "Congratulatory Text:"
        Me.LPlus.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LDescription
        '
        Me.LDescription.BackColor = System.Drawing.Color.Transparent
        Me.LDescription.Cursor = System.Windows.Forms.Cursors.Default
        Me.LDescription.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LDescription.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LDescription.Location = New System.Drawing.Point(3, 69)
        Me.LDescription.Name = "LDescription"
        Me.LDescription.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LDescription.Size = New System.Drawing.Size(118, 18)
        Me.LDescription.TabIndex = 44
        Me.LDescription.Text = "Protocol Description:"
        Me.LDescription.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'RBNormative
        '
        Me.RBNormative.AutoSize = True
        Me.RBNormative.Location = New System.Drawing.Point(423, 48)
        Me.RBNormative.Name = "RBNormative"
        Me.RBNormative.Size = New System.Drawing.Size(272, 17)
        Me.RBNormative.TabIndex = 4
        Me.RBNormative.TabStop = True
        Me.RBNormative.Text = "Summary of All Tests with Normative Value Summary"
        Me.RBNormative.UseVisualStyleBackColor = True
        '
        'RBAge
        '
        Me.RBAge.AutoSize = True
        Me.RBAge.Location = New System.Drawing.Point(202, 48)
        Me.RBAge.Name = "RBAge"
        Me.RBAge.Size = New System.Drawing.Size(213, 17)
        Me.RBAge.TabIndex = 3
        Me.RBAge.TabStop = True
        Me.RBAge.Text = "Summary of All Tests with Age Summary"
        Me.RBAge.UseVisualStyleBackColor = True
        '
        'RBAllTests
        '
        Me.RBAllTests.AutoSize = True
        Me.RBAllTests.Location = New System.Drawing.Point(73, 48)
        Me.RBAllTests.Name = "RBAllTests"
        Me.RBAllTests.Size = New System.Drawing.Size(123, 17)
        Me.RBAllTests.TabIndex = 2
        Me.RBAllTests.TabStop = True
        Me.RBAllTests.Text = "Summary of All Tests"
        Me.RBAllTests.UseVisualStyleBackColor = True
        '
        'RBNone
        '
        Me.RBNone.AutoSize = True
        Me.RBNone.Location = New System.Drawing.Point(16, 48)
        Me.RBNone.Name = "RBNone"
        Me.RBNone.Size = New System.Drawing.Size(51, 17)
        Me.RBNone.TabIndex = 1
        Me.RBNone.TabStop = True
        Me.RBNone.Text = "None"
        Me.RBNone.UseVisualStyleBackColor = True
        '
        'FmAddProtocol
        '
        Me.AcceptButton = Me.PBOk
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(165, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(165, Byte), Integer))
        Me.CancelButton = Me.PBCancel
        Me.ClientSize = New System.Drawing.Size(719, 562)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.PBHelp)
        Me.Controls.Add(Me.PBCancel)
        Me.Controls.Add(Me.PBOk)
        Me.Controls.Add(Me.TRTests)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.EnName)
        Me.Controls.Add(Me.PBRight)
        Me.Controls.Add(Me.PBLeft)
        Me.Controls.Add(Me.LBSelected)
        Me.Controls.Add(Me.PBUpTest)
        Me.Controls.Add(Me.PBDownTest)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label2)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FmAddProtocol"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Add Test Protocol"
        CType(Me.TRTests, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Public WithEvents Label4 As System.Windows.Forms.Label
    Public WithEvents EnName As System.Windows.Forms.TextBox
    Public WithEvents PBRight As System.Windows.Forms.Button
    Public WithEvents PBLeft As System.Windows.Forms.Button
    Public WithEvents LBSelected As System.Windows.Forms.ListBox
    Public WithEvents PBUpTest As System.Windows.Forms.Button
    Public WithEvents PBDownTest As System.Windows.Forms.Button
    Public WithEvents Label1 As System.Windows.Forms.Label
    Public WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TRTests As Infragistics.Win.UltraWinTree.UltraTree
    Public WithEvents PBHelp As System.Windows.Forms.Button
    Public WithEvents PBCancel As System.Windows.Forms.Button
    Public WithEvents PBOk As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents RBAllTests As System.Windows.Forms.RadioButton
    Friend WithEvents RBNone As System.Windows.Forms.RadioButton
    Friend WithEvents RBNormative As System.Windows.Forms.RadioButton
    Friend WithEvents RBAge As System.Windows.Forms.RadioButton
    Public WithEvents LNegative As System.Windows.Forms.Label
    Public WithEvents LPlus As System.Windows.Forms.Label
    Public WithEvents LDescription As System.Windows.Forms.Label
    Public WithEvents EnDescription As System.Windows.Forms.TextBox
    Public WithEvents EnNegative As System.Windows.Forms.TextBox
    Public WithEvents EnPlus As System.Windows.Forms.TextBox
    Public WithEvents Label3 As System.Windows.Forms.Label
    Public WithEvents PBCustomResults As System.Windows.Forms.Button
End Class
