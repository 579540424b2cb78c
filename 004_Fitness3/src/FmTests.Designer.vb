Partial Class FmTests
#Region "Windows Form Designer generated code "
	Public Sub New()
		MyBase.New()
		'This call is required by the Windows Form Designer.
		InitializeComponent()
	End Sub
	'Form overrides dispose to clean up the component list.
	Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		If Disposing Then
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(Disposing)
	End Sub
	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer
    Public WithEvents EnGoal As System.Windows.Forms.TextBox
    Public WithEvents LBTests As System.Windows.Forms.ListBox
	Public WithEvents Frame2 As System.Windows.Forms.GroupBox
	Public WithEvents PBAddTest As System.Windows.Forms.Button
    Public WithEvents PBEditTest As System.Windows.Forms.Button
    Public WithEvents PBDeleteTest As System.Windows.Forms.Button
    Public WithEvents PBCopy As System.Windows.Forms.Button
    Public WithEvents PBHelp As System.Windows.Forms.Button
    Public WithEvents PBCancel As System.Windows.Forms.Button
    Public WithEvents PBOk As System.Windows.Forms.Button
    Public WithEvents PBRight As System.Windows.Forms.Button
    Public WithEvents PBLeft As System.Windows.Forms.Button
	Public WithEvents LBSelected As System.Windows.Forms.ListBox
    Public WithEvents PBUpTest As System.Windows.Forms.Button
    Public WithEvents PBDownTest As System.Windows.Forms.Button
    Public WithEvents Label1 As System.Windows.Forms.Label
    Public WithEvents Label2 As System.Windows.Forms.Label
    Public WithEvents Label3 As System.Windows.Forms.Label
    Public WithEvents Label4 As System.Windows.Forms.Label
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    Private Sub InitializeComponent()
        Me.EnGoal = New System.Windows.Forms.TextBox
        Me.LBTests = New System.Windows.Forms.ListBox
        Me.Frame2 = New System.Windows.Forms.GroupBox
        Me.PBAddTest = New System.Windows.Forms.Button
        Me.PBEditTest = New System.Windows.Forms.Button
        Me.PBDeleteTest = New System.Windows.Forms.Button
        Me.PBCopy = New System.Windows.Forms.Button
        Me.PBHelp = New System.Windows.Forms.Button
        Me.PBCancel = New System.Windows.Forms.Button
        Me.PBOk = New System.Windows.Forms.Button
        Me.PBRight = New System.Windows.Forms.Button
        Me.PBLeft = New System.Windows.Forms.Button
        Me.LBSelected = New System.Windows.Forms.ListBox
        Me.PBUpTest = New System.Windows.Forms.Button
        Me.PBDownTest = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Frame2.SuspendLayout()
        Me.SuspendLayout()
        '
        'EnGoal
        '
        Me.EnGoal.AcceptsReturn = True
        Me.EnGoal.BackColor = System.Drawing.SystemColors.Window
        Me.EnGoal.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.EnGoal.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EnGoal.ForeColor = System.Drawing.SystemColors.WindowText
        Me.EnGoal.Location = New System.Drawing.Point(86, 38)
        Me.EnGoal.MaxLength = 0
        Me.EnGoal.Name = "EnGoal"
        Me.EnGoal.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EnGoal.Size = New System.Drawing.Size(483, 20)
        Me.EnGoal.TabIndex = 0
        Me.EnGoal.Tag = "Name of Goal:"
        '
        'LBTests
        '
        Me.LBTests.BackColor = System.Drawing.SystemColors.Window
        Me.LBTests.Cursor = System.Windows.Forms.Cursors.Default
        Me.LBTests.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LBTests.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LBTests.ItemHeight = 14
        Me.LBTests.Location = New System.Drawing.Point(12, 80)
        Me.LBTests.Name = "LBTests"
        Me.LBTests.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LBTests.Size = New System.Drawing.Size(212, 270)
        Me.LBTests.TabIndex = 1
        '
        'Frame2
        '
        Me.Frame2.BackColor = System.Drawing.Color.Transparent
        Me.Frame2.Controls.Add(Me.PBAddTest)
        Me.Frame2.Controls.Add(Me.PBEditTest)
        Me.Frame2.Controls.Add(Me.PBDeleteTest)
        Me.Frame2.Controls.Add(Me.PBCopy)
        Me.Frame2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame2.Location = New System.Drawing.Point(244, 234)
        Me.Frame2.Name = "Frame2"
        Me.Frame2.Padding = New System.Windows.Forms.Padding(0)
        Me.Frame2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame2.Size = New System.Drawing.Size(327, 64)
        Me.Frame2.TabIndex = 7
        Me.Frame2.TabStop = False
        Me.Frame2.Text = "Tests:"
        '
        'PBAddTest
        '
        Me.PBAddTest.BackColor = System.Drawing.SystemColors.Control
        Me.PBAddTest.BackgroundImage = My.Resources.Resources.add_A
        Me.PBAddTest.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PBAddTest.Cursor = System.Windows.Forms.Cursors.Default
        Me.PBAddTest.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PBAddTest.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PBAddTest.Location = New System.Drawing.Point(6, 17)
        Me.PBAddTest.Name = "PBAddTest"
        Me.PBAddTest.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PBAddTest.Size = New System.Drawing.Size(66, 38)
        Me.PBAddTest.TabIndex = 0
        Me.PBAddTest.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.PBAddTest.UseVisualStyleBackColor = False
        '
        'PBEditTest
        '
        Me.PBEditTest.BackColor = System.Drawing.SystemColors.Control
        Me.PBEditTest.BackgroundImage = My.Resources.Resources.edit_A
        Me.PBEditTest.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PBEditTest.Cursor = System.Windows.Forms.Cursors.Default
        Me.PBEditTest.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PBEditTest.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PBEditTest.Location = New System.Drawing.Point(87, 17)
        Me.PBEditTest.Name = "PBEditTest"
        Me.PBEditTest.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PBEditTest.Size = New System.Drawing.Size(66, 38)
        Me.PBEditTest.TabIndex = 1
        Me.PBEditTest.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.PBEditTest.UseVisualStyleBackColor = False
        '
        'PBDeleteTest
        '
        Me.PBDeleteTest.BackColor = System.Drawing.SystemColors.Control
        Me.PBDeleteTest.BackgroundImage = My.Resources.Resources.delete_A
        Me.PBDeleteTest.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PBDeleteTest.Cursor = System.Windows.Forms.Cursors.Default
        Me.PBDeleteTest.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PBDeleteTest.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PBDeleteTest.Location = New System.Drawing.Point(247, 17)
        Me.PBDeleteTest.Name = "PBDeleteTest"
        Me.PBDeleteTest.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PBDeleteTest.Size = New System.Drawing.Size(66, 38)
        Me.PBDeleteTest.TabIndex = 3
        Me.PBDeleteTest.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.PBDeleteTest.UseVisualStyleBackColor = False
        '
        'PBCopy
        '
        Me.PBCopy.BackColor = System.Drawing.SystemColors.Control
        Me.PBCopy.BackgroundImage = My.Resources.Resources.copy_A
        Me.PBCopy.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PBCopy.Cursor = System.Windows.Forms.Cursors.Default
        Me.PBCopy.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PBCopy.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PBCopy.Location = New System.Drawing.Point(167, 17)
        Me.PBCopy.Name = "PBCopy"
        Me.PBCopy.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PBCopy.Size = New System.Drawing.Size(66, 38)
        Me.PBCopy.TabIndex = 2
        Me.PBCopy.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.PBCopy.UseVisualStyleBackColor = False
        '
        'PBHelp
        '
        Me.PBHelp.BackColor = System.Drawing.SystemColors.Control
        Me.PBHelp.BackgroundImage = My.Resources.Resources.help_A
        Me.PBHelp.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PBHelp.Cursor = System.Windows.Forms.Cursors.Default
        Me.PBHelp.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PBHelp.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PBHelp.Location = New System.Drawing.Point(448, 311)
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
        Me.PBCancel.Location = New System.Drawing.Point(360, 312)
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
        Me.PBOk.Location = New System.Drawing.Point(272, 312)
        Me.PBOk.Name = "PBOk"
        Me.PBOk.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PBOk.Size = New System.Drawing.Size(66, 38)
        Me.PBOk.TabIndex = 8
        Me.PBOk.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.PBOk.UseVisualStyleBackColor = False
        '
        'PBRight
        '
        Me.PBRight.BackColor = System.Drawing.SystemColors.Control
        Me.PBRight.BackgroundImage = My.Resources.Resources.select_test_E
        Me.PBRight.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PBRight.Cursor = System.Windows.Forms.Cursors.Default
        Me.PBRight.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PBRight.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PBRight.Location = New System.Drawing.Point(235, 113)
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
        Me.PBLeft.Location = New System.Drawing.Point(235, 151)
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
        Me.LBSelected.Location = New System.Drawing.Point(336, 78)
        Me.LBSelected.Name = "LBSelected"
        Me.LBSelected.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LBSelected.Size = New System.Drawing.Size(229, 144)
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
        Me.PBUpTest.Location = New System.Drawing.Point(303, 82)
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
        Me.PBDownTest.Location = New System.Drawing.Point(303, 190)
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
        Me.Label1.Location = New System.Drawing.Point(10, 63)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(243, 18)
        Me.Label1.TabIndex = 31
        Me.Label1.Text = "Select the test(s) to associate with the goal."
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(335, 62)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.Size = New System.Drawing.Size(135, 18)
        Me.Label2.TabIndex = 30
        Me.Label2.Text = "Tests Related to Goal:"
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label3.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(5, 5)
        Me.Label3.Name = "Label3"
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label3.Size = New System.Drawing.Size(552, 30)
        Me.Label3.TabIndex = 29
        Me.Label3.Text = "Enter the name of the goal and select one or more tests.  All goals must be achie" & _
            "vable. Tests measure if a goal has been achieved.  All goals must have at least o" & _
            "ne test associated."
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label4.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Location = New System.Drawing.Point(-2, 41)
        Me.Label4.Name = "Label4"
        Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label4.Size = New System.Drawing.Size(82, 18)
        Me.Label4.TabIndex = 32
        Me.Label4.Text = "Name of Goal:"
        '
        'FmTests
        '
        Me.AcceptButton = Me.PBOk
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(165, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(165, Byte), Integer))
        Me.CancelButton = Me.PBCancel
        Me.ClientSize = New System.Drawing.Size(587, 362)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.EnGoal)
        Me.Controls.Add(Me.LBTests)
        Me.Controls.Add(Me.Frame2)
        Me.Controls.Add(Me.PBHelp)
        Me.Controls.Add(Me.PBCancel)
        Me.Controls.Add(Me.PBOk)
        Me.Controls.Add(Me.PBRight)
        Me.Controls.Add(Me.PBLeft)
        Me.Controls.Add(Me.LBSelected)
        Me.Controls.Add(Me.PBUpTest)
        Me.Controls.Add(Me.PBDownTest)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label3)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FmTests"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Edit Goal"
        Me.Frame2.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
#End Region 
End Class
