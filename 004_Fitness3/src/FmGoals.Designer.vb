Partial Class FmGoals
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
	Friend WithEvents TRGoals As Infragistics.Win.UltraWinTree.UltraTree
	Friend WithEvents TRExercise As Infragistics.Win.UltraWinTree.UltraTree
	Public WithEvents Frame1 As System.Windows.Forms.GroupBox
	Public WithEvents PBAddGoal As System.Windows.Forms.Button
	Public WithEvents PBEditGoal As System.Windows.Forms.Button
	Public WithEvents PBDeleteGoal As System.Windows.Forms.Button
	Public WithEvents PBHelp As System.Windows.Forms.Button
	Public WithEvents PBCancel As System.Windows.Forms.Button
	Public WithEvents PBOk As System.Windows.Forms.Button
	Public WithEvents LBTests As System.Windows.Forms.ListBox
	Public WithEvents Frame2 As System.Windows.Forms.GroupBox
	Public WithEvents PBDeleteTest As System.Windows.Forms.Button
	Public WithEvents PBEditTest As System.Windows.Forms.Button
	Public WithEvents PBAddTest As System.Windows.Forms.Button
	Public WithEvents Frame3 As System.Windows.Forms.GroupBox
	Public WithEvents PBAddExercise As System.Windows.Forms.Button
	Public WithEvents PBEditExercise As System.Windows.Forms.Button
	Public WithEvents PBDeleteExercise As System.Windows.Forms.Button
	Public WithEvents PBViewAlternatives As System.Windows.Forms.Button
	Public WithEvents PBUpTest As System.Windows.Forms.Button
	Public WithEvents PBDownTest As System.Windows.Forms.Button
	Public WithEvents PBUpExercise As System.Windows.Forms.Button
	Public WithEvents PBDownExercise As System.Windows.Forms.Button
	Public WithEvents Label1 As System.Windows.Forms.Label
	Public WithEvents Label3 As System.Windows.Forms.Label
	Public WithEvents Label6 As System.Windows.Forms.Label
	Public WithEvents Label4 As System.Windows.Forms.Label
	Public WithEvents Label5 As System.Windows.Forms.Label
	Public WithEvents Label7 As System.Windows.Forms.Label
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	Private Sub InitializeComponent()
        Dim TreeLook As Infragistics.Win.UltraWinTree.Override = New Infragistics.Win.UltraWinTree.Override()
        Dim Override1 As Infragistics.Win.UltraWinTree.Override = New Infragistics.Win.UltraWinTree.Override()
        Me.Frame1 = New System.Windows.Forms.GroupBox()
        Me.PBAddGoal = New System.Windows.Forms.Button()
        Me.PBEditGoal = New System.Windows.Forms.Button()
        Me.PBDeleteGoal = New System.Windows.Forms.Button()
        Me.PBHelp = New System.Windows.Forms.Button()
        Me.PBCancel = New System.Windows.Forms.Button()
        Me.PBOk = New System.Windows.Forms.Button()
        Me.LBTests = New System.Windows.Forms.ListBox()
        Me.Frame2 = New System.Windows.Forms.GroupBox()
        Me.PBDeleteTest = New System.Windows.Forms.Button()
        Me.PBEditTest = New System.Windows.Forms.Button()
        Me.PBAddTest = New System.Windows.Forms.Button()
        Me.Frame3 = New System.Windows.Forms.GroupBox()
        Me.PBAddExercise = New System.Windows.Forms.Button()
        Me.PBEditExercise = New System.Windows.Forms.Button()
        Me.PBDeleteExercise = New System.Windows.Forms.Button()
        Me.PBViewAlternatives = New System.Windows.Forms.Button()
        Me.PBUpTest = New System.Windows.Forms.Button()
        Me.PBDownTest = New System.Windows.Forms.Button()
        Me.PBUpExercise = New System.Windows.Forms.Button()
        Me.PBDownExercise = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.TRGoals = New Infragistics.Win.UltraWinTree.UltraTree()
        Me.TRExercise = New Infragistics.Win.UltraWinTree.UltraTree()
        Me.Frame1.SuspendLayout()
        Me.Frame2.SuspendLayout()
        Me.Frame3.SuspendLayout()
        CType(Me.TRGoals, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TRExercise, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Frame1
        '
        Me.Frame1.BackColor = System.Drawing.Color.Transparent
        Me.Frame1.Controls.Add(Me.PBAddGoal)
        Me.Frame1.Controls.Add(Me.PBEditGoal)
        Me.Frame1.Controls.Add(Me.PBDeleteGoal)
        Me.Frame1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame1.Location = New System.Drawing.Point(13, 356)
        Me.Frame1.Name = "Frame1"
        Me.Frame1.Padding = New System.Windows.Forms.Padding(0)
        Me.Frame1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame1.Size = New System.Drawing.Size(227, 65)
        Me.Frame1.TabIndex = 1
        Me.Frame1.TabStop = False
        Me.Frame1.Text = "Goals:"
        '
        'PBAddGoal
        '
        Me.PBAddGoal.BackColor = System.Drawing.SystemColors.Control
        Me.PBAddGoal.BackgroundImage = My.Resources.Resources.add_A
        Me.PBAddGoal.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PBAddGoal.Cursor = System.Windows.Forms.Cursors.Default
        Me.PBAddGoal.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PBAddGoal.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PBAddGoal.Location = New System.Drawing.Point(8, 16)
        Me.PBAddGoal.Name = "PBAddGoal"
        Me.PBAddGoal.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PBAddGoal.Size = New System.Drawing.Size(66, 38)
        Me.PBAddGoal.TabIndex = 0
        Me.PBAddGoal.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.PBAddGoal.UseVisualStyleBackColor = False
        '
        'PBEditGoal
        '
        Me.PBEditGoal.BackColor = System.Drawing.SystemColors.Control
        Me.PBEditGoal.BackgroundImage = My.Resources.Resources.edit_A
        Me.PBEditGoal.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PBEditGoal.Cursor = System.Windows.Forms.Cursors.Default
        Me.PBEditGoal.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PBEditGoal.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PBEditGoal.Location = New System.Drawing.Point(78, 16)
        Me.PBEditGoal.Name = "PBEditGoal"
        Me.PBEditGoal.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PBEditGoal.Size = New System.Drawing.Size(66, 38)
        Me.PBEditGoal.TabIndex = 1
        Me.PBEditGoal.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.PBEditGoal.UseVisualStyleBackColor = False
        '
        'PBDeleteGoal
        '
        Me.PBDeleteGoal.BackColor = System.Drawing.SystemColors.Control
        Me.PBDeleteGoal.BackgroundImage = My.Resources.Resources.delete_A
        Me.PBDeleteGoal.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PBDeleteGoal.Cursor = System.Windows.Forms.Cursors.Default
        Me.PBDeleteGoal.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PBDeleteGoal.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PBDeleteGoal.Location = New System.Drawing.Point(148, 16)
        Me.PBDeleteGoal.Name = "PBDeleteGoal"
        Me.PBDeleteGoal.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PBDeleteGoal.Size = New System.Drawing.Size(66, 38)
        Me.PBDeleteGoal.TabIndex = 2
        Me.PBDeleteGoal.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.PBDeleteGoal.UseVisualStyleBackColor = False
        '
        'PBHelp
        '
        Me.PBHelp.BackColor = System.Drawing.SystemColors.Control
        Me.PBHelp.BackgroundImage = My.Resources.Resources.help_A
        Me.PBHelp.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PBHelp.Cursor = System.Windows.Forms.Cursors.Default
        Me.PBHelp.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PBHelp.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PBHelp.Location = New System.Drawing.Point(374, 430)
        Me.PBHelp.Name = "PBHelp"
        Me.PBHelp.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PBHelp.Size = New System.Drawing.Size(66, 38)
        Me.PBHelp.TabIndex = 12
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
        Me.PBCancel.Location = New System.Drawing.Point(287, 430)
        Me.PBCancel.Name = "PBCancel"
        Me.PBCancel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PBCancel.Size = New System.Drawing.Size(66, 38)
        Me.PBCancel.TabIndex = 11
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
        Me.PBOk.Location = New System.Drawing.Point(198, 430)
        Me.PBOk.Name = "PBOk"
        Me.PBOk.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PBOk.Size = New System.Drawing.Size(66, 38)
        Me.PBOk.TabIndex = 10
        Me.PBOk.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.PBOk.UseVisualStyleBackColor = False
        '
        'LBTests
        '
        Me.LBTests.BackColor = System.Drawing.SystemColors.Window
        Me.LBTests.Cursor = System.Windows.Forms.Cursors.Default
        Me.LBTests.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LBTests.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LBTests.ItemHeight = 14
        Me.LBTests.Location = New System.Drawing.Point(334, 23)
        Me.LBTests.Name = "LBTests"
        Me.LBTests.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LBTests.Size = New System.Drawing.Size(231, 116)
        Me.LBTests.TabIndex = 2
        '
        'Frame2
        '
        Me.Frame2.BackColor = System.Drawing.Color.Transparent
        Me.Frame2.Controls.Add(Me.PBDeleteTest)
        Me.Frame2.Controls.Add(Me.PBEditTest)
        Me.Frame2.Controls.Add(Me.PBAddTest)
        Me.Frame2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame2.Location = New System.Drawing.Point(334, 145)
        Me.Frame2.Name = "Frame2"
        Me.Frame2.Padding = New System.Windows.Forms.Padding(0)
        Me.Frame2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame2.Size = New System.Drawing.Size(224, 64)
        Me.Frame2.TabIndex = 5
        Me.Frame2.TabStop = False
        Me.Frame2.Text = "Tests:"
        '
        'PBDeleteTest
        '
        Me.PBDeleteTest.BackColor = System.Drawing.SystemColors.Control
        Me.PBDeleteTest.BackgroundImage = My.Resources.Resources.remove_A
        Me.PBDeleteTest.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PBDeleteTest.Cursor = System.Windows.Forms.Cursors.Default
        Me.PBDeleteTest.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PBDeleteTest.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PBDeleteTest.Location = New System.Drawing.Point(150, 16)
        Me.PBDeleteTest.Name = "PBDeleteTest"
        Me.PBDeleteTest.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PBDeleteTest.Size = New System.Drawing.Size(66, 38)
        Me.PBDeleteTest.TabIndex = 2
        Me.PBDeleteTest.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.PBDeleteTest.UseVisualStyleBackColor = False
        '
        'PBEditTest
        '
        Me.PBEditTest.BackColor = System.Drawing.SystemColors.Control
        Me.PBEditTest.BackgroundImage = My.Resources.Resources.edit_A
        Me.PBEditTest.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PBEditTest.Cursor = System.Windows.Forms.Cursors.Default
        Me.PBEditTest.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PBEditTest.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PBEditTest.Location = New System.Drawing.Point(79, 16)
        Me.PBEditTest.Name = "PBEditTest"
        Me.PBEditTest.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PBEditTest.Size = New System.Drawing.Size(66, 38)
        Me.PBEditTest.TabIndex = 1
        Me.PBEditTest.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.PBEditTest.UseVisualStyleBackColor = False
        '
        'PBAddTest
        '
        Me.PBAddTest.BackColor = System.Drawing.SystemColors.Control
        Me.PBAddTest.BackgroundImage = My.Resources.Resources.add_A
        Me.PBAddTest.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PBAddTest.Cursor = System.Windows.Forms.Cursors.Default
        Me.PBAddTest.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PBAddTest.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PBAddTest.Location = New System.Drawing.Point(9, 16)
        Me.PBAddTest.Name = "PBAddTest"
        Me.PBAddTest.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PBAddTest.Size = New System.Drawing.Size(66, 38)
        Me.PBAddTest.TabIndex = 0
        Me.PBAddTest.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.PBAddTest.UseVisualStyleBackColor = False
        '
        'Frame3
        '
        Me.Frame3.BackColor = System.Drawing.Color.Transparent
        Me.Frame3.Controls.Add(Me.PBAddExercise)
        Me.Frame3.Controls.Add(Me.PBEditExercise)
        Me.Frame3.Controls.Add(Me.PBDeleteExercise)
        Me.Frame3.Controls.Add(Me.PBViewAlternatives)
        Me.Frame3.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame3.Location = New System.Drawing.Point(322, 353)
        Me.Frame3.Name = "Frame3"
        Me.Frame3.Padding = New System.Windows.Forms.Padding(0)
        Me.Frame3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame3.Size = New System.Drawing.Size(310, 62)
        Me.Frame3.TabIndex = 9
        Me.Frame3.TabStop = False
        Me.Frame3.Text = "Exercises:"
        '
        'PBAddExercise
        '
        Me.PBAddExercise.BackColor = System.Drawing.SystemColors.Control
        Me.PBAddExercise.BackgroundImage = My.Resources.Resources.add_A
        Me.PBAddExercise.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PBAddExercise.Cursor = System.Windows.Forms.Cursors.Default
        Me.PBAddExercise.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PBAddExercise.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PBAddExercise.Location = New System.Drawing.Point(9, 16)
        Me.PBAddExercise.Name = "PBAddExercise"
        Me.PBAddExercise.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PBAddExercise.Size = New System.Drawing.Size(66, 38)
        Me.PBAddExercise.TabIndex = 0
        Me.PBAddExercise.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.PBAddExercise.UseVisualStyleBackColor = False
        '
        'PBEditExercise
        '
        Me.PBEditExercise.BackColor = System.Drawing.SystemColors.Control
        Me.PBEditExercise.BackgroundImage = My.Resources.Resources.edit_A
        Me.PBEditExercise.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PBEditExercise.Cursor = System.Windows.Forms.Cursors.Default
        Me.PBEditExercise.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PBEditExercise.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PBEditExercise.Location = New System.Drawing.Point(85, 16)
        Me.PBEditExercise.Name = "PBEditExercise"
        Me.PBEditExercise.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PBEditExercise.Size = New System.Drawing.Size(66, 38)
        Me.PBEditExercise.TabIndex = 1
        Me.PBEditExercise.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.PBEditExercise.UseVisualStyleBackColor = False
        '
        'PBDeleteExercise
        '
        Me.PBDeleteExercise.BackColor = System.Drawing.SystemColors.Control
        Me.PBDeleteExercise.BackgroundImage = My.Resources.Resources.remove_A
        Me.PBDeleteExercise.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PBDeleteExercise.Cursor = System.Windows.Forms.Cursors.Default
        Me.PBDeleteExercise.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PBDeleteExercise.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PBDeleteExercise.Location = New System.Drawing.Point(160, 16)
        Me.PBDeleteExercise.Name = "PBDeleteExercise"
        Me.PBDeleteExercise.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PBDeleteExercise.Size = New System.Drawing.Size(66, 38)
        Me.PBDeleteExercise.TabIndex = 2
        Me.PBDeleteExercise.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.PBDeleteExercise.UseVisualStyleBackColor = False
        '
        'PBViewAlternatives
        '
        Me.PBViewAlternatives.BackColor = System.Drawing.SystemColors.Control
        Me.PBViewAlternatives.BackgroundImage = My.Resources.Resources.view_alternatives_A
        Me.PBViewAlternatives.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PBViewAlternatives.Cursor = System.Windows.Forms.Cursors.Default
        Me.PBViewAlternatives.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PBViewAlternatives.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PBViewAlternatives.Location = New System.Drawing.Point(234, 16)
        Me.PBViewAlternatives.Name = "PBViewAlternatives"
        Me.PBViewAlternatives.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PBViewAlternatives.Size = New System.Drawing.Size(66, 38)
        Me.PBViewAlternatives.TabIndex = 3
        Me.PBViewAlternatives.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.PBViewAlternatives.UseVisualStyleBackColor = False
        '
        'PBUpTest
        '
        Me.PBUpTest.BackColor = System.Drawing.SystemColors.Control
        Me.PBUpTest.BackgroundImage = My.Resources.Resources.up_arrow
        Me.PBUpTest.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PBUpTest.Cursor = System.Windows.Forms.Cursors.Default
        Me.PBUpTest.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PBUpTest.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PBUpTest.Location = New System.Drawing.Point(569, 46)
        Me.PBUpTest.Name = "PBUpTest"
        Me.PBUpTest.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PBUpTest.Size = New System.Drawing.Size(26, 27)
        Me.PBUpTest.TabIndex = 3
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
        Me.PBDownTest.Location = New System.Drawing.Point(569, 81)
        Me.PBDownTest.Name = "PBDownTest"
        Me.PBDownTest.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PBDownTest.Size = New System.Drawing.Size(26, 27)
        Me.PBDownTest.TabIndex = 4
        Me.PBDownTest.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.PBDownTest.UseVisualStyleBackColor = False
        '
        'PBUpExercise
        '
        Me.PBUpExercise.BackColor = System.Drawing.SystemColors.Control
        Me.PBUpExercise.BackgroundImage = My.Resources.Resources.up_arrow
        Me.PBUpExercise.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PBUpExercise.Cursor = System.Windows.Forms.Cursors.Default
        Me.PBUpExercise.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PBUpExercise.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PBUpExercise.Location = New System.Drawing.Point(569, 260)
        Me.PBUpExercise.Name = "PBUpExercise"
        Me.PBUpExercise.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PBUpExercise.Size = New System.Drawing.Size(26, 27)
        Me.PBUpExercise.TabIndex = 7
        Me.PBUpExercise.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.PBUpExercise.UseVisualStyleBackColor = False
        '
        'PBDownExercise
        '
        Me.PBDownExercise.BackColor = System.Drawing.SystemColors.Control
        Me.PBDownExercise.BackgroundImage = My.Resources.Resources.down_arrow
        Me.PBDownExercise.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PBDownExercise.Cursor = System.Windows.Forms.Cursors.Default
        Me.PBDownExercise.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PBDownExercise.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PBDownExercise.Location = New System.Drawing.Point(569, 292)
        Me.PBDownExercise.Name = "PBDownExercise"
        Me.PBDownExercise.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PBDownExercise.Size = New System.Drawing.Size(26, 27)
        Me.PBDownExercise.TabIndex = 8
        Me.PBDownExercise.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.PBDownExercise.UseVisualStyleBackColor = False
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Red
        Me.Label1.Location = New System.Drawing.Point(21, 328)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(238, 27)
        Me.Label1.TabIndex = 43
        Me.Label1.Text = "* Red indicates that the Goal has no Exercises associated with it."
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label3.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(331, 3)
        Me.Label3.Name = "Label3"
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label3.Size = New System.Drawing.Size(111, 17)
        Me.Label3.TabIndex = 42
        Me.Label3.Text = "Associated Tests:"
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label6.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label6.Location = New System.Drawing.Point(362, 339)
        Me.Label6.Name = "Label6"
        Me.Label6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label6.Size = New System.Drawing.Size(248, 11)
        Me.Label6.TabIndex = 39
        Me.Label6.Text = "Exercises have Alternative Exercises."
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label4.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Location = New System.Drawing.Point(331, 212)
        Me.Label4.Name = "Label4"
        Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label4.Size = New System.Drawing.Size(155, 17)
        Me.Label4.TabIndex = 41
        Me.Label4.Text = "Associated Exercises:"
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label5.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5.Location = New System.Drawing.Point(331, 338)
        Me.Label5.Name = "Label5"
        Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label5.Size = New System.Drawing.Size(38, 17)
        Me.Label5.TabIndex = 40
        Me.Label5.Text = "Bold"
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label7.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label7.Location = New System.Drawing.Point(5, 3)
        Me.Label7.Name = "Label7"
        Me.Label7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label7.Size = New System.Drawing.Size(322, 18)
        Me.Label7.TabIndex = 38
        '
        'TRGoals
        '
        Me.TRGoals.AllowDrop = True
        Me.TRGoals.ColumnSettings.AutoFitColumns = Infragistics.Win.UltraWinTree.AutoFitColumns.ResizeAllColumns
        Me.TRGoals.ColumnSettings.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.None
        Me.TRGoals.ColumnSettings.BorderStyleColumnHeader = Infragistics.Win.UIElementBorderStyle.None
        Me.TRGoals.ColumnSettings.LabelPosition = Infragistics.Win.UltraWinTree.NodeLayoutLabelPosition.None
        Me.TRGoals.FullRowSelect = True
        Me.TRGoals.HideSelection = False
        Me.TRGoals.ImageTransparentColor = System.Drawing.Color.Transparent
        Me.TRGoals.Location = New System.Drawing.Point(1, 12)
        Me.TRGoals.Name = "TRGoals"
        Me.TRGoals.NodeConnectorColor = System.Drawing.SystemColors.ControlDark
        Me.TRGoals.NodeConnectorStyle = Infragistics.Win.UltraWinTree.NodeConnectorStyle.None
        TreeLook.SelectionType = Infragistics.Win.UltraWinTree.SelectType.None
        Me.TRGoals.Override = TreeLook
        Me.TRGoals.ShowLines = False
        Me.TRGoals.ShowRootLines = False
        Me.TRGoals.Size = New System.Drawing.Size(299, 312)
        Me.TRGoals.TabIndex = 0
        '
        'TRExercise
        '
        Me.TRExercise.AllowDrop = True
        Me.TRExercise.ColumnSettings.AutoFitColumns = Infragistics.Win.UltraWinTree.AutoFitColumns.ResizeAllColumns
        Me.TRExercise.ColumnSettings.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.None
        Me.TRExercise.ColumnSettings.BorderStyleColumnHeader = Infragistics.Win.UIElementBorderStyle.None
        Me.TRExercise.ColumnSettings.LabelPosition = Infragistics.Win.UltraWinTree.NodeLayoutLabelPosition.None
        Me.TRExercise.FullRowSelect = True
        Me.TRExercise.HideSelection = False
        Me.TRExercise.ImageTransparentColor = System.Drawing.Color.Transparent
        Me.TRExercise.Location = New System.Drawing.Point(334, 232)
        Me.TRExercise.Name = "TRExercise"
        Me.TRExercise.NodeConnectorColor = System.Drawing.SystemColors.ControlDark
        Me.TRExercise.NodeConnectorStyle = Infragistics.Win.UltraWinTree.NodeConnectorStyle.None
        Override1.SelectionType = Infragistics.Win.UltraWinTree.SelectType.None
        Me.TRExercise.Override = Override1
        Me.TRExercise.ShowLines = False
        Me.TRExercise.ShowRootLines = False
        Me.TRExercise.Size = New System.Drawing.Size(231, 103)
        Me.TRExercise.TabIndex = 6
        '
        'FmGoals
        '
        Me.AcceptButton = Me.PBOk
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(165, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(165, Byte), Integer))
        Me.CancelButton = Me.PBCancel
        Me.ClientSize = New System.Drawing.Size(636, 475)
        Me.Controls.Add(Me.TRExercise)
        Me.Controls.Add(Me.TRGoals)
        Me.Controls.Add(Me.Frame1)
        Me.Controls.Add(Me.PBHelp)
        Me.Controls.Add(Me.PBCancel)
        Me.Controls.Add(Me.PBOk)
        Me.Controls.Add(Me.LBTests)
        Me.Controls.Add(Me.Frame2)
        Me.Controls.Add(Me.Frame3)
        Me.Controls.Add(Me.PBUpTest)
        Me.Controls.Add(Me.PBDownTest)
        Me.Controls.Add(Me.PBUpExercise)
        Me.Controls.Add(Me.PBDownExercise)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label7)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FmGoals"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Add/Edit Goals"
        Me.Frame1.ResumeLayout(False)
        Me.Frame2.ResumeLayout(False)
        Me.Frame3.ResumeLayout(False)
        CType(Me.TRGoals, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TRExercise, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
#End Region 
End Class
