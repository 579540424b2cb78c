Partial Class FmCalculator
	Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Me.Frame1 = New System.Windows.Forms.GroupBox
		Me.RBMale = New System.Windows.Forms.RadioButton
		Me.RBFemale = New System.Windows.Forms.RadioButton
		Me.CmUnits8 = New System.Windows.Forms.ComboBox
		Me.CmUnits9 = New System.Windows.Forms.ComboBox
		Me.LAnswer = New System.Windows.Forms.Label
		Me.PBCalculate = New System.Windows.Forms.Button
		Me.PBCalcExit = New System.Windows.Forms.Button
		Me.PBCancel = New System.Windows.Forms.Button
		Me.Frame2 = New System.Windows.Forms.GroupBox
		Me.LDescription = New System.Windows.Forms.Label
		Me.LField8 = New System.Windows.Forms.Label
		Me.LField9 = New System.Windows.Forms.Label
		Me.EnField8 = New System.Windows.Forms.TextBox
		Me.EnField9 = New System.Windows.Forms.TextBox
		Me.EnNotes = New System.Windows.Forms.TextBox
		Me.Label1 = New System.Windows.Forms.Label
		Me.GCalc = New Infragistics.Win.Misc.UltraPanel
		Me.EnField19 = New System.Windows.Forms.TextBox
		Me.CmUnits19 = New System.Windows.Forms.ComboBox
		Me.EnField20 = New System.Windows.Forms.TextBox
		Me.CmUnits20 = New System.Windows.Forms.ComboBox
		Me.LField19 = New System.Windows.Forms.Label
		Me.LField20 = New System.Windows.Forms.Label
		Me.EnField16 = New System.Windows.Forms.TextBox
		Me.EnField15 = New System.Windows.Forms.TextBox
		Me.CmUnits15 = New System.Windows.Forms.ComboBox
		Me.EnField18 = New System.Windows.Forms.TextBox
		Me.CmUnits18 = New System.Windows.Forms.ComboBox
		Me.CmUnits16 = New System.Windows.Forms.ComboBox
		Me.EnField17 = New System.Windows.Forms.TextBox
		Me.CmUnits17 = New System.Windows.Forms.ComboBox
		Me.LField15 = New System.Windows.Forms.Label
		Me.EnField12 = New System.Windows.Forms.TextBox
		Me.LField16 = New System.Windows.Forms.Label
		Me.EnField13 = New System.Windows.Forms.TextBox
		Me.LField18 = New System.Windows.Forms.Label
		Me.EnField14 = New System.Windows.Forms.TextBox
		Me.EnField10 = New System.Windows.Forms.TextBox
		Me.LField17 = New System.Windows.Forms.Label
		Me.CmUnits10 = New System.Windows.Forms.ComboBox
		Me.CmUnits12 = New System.Windows.Forms.ComboBox
		Me.CmUnits13 = New System.Windows.Forms.ComboBox
		Me.CmUnits14 = New System.Windows.Forms.ComboBox
		Me.EnField11 = New System.Windows.Forms.TextBox
		Me.CmUnits11 = New System.Windows.Forms.ComboBox
		Me.LField10 = New System.Windows.Forms.Label
		Me.LField11 = New System.Windows.Forms.Label
		Me.LField12 = New System.Windows.Forms.Label
		Me.LField14 = New System.Windows.Forms.Label
		Me.LField13 = New System.Windows.Forms.Label
		Me.EnField7 = New System.Windows.Forms.TextBox
		Me.EnField6 = New System.Windows.Forms.TextBox
		Me.CmUnits6 = New System.Windows.Forms.ComboBox
		Me.CmUnits7 = New System.Windows.Forms.ComboBox
		Me.LField6 = New System.Windows.Forms.Label
		Me.EnField3 = New System.Windows.Forms.TextBox
		Me.LField7 = New System.Windows.Forms.Label
		Me.EnField4 = New System.Windows.Forms.TextBox
		Me.EnField5 = New System.Windows.Forms.TextBox
		Me.EnField0 = New System.Windows.Forms.TextBox
		Me.CmUnits0 = New System.Windows.Forms.ComboBox
		Me.EnField1 = New System.Windows.Forms.TextBox
		Me.CmUnits1 = New System.Windows.Forms.ComboBox
		Me.CmUnits3 = New System.Windows.Forms.ComboBox
		Me.CmUnits4 = New System.Windows.Forms.ComboBox
		Me.CmUnits5 = New System.Windows.Forms.ComboBox
		Me.EnField2 = New System.Windows.Forms.TextBox
		Me.CmUnits2 = New System.Windows.Forms.ComboBox
		Me.LField0 = New System.Windows.Forms.Label
		Me.LField1 = New System.Windows.Forms.Label
		Me.LField2 = New System.Windows.Forms.Label
		Me.LField3 = New System.Windows.Forms.Label
		Me.LField5 = New System.Windows.Forms.Label
		Me.LField4 = New System.Windows.Forms.Label
		Me.EnDescription = New System.Windows.Forms.RichTextBox
		Me.Frame1.SuspendLayout()
		Me.Frame2.SuspendLayout()
		Me.GCalc.ClientArea.SuspendLayout()
		Me.GCalc.SuspendLayout()
		Me.SuspendLayout()
		'
		'Frame1
		'
		Me.Frame1.BackColor = System.Drawing.Color.Transparent
		Me.Frame1.Controls.Add(Me.RBMale)
		Me.Frame1.Controls.Add(Me.RBFemale)
		Me.Frame1.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Frame1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Frame1.Location = New System.Drawing.Point(423, 5)
		Me.Frame1.Name = "Frame1"
		Me.Frame1.Padding = New System.Windows.Forms.Padding(0)
		Me.Frame1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Frame1.Size = New System.Drawing.Size(126, 36)
		Me.Frame1.TabIndex = 0
		Me.Frame1.TabStop = False
		Me.Frame1.Text = "Gender:"
		'
		'RBMale
		'
		Me.RBMale.BackColor = System.Drawing.Color.Transparent
		Me.RBMale.Cursor = System.Windows.Forms.Cursors.Default
		Me.RBMale.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.RBMale.ForeColor = System.Drawing.SystemColors.ControlText
		Me.RBMale.Location = New System.Drawing.Point(10, 16)
		Me.RBMale.Name = "RBMale"
		Me.RBMale.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.RBMale.Size = New System.Drawing.Size(48, 15)
		Me.RBMale.TabIndex = 0
		Me.RBMale.TabStop = True
		Me.RBMale.Text = "Male"
		Me.RBMale.UseVisualStyleBackColor = False
		'
		'RBFemale
		'
		Me.RBFemale.BackColor = System.Drawing.Color.Transparent
		Me.RBFemale.Cursor = System.Windows.Forms.Cursors.Default
		Me.RBFemale.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.RBFemale.ForeColor = System.Drawing.SystemColors.ControlText
		Me.RBFemale.Location = New System.Drawing.Point(61, 16)
		Me.RBFemale.Name = "RBFemale"
		Me.RBFemale.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.RBFemale.Size = New System.Drawing.Size(63, 15)
		Me.RBFemale.TabIndex = 1
		Me.RBFemale.TabStop = True
		Me.RBFemale.Text = "Female"
		Me.RBFemale.UseVisualStyleBackColor = False
		'
		'CmUnits8
		'
		Me.CmUnits8.BackColor = System.Drawing.SystemColors.Window
		Me.CmUnits8.Cursor = System.Windows.Forms.Cursors.Default
		Me.CmUnits8.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.CmUnits8.DropDownWidth = 425
		Me.CmUnits8.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.CmUnits8.ForeColor = System.Drawing.SystemColors.WindowText
		Me.CmUnits8.Location = New System.Drawing.Point(402, 268)
		Me.CmUnits8.Name = "CmUnits8"
		Me.CmUnits8.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.CmUnits8.Size = New System.Drawing.Size(308, 22)
		Me.CmUnits8.TabIndex = 18
		'
		'CmUnits9
		'
		Me.CmUnits9.BackColor = System.Drawing.SystemColors.Window
		Me.CmUnits9.Cursor = System.Windows.Forms.Cursors.Default
		Me.CmUnits9.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.CmUnits9.DropDownWidth = 425
		Me.CmUnits9.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.CmUnits9.ForeColor = System.Drawing.SystemColors.WindowText
		Me.CmUnits9.Location = New System.Drawing.Point(402, 296)
		Me.CmUnits9.Name = "CmUnits9"
		Me.CmUnits9.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.CmUnits9.Size = New System.Drawing.Size(308, 22)
		Me.CmUnits9.TabIndex = 20
		'
		'LAnswer
		'
		Me.LAnswer.BackColor = System.Drawing.Color.Transparent
		Me.LAnswer.Cursor = System.Windows.Forms.Cursors.Default
		Me.LAnswer.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.LAnswer.ForeColor = System.Drawing.Color.DarkRed
		Me.LAnswer.Location = New System.Drawing.Point(5, 17)
		Me.LAnswer.Name = "LAnswer"
		Me.LAnswer.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.LAnswer.Size = New System.Drawing.Size(261, 18)
		Me.LAnswer.TabIndex = 1
		Me.LAnswer.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'PBCalculate
		'
		Me.PBCalculate.BackColor = System.Drawing.SystemColors.Control
		Me.PBCalculate.BackgroundImage = My.Resources.Resources.calculate_A
		Me.PBCalculate.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
		Me.PBCalculate.Cursor = System.Windows.Forms.Cursors.Default
		Me.PBCalculate.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.PBCalculate.ForeColor = System.Drawing.SystemColors.ControlText
		Me.PBCalculate.Location = New System.Drawing.Point(257, 488)
		Me.PBCalculate.Name = "PBCalculate"
		Me.PBCalculate.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.PBCalculate.Size = New System.Drawing.Size(67, 39)
		Me.PBCalculate.TabIndex = 3
		Me.PBCalculate.TextAlign = System.Drawing.ContentAlignment.BottomCenter
		Me.PBCalculate.UseVisualStyleBackColor = False
		'
		'PBCalcExit
		'
		Me.PBCalcExit.BackColor = System.Drawing.SystemColors.Control
		Me.PBCalcExit.BackgroundImage = My.Resources.Resources.calculate_exit_A
		Me.PBCalcExit.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
		Me.PBCalcExit.Cursor = System.Windows.Forms.Cursors.Default
		Me.PBCalcExit.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.PBCalcExit.ForeColor = System.Drawing.SystemColors.ControlText
		Me.PBCalcExit.Location = New System.Drawing.Point(339, 488)
		Me.PBCalcExit.Name = "PBCalcExit"
		Me.PBCalcExit.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.PBCalcExit.Size = New System.Drawing.Size(67, 39)
		Me.PBCalcExit.TabIndex = 4
		Me.PBCalcExit.TextAlign = System.Drawing.ContentAlignment.BottomCenter
		Me.PBCalcExit.UseVisualStyleBackColor = False
		'
		'PBCancel
		'
		Me.PBCancel.BackColor = System.Drawing.SystemColors.Control
		Me.PBCancel.BackgroundImage = My.Resources.Resources.cancel_A
		Me.PBCancel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
		Me.PBCancel.Cursor = System.Windows.Forms.Cursors.Default
		Me.PBCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
		Me.PBCancel.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.PBCancel.ForeColor = System.Drawing.SystemColors.ControlText
		Me.PBCancel.Location = New System.Drawing.Point(420, 488)
		Me.PBCancel.Name = "PBCancel"
		Me.PBCancel.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.PBCancel.Size = New System.Drawing.Size(67, 39)
		Me.PBCancel.TabIndex = 5
		Me.PBCancel.TextAlign = System.Drawing.ContentAlignment.BottomCenter
		Me.PBCancel.UseVisualStyleBackColor = False
		'
		'Frame2
		'
		Me.Frame2.BackColor = System.Drawing.Color.Transparent
		Me.Frame2.Controls.Add(Me.LAnswer)
		Me.Frame2.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Frame2.ForeColor = System.Drawing.Color.DarkRed
		Me.Frame2.Location = New System.Drawing.Point(233, 281)
		Me.Frame2.Name = "Frame2"
		Me.Frame2.Padding = New System.Windows.Forms.Padding(0)
		Me.Frame2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Frame2.Size = New System.Drawing.Size(279, 40)
		Me.Frame2.TabIndex = 33
		Me.Frame2.TabStop = False
		Me.Frame2.Text = "Answer:"
		'
		'LDescription
		'
		Me.LDescription.BackColor = System.Drawing.Color.Transparent
		Me.LDescription.Cursor = System.Windows.Forms.Cursors.Default
		Me.LDescription.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.LDescription.ForeColor = System.Drawing.SystemColors.ControlText
		Me.LDescription.Location = New System.Drawing.Point(1, 383)
		Me.LDescription.Name = "LDescription"
		Me.LDescription.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.LDescription.Size = New System.Drawing.Size(86, 12)
		Me.LDescription.TabIndex = 62
		Me.LDescription.Text = "Description:"
		'
		'LField8
		'
		Me.LField8.BackColor = System.Drawing.Color.Transparent
		Me.LField8.Cursor = System.Windows.Forms.Cursors.Default
		Me.LField8.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.LField8.ForeColor = System.Drawing.SystemColors.ControlText
		Me.LField8.Location = New System.Drawing.Point(14, 271)
		Me.LField8.Name = "LField8"
		Me.LField8.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.LField8.Size = New System.Drawing.Size(347, 26)
		Me.LField8.TabIndex = 53
		Me.LField8.Text = "Description:"
		Me.LField8.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'LField9
		'
		Me.LField9.BackColor = System.Drawing.Color.Transparent
		Me.LField9.Cursor = System.Windows.Forms.Cursors.Default
		Me.LField9.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.LField9.ForeColor = System.Drawing.SystemColors.ControlText
		Me.LField9.Location = New System.Drawing.Point(14, 299)
		Me.LField9.Name = "LField9"
		Me.LField9.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.LField9.Size = New System.Drawing.Size(347, 26)
		Me.LField9.TabIndex = 52
		Me.LField9.Text = "Description:"
		Me.LField9.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'EnField8
		'
		Me.EnField8.AcceptsReturn = True
		Me.EnField8.BackColor = System.Drawing.SystemColors.Window
		Me.EnField8.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.EnField8.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.EnField8.ForeColor = System.Drawing.SystemColors.WindowText
		Me.EnField8.Location = New System.Drawing.Point(359, 268)
		Me.EnField8.MaxLength = 0
		Me.EnField8.Name = "EnField8"
		Me.EnField8.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.EnField8.Size = New System.Drawing.Size(37, 20)
		Me.EnField8.TabIndex = 17
		Me.EnField8.Tag = "Subscapular:"
		'
		'EnField9
		'
		Me.EnField9.AcceptsReturn = True
		Me.EnField9.BackColor = System.Drawing.SystemColors.Window
		Me.EnField9.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.EnField9.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.EnField9.ForeColor = System.Drawing.SystemColors.WindowText
		Me.EnField9.Location = New System.Drawing.Point(359, 296)
		Me.EnField9.MaxLength = 0
		Me.EnField9.Name = "EnField9"
		Me.EnField9.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.EnField9.Size = New System.Drawing.Size(37, 20)
		Me.EnField9.TabIndex = 19
		Me.EnField9.Tag = "Subscapular:"
		'
		'EnNotes
		'
		Me.EnNotes.AcceptsReturn = True
		Me.EnNotes.BackColor = System.Drawing.SystemColors.Window
		Me.EnNotes.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.EnNotes.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.EnNotes.ForeColor = System.Drawing.SystemColors.WindowText
		Me.EnNotes.Location = New System.Drawing.Point(2, 324)
		Me.EnNotes.MaxLength = 0
		Me.EnNotes.Multiline = True
		Me.EnNotes.Name = "EnNotes"
		Me.EnNotes.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.EnNotes.Size = New System.Drawing.Size(740, 56)
		Me.EnNotes.TabIndex = 1
		'
		'Label1
		'
		Me.Label1.BackColor = System.Drawing.Color.Transparent
		Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label1.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label1.Location = New System.Drawing.Point(1, 306)
		Me.Label1.Name = "Label1"
		Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label1.Size = New System.Drawing.Size(125, 15)
		Me.Label1.TabIndex = 71
		Me.Label1.Text = "Test Notes:"
		'
		'GCalc
		'
		Appearance1.BackColor = System.Drawing.Color.FromArgb(CType(CType(165, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(165, Byte), Integer))
		Appearance1.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(165, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(165, Byte), Integer))
		Appearance1.ImageBackgroundStyle = Infragistics.Win.ImageBackgroundStyle.Stretched
		Me.GCalc.Appearance = Appearance1
		Me.GCalc.AutoScroll = True
		Me.GCalc.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
		'
		'GCalc.ClientArea
		'
		Me.GCalc.ClientArea.Controls.Add(Me.EnField19)
		Me.GCalc.ClientArea.Controls.Add(Me.CmUnits19)
		Me.GCalc.ClientArea.Controls.Add(Me.EnField20)
		Me.GCalc.ClientArea.Controls.Add(Me.CmUnits20)
		Me.GCalc.ClientArea.Controls.Add(Me.LField19)
		Me.GCalc.ClientArea.Controls.Add(Me.LField20)
		Me.GCalc.ClientArea.Controls.Add(Me.EnField16)
		Me.GCalc.ClientArea.Controls.Add(Me.EnField15)
		Me.GCalc.ClientArea.Controls.Add(Me.CmUnits15)
		Me.GCalc.ClientArea.Controls.Add(Me.EnField18)
		Me.GCalc.ClientArea.Controls.Add(Me.CmUnits18)
		Me.GCalc.ClientArea.Controls.Add(Me.CmUnits16)
		Me.GCalc.ClientArea.Controls.Add(Me.EnField17)
		Me.GCalc.ClientArea.Controls.Add(Me.CmUnits17)
		Me.GCalc.ClientArea.Controls.Add(Me.LField15)
		Me.GCalc.ClientArea.Controls.Add(Me.EnField12)
		Me.GCalc.ClientArea.Controls.Add(Me.LField16)
		Me.GCalc.ClientArea.Controls.Add(Me.EnField13)
		Me.GCalc.ClientArea.Controls.Add(Me.LField18)
		Me.GCalc.ClientArea.Controls.Add(Me.EnField14)
		Me.GCalc.ClientArea.Controls.Add(Me.EnField10)
		Me.GCalc.ClientArea.Controls.Add(Me.LField17)
		Me.GCalc.ClientArea.Controls.Add(Me.CmUnits10)
		Me.GCalc.ClientArea.Controls.Add(Me.CmUnits12)
		Me.GCalc.ClientArea.Controls.Add(Me.CmUnits13)
		Me.GCalc.ClientArea.Controls.Add(Me.CmUnits14)
		Me.GCalc.ClientArea.Controls.Add(Me.EnField11)
		Me.GCalc.ClientArea.Controls.Add(Me.CmUnits11)
		Me.GCalc.ClientArea.Controls.Add(Me.LField10)
		Me.GCalc.ClientArea.Controls.Add(Me.LField11)
		Me.GCalc.ClientArea.Controls.Add(Me.LField12)
		Me.GCalc.ClientArea.Controls.Add(Me.LField14)
		Me.GCalc.ClientArea.Controls.Add(Me.LField13)
		Me.GCalc.ClientArea.Controls.Add(Me.EnField7)
		Me.GCalc.ClientArea.Controls.Add(Me.EnField6)
		Me.GCalc.ClientArea.Controls.Add(Me.CmUnits6)
		Me.GCalc.ClientArea.Controls.Add(Me.EnField9)
		Me.GCalc.ClientArea.Controls.Add(Me.CmUnits9)
		Me.GCalc.ClientArea.Controls.Add(Me.CmUnits7)
		Me.GCalc.ClientArea.Controls.Add(Me.EnField8)
		Me.GCalc.ClientArea.Controls.Add(Me.CmUnits8)
		Me.GCalc.ClientArea.Controls.Add(Me.LField6)
		Me.GCalc.ClientArea.Controls.Add(Me.EnField3)
		Me.GCalc.ClientArea.Controls.Add(Me.LField7)
		Me.GCalc.ClientArea.Controls.Add(Me.EnField4)
		Me.GCalc.ClientArea.Controls.Add(Me.LField9)
		Me.GCalc.ClientArea.Controls.Add(Me.EnField5)
		Me.GCalc.ClientArea.Controls.Add(Me.EnField0)
		Me.GCalc.ClientArea.Controls.Add(Me.CmUnits0)
		Me.GCalc.ClientArea.Controls.Add(Me.EnField1)
		Me.GCalc.ClientArea.Controls.Add(Me.LField8)
		Me.GCalc.ClientArea.Controls.Add(Me.CmUnits1)
		Me.GCalc.ClientArea.Controls.Add(Me.CmUnits3)
		Me.GCalc.ClientArea.Controls.Add(Me.CmUnits4)
		Me.GCalc.ClientArea.Controls.Add(Me.CmUnits5)
		Me.GCalc.ClientArea.Controls.Add(Me.EnField2)
		Me.GCalc.ClientArea.Controls.Add(Me.CmUnits2)
		Me.GCalc.ClientArea.Controls.Add(Me.LField0)
		Me.GCalc.ClientArea.Controls.Add(Me.LField1)
		Me.GCalc.ClientArea.Controls.Add(Me.LField2)
		Me.GCalc.ClientArea.Controls.Add(Me.LField3)
		Me.GCalc.ClientArea.Controls.Add(Me.LField5)
		Me.GCalc.ClientArea.Controls.Add(Me.LField4)
		Me.GCalc.ClientArea.Controls.Add(Me.Frame1)
		Me.GCalc.Location = New System.Drawing.Point(10, 0)
		Me.GCalc.Name = "GCalc"
		Me.GCalc.Size = New System.Drawing.Size(732, 280)
		Me.GCalc.TabIndex = 0
		'
		'EnField19
		'
		Me.EnField19.AcceptsReturn = True
		Me.EnField19.BackColor = System.Drawing.SystemColors.Window
		Me.EnField19.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.EnField19.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.EnField19.ForeColor = System.Drawing.SystemColors.WindowText
		Me.EnField19.Location = New System.Drawing.Point(359, 572)
		Me.EnField19.MaxLength = 0
		Me.EnField19.Name = "EnField19"
		Me.EnField19.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.EnField19.Size = New System.Drawing.Size(37, 20)
		Me.EnField19.TabIndex = 39
		Me.EnField19.Tag = "Subscapular:"
		'
		'CmUnits19
		'
		Me.CmUnits19.BackColor = System.Drawing.SystemColors.Window
		Me.CmUnits19.Cursor = System.Windows.Forms.Cursors.Default
		Me.CmUnits19.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.CmUnits19.DropDownWidth = 425
		Me.CmUnits19.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.CmUnits19.ForeColor = System.Drawing.SystemColors.WindowText
		Me.CmUnits19.Location = New System.Drawing.Point(403, 572)
		Me.CmUnits19.Name = "CmUnits19"
		Me.CmUnits19.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.CmUnits19.Size = New System.Drawing.Size(307, 22)
		Me.CmUnits19.TabIndex = 40
		'
		'EnField20
		'
		Me.EnField20.AcceptsReturn = True
		Me.EnField20.BackColor = System.Drawing.SystemColors.Window
		Me.EnField20.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.EnField20.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.EnField20.ForeColor = System.Drawing.SystemColors.WindowText
		Me.EnField20.Location = New System.Drawing.Point(359, 599)
		Me.EnField20.MaxLength = 0
		Me.EnField20.Name = "EnField20"
		Me.EnField20.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.EnField20.Size = New System.Drawing.Size(37, 20)
		Me.EnField20.TabIndex = 41
		Me.EnField20.Tag = "Subscapular:"
		'
		'CmUnits20
		'
		Me.CmUnits20.BackColor = System.Drawing.SystemColors.Window
		Me.CmUnits20.Cursor = System.Windows.Forms.Cursors.Default
		Me.CmUnits20.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.CmUnits20.DropDownWidth = 425
		Me.CmUnits20.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.CmUnits20.ForeColor = System.Drawing.SystemColors.WindowText
		Me.CmUnits20.Location = New System.Drawing.Point(403, 600)
		Me.CmUnits20.Name = "CmUnits20"
		Me.CmUnits20.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.CmUnits20.Size = New System.Drawing.Size(307, 22)
		Me.CmUnits20.TabIndex = 42
		'
		'LField19
		'
		Me.LField19.BackColor = System.Drawing.Color.Transparent
		Me.LField19.Cursor = System.Windows.Forms.Cursors.Default
		Me.LField19.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.LField19.ForeColor = System.Drawing.SystemColors.ControlText
		Me.LField19.Location = New System.Drawing.Point(14, 575)
		Me.LField19.Name = "LField19"
		Me.LField19.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.LField19.Size = New System.Drawing.Size(347, 26)
		Me.LField19.TabIndex = 133
		Me.LField19.Text = "Description:"
		Me.LField19.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'LField20
		'
		Me.LField20.BackColor = System.Drawing.Color.Transparent
		Me.LField20.Cursor = System.Windows.Forms.Cursors.Default
		Me.LField20.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.LField20.ForeColor = System.Drawing.SystemColors.ControlText
		Me.LField20.Location = New System.Drawing.Point(14, 603)
		Me.LField20.Name = "LField20"
		Me.LField20.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.LField20.Size = New System.Drawing.Size(347, 26)
		Me.LField20.TabIndex = 132
		Me.LField20.Text = "Description:"
		Me.LField20.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'EnField16
		'
		Me.EnField16.AcceptsReturn = True
		Me.EnField16.BackColor = System.Drawing.SystemColors.Window
		Me.EnField16.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.EnField16.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.EnField16.ForeColor = System.Drawing.SystemColors.WindowText
		Me.EnField16.Location = New System.Drawing.Point(359, 490)
		Me.EnField16.MaxLength = 0
		Me.EnField16.Name = "EnField16"
		Me.EnField16.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.EnField16.Size = New System.Drawing.Size(37, 20)
		Me.EnField16.TabIndex = 33
		Me.EnField16.Tag = "Subscapular:"
		'
		'EnField15
		'
		Me.EnField15.AcceptsReturn = True
		Me.EnField15.BackColor = System.Drawing.SystemColors.Window
		Me.EnField15.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.EnField15.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.EnField15.ForeColor = System.Drawing.SystemColors.WindowText
		Me.EnField15.Location = New System.Drawing.Point(359, 462)
		Me.EnField15.MaxLength = 0
		Me.EnField15.Name = "EnField15"
		Me.EnField15.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.EnField15.Size = New System.Drawing.Size(37, 20)
		Me.EnField15.TabIndex = 31
		Me.EnField15.Tag = "Subscapular:"
		'
		'CmUnits15
		'
		Me.CmUnits15.BackColor = System.Drawing.SystemColors.Window
		Me.CmUnits15.Cursor = System.Windows.Forms.Cursors.Default
		Me.CmUnits15.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.CmUnits15.DropDownWidth = 425
		Me.CmUnits15.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.CmUnits15.ForeColor = System.Drawing.SystemColors.WindowText
		Me.CmUnits15.Location = New System.Drawing.Point(402, 462)
		Me.CmUnits15.Name = "CmUnits15"
		Me.CmUnits15.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.CmUnits15.Size = New System.Drawing.Size(308, 22)
		Me.CmUnits15.TabIndex = 32
		'
		'EnField18
		'
		Me.EnField18.AcceptsReturn = True
		Me.EnField18.BackColor = System.Drawing.SystemColors.Window
		Me.EnField18.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.EnField18.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.EnField18.ForeColor = System.Drawing.SystemColors.WindowText
		Me.EnField18.Location = New System.Drawing.Point(359, 546)
		Me.EnField18.MaxLength = 0
		Me.EnField18.Name = "EnField18"
		Me.EnField18.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.EnField18.Size = New System.Drawing.Size(37, 20)
		Me.EnField18.TabIndex = 37
		Me.EnField18.Tag = "Subscapular:"
		'
		'CmUnits18
		'
		Me.CmUnits18.BackColor = System.Drawing.SystemColors.Window
		Me.CmUnits18.Cursor = System.Windows.Forms.Cursors.Default
		Me.CmUnits18.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.CmUnits18.DropDownWidth = 425
		Me.CmUnits18.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.CmUnits18.ForeColor = System.Drawing.SystemColors.WindowText
		Me.CmUnits18.Location = New System.Drawing.Point(403, 546)
		Me.CmUnits18.Name = "CmUnits18"
		Me.CmUnits18.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.CmUnits18.Size = New System.Drawing.Size(307, 22)
		Me.CmUnits18.TabIndex = 38
		'
		'CmUnits16
		'
		Me.CmUnits16.BackColor = System.Drawing.SystemColors.Window
		Me.CmUnits16.Cursor = System.Windows.Forms.Cursors.Default
		Me.CmUnits16.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.CmUnits16.DropDownWidth = 425
		Me.CmUnits16.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.CmUnits16.ForeColor = System.Drawing.SystemColors.WindowText
		Me.CmUnits16.Location = New System.Drawing.Point(402, 490)
		Me.CmUnits16.Name = "CmUnits16"
		Me.CmUnits16.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.CmUnits16.Size = New System.Drawing.Size(308, 22)
		Me.CmUnits16.TabIndex = 34
		'
		'EnField17
		'
		Me.EnField17.AcceptsReturn = True
		Me.EnField17.BackColor = System.Drawing.SystemColors.Window
		Me.EnField17.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.EnField17.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.EnField17.ForeColor = System.Drawing.SystemColors.WindowText
		Me.EnField17.Location = New System.Drawing.Point(359, 518)
		Me.EnField17.MaxLength = 0
		Me.EnField17.Name = "EnField17"
		Me.EnField17.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.EnField17.Size = New System.Drawing.Size(37, 20)
		Me.EnField17.TabIndex = 35
		Me.EnField17.Tag = "Subscapular:"
		'
		'CmUnits17
		'
		Me.CmUnits17.BackColor = System.Drawing.SystemColors.Window
		Me.CmUnits17.Cursor = System.Windows.Forms.Cursors.Default
		Me.CmUnits17.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.CmUnits17.DropDownWidth = 425
		Me.CmUnits17.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.CmUnits17.ForeColor = System.Drawing.SystemColors.WindowText
		Me.CmUnits17.Location = New System.Drawing.Point(402, 518)
		Me.CmUnits17.Name = "CmUnits17"
		Me.CmUnits17.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.CmUnits17.Size = New System.Drawing.Size(308, 22)
		Me.CmUnits17.TabIndex = 36
		'
		'LField15
		'
		Me.LField15.BackColor = System.Drawing.Color.Transparent
		Me.LField15.Cursor = System.Windows.Forms.Cursors.Default
		Me.LField15.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.LField15.ForeColor = System.Drawing.SystemColors.ControlText
		Me.LField15.Location = New System.Drawing.Point(14, 465)
		Me.LField15.Name = "LField15"
		Me.LField15.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.LField15.Size = New System.Drawing.Size(347, 26)
		Me.LField15.TabIndex = 109
		Me.LField15.Text = "Description:"
		Me.LField15.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'EnField12
		'
		Me.EnField12.AcceptsReturn = True
		Me.EnField12.BackColor = System.Drawing.SystemColors.Window
		Me.EnField12.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.EnField12.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.EnField12.ForeColor = System.Drawing.SystemColors.WindowText
		Me.EnField12.Location = New System.Drawing.Point(359, 378)
		Me.EnField12.MaxLength = 0
		Me.EnField12.Name = "EnField12"
		Me.EnField12.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.EnField12.Size = New System.Drawing.Size(37, 20)
		Me.EnField12.TabIndex = 25
		Me.EnField12.Tag = "Subscapular:"
		'
		'LField16
		'
		Me.LField16.BackColor = System.Drawing.Color.Transparent
		Me.LField16.Cursor = System.Windows.Forms.Cursors.Default
		Me.LField16.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.LField16.ForeColor = System.Drawing.SystemColors.ControlText
		Me.LField16.Location = New System.Drawing.Point(14, 493)
		Me.LField16.Name = "LField16"
		Me.LField16.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.LField16.Size = New System.Drawing.Size(347, 26)
		Me.LField16.TabIndex = 103
		Me.LField16.Text = "Description:"
		Me.LField16.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'EnField13
		'
		Me.EnField13.AcceptsReturn = True
		Me.EnField13.BackColor = System.Drawing.SystemColors.Window
		Me.EnField13.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.EnField13.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.EnField13.ForeColor = System.Drawing.SystemColors.WindowText
		Me.EnField13.Location = New System.Drawing.Point(359, 406)
		Me.EnField13.MaxLength = 0
		Me.EnField13.Name = "EnField13"
		Me.EnField13.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.EnField13.Size = New System.Drawing.Size(37, 20)
		Me.EnField13.TabIndex = 27
		Me.EnField13.Tag = "Subscapular:"
		'
		'LField18
		'
		Me.LField18.BackColor = System.Drawing.Color.Transparent
		Me.LField18.Cursor = System.Windows.Forms.Cursors.Default
		Me.LField18.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.LField18.ForeColor = System.Drawing.SystemColors.ControlText
		Me.LField18.Location = New System.Drawing.Point(14, 549)
		Me.LField18.Name = "LField18"
		Me.LField18.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.LField18.Size = New System.Drawing.Size(347, 26)
		Me.LField18.TabIndex = 87
		Me.LField18.Text = "Description:"
		Me.LField18.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'EnField14
		'
		Me.EnField14.AcceptsReturn = True
		Me.EnField14.BackColor = System.Drawing.SystemColors.Window
		Me.EnField14.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.EnField14.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.EnField14.ForeColor = System.Drawing.SystemColors.WindowText
		Me.EnField14.Location = New System.Drawing.Point(359, 434)
		Me.EnField14.MaxLength = 0
		Me.EnField14.Name = "EnField14"
		Me.EnField14.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.EnField14.Size = New System.Drawing.Size(37, 20)
		Me.EnField14.TabIndex = 29
		Me.EnField14.Tag = "Subscapular:"
		'
		'EnField10
		'
		Me.EnField10.AcceptsReturn = True
		Me.EnField10.BackColor = System.Drawing.SystemColors.Window
		Me.EnField10.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.EnField10.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.EnField10.ForeColor = System.Drawing.SystemColors.WindowText
		Me.EnField10.Location = New System.Drawing.Point(359, 322)
		Me.EnField10.MaxLength = 0
		Me.EnField10.Name = "EnField10"
		Me.EnField10.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.EnField10.Size = New System.Drawing.Size(37, 20)
		Me.EnField10.TabIndex = 21
		Me.EnField10.Tag = "Subscapular:"
		'
		'LField17
		'
		Me.LField17.BackColor = System.Drawing.Color.Transparent
		Me.LField17.Cursor = System.Windows.Forms.Cursors.Default
		Me.LField17.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.LField17.ForeColor = System.Drawing.SystemColors.ControlText
		Me.LField17.Location = New System.Drawing.Point(14, 521)
		Me.LField17.Name = "LField17"
		Me.LField17.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.LField17.Size = New System.Drawing.Size(347, 26)
		Me.LField17.TabIndex = 88
		Me.LField17.Text = "Description:"
		Me.LField17.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'CmUnits10
		'
		Me.CmUnits10.BackColor = System.Drawing.SystemColors.Window
		Me.CmUnits10.Cursor = System.Windows.Forms.Cursors.Default
		Me.CmUnits10.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.CmUnits10.DropDownWidth = 425
		Me.CmUnits10.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.CmUnits10.ForeColor = System.Drawing.SystemColors.WindowText
		Me.CmUnits10.Location = New System.Drawing.Point(402, 322)
		Me.CmUnits10.Name = "CmUnits10"
		Me.CmUnits10.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.CmUnits10.Size = New System.Drawing.Size(308, 22)
		Me.CmUnits10.TabIndex = 22
		'
		'CmUnits12
		'
		Me.CmUnits12.BackColor = System.Drawing.SystemColors.Window
		Me.CmUnits12.Cursor = System.Windows.Forms.Cursors.Default
		Me.CmUnits12.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.CmUnits12.DropDownWidth = 425
		Me.CmUnits12.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.CmUnits12.ForeColor = System.Drawing.SystemColors.WindowText
		Me.CmUnits12.Location = New System.Drawing.Point(403, 378)
		Me.CmUnits12.Name = "CmUnits12"
		Me.CmUnits12.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.CmUnits12.Size = New System.Drawing.Size(308, 22)
		Me.CmUnits12.TabIndex = 26
		'
		'CmUnits13
		'
		Me.CmUnits13.BackColor = System.Drawing.SystemColors.Window
		Me.CmUnits13.Cursor = System.Windows.Forms.Cursors.Default
		Me.CmUnits13.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.CmUnits13.DropDownWidth = 425
		Me.CmUnits13.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.CmUnits13.ForeColor = System.Drawing.SystemColors.WindowText
		Me.CmUnits13.Location = New System.Drawing.Point(402, 406)
		Me.CmUnits13.Name = "CmUnits13"
		Me.CmUnits13.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.CmUnits13.Size = New System.Drawing.Size(308, 22)
		Me.CmUnits13.TabIndex = 28
		'
		'CmUnits14
		'
		Me.CmUnits14.BackColor = System.Drawing.SystemColors.Window
		Me.CmUnits14.Cursor = System.Windows.Forms.Cursors.Default
		Me.CmUnits14.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.CmUnits14.DropDownWidth = 425
		Me.CmUnits14.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.CmUnits14.ForeColor = System.Drawing.SystemColors.WindowText
		Me.CmUnits14.Location = New System.Drawing.Point(402, 434)
		Me.CmUnits14.Name = "CmUnits14"
		Me.CmUnits14.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.CmUnits14.Size = New System.Drawing.Size(308, 22)
		Me.CmUnits14.TabIndex = 30
		'
		'EnField11
		'
		Me.EnField11.AcceptsReturn = True
		Me.EnField11.BackColor = System.Drawing.SystemColors.Window
		Me.EnField11.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.EnField11.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.EnField11.ForeColor = System.Drawing.SystemColors.WindowText
		Me.EnField11.Location = New System.Drawing.Point(359, 349)
		Me.EnField11.MaxLength = 0
		Me.EnField11.Name = "EnField11"
		Me.EnField11.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.EnField11.Size = New System.Drawing.Size(37, 20)
		Me.EnField11.TabIndex = 23
		Me.EnField11.Tag = "Subscapular:"
		'
		'CmUnits11
		'
		Me.CmUnits11.BackColor = System.Drawing.SystemColors.Window
		Me.CmUnits11.Cursor = System.Windows.Forms.Cursors.Default
		Me.CmUnits11.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.CmUnits11.DropDownWidth = 425
		Me.CmUnits11.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.CmUnits11.ForeColor = System.Drawing.SystemColors.WindowText
		Me.CmUnits11.Location = New System.Drawing.Point(402, 350)
		Me.CmUnits11.Name = "CmUnits11"
		Me.CmUnits11.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.CmUnits11.Size = New System.Drawing.Size(308, 22)
		Me.CmUnits11.TabIndex = 24
		'
		'LField10
		'
		Me.LField10.BackColor = System.Drawing.Color.Transparent
		Me.LField10.Cursor = System.Windows.Forms.Cursors.Default
		Me.LField10.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.LField10.ForeColor = System.Drawing.SystemColors.ControlText
		Me.LField10.Location = New System.Drawing.Point(14, 325)
		Me.LField10.Name = "LField10"
		Me.LField10.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.LField10.Size = New System.Drawing.Size(347, 26)
		Me.LField10.TabIndex = 106
		Me.LField10.Text = "Description:"
		Me.LField10.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'LField11
		'
		Me.LField11.BackColor = System.Drawing.Color.Transparent
		Me.LField11.Cursor = System.Windows.Forms.Cursors.Default
		Me.LField11.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.LField11.ForeColor = System.Drawing.SystemColors.ControlText
		Me.LField11.Location = New System.Drawing.Point(14, 353)
		Me.LField11.Name = "LField11"
		Me.LField11.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.LField11.Size = New System.Drawing.Size(347, 26)
		Me.LField11.TabIndex = 105
		Me.LField11.Text = "Description:"
		Me.LField11.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'LField12
		'
		Me.LField12.BackColor = System.Drawing.Color.Transparent
		Me.LField12.Cursor = System.Windows.Forms.Cursors.Default
		Me.LField12.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.LField12.ForeColor = System.Drawing.SystemColors.ControlText
		Me.LField12.Location = New System.Drawing.Point(14, 381)
		Me.LField12.Name = "LField12"
		Me.LField12.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.LField12.Size = New System.Drawing.Size(347, 26)
		Me.LField12.TabIndex = 104
		Me.LField12.Text = "Description:"
		Me.LField12.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'LField14
		'
		Me.LField14.BackColor = System.Drawing.Color.Transparent
		Me.LField14.Cursor = System.Windows.Forms.Cursors.Default
		Me.LField14.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.LField14.ForeColor = System.Drawing.SystemColors.ControlText
		Me.LField14.Location = New System.Drawing.Point(14, 437)
		Me.LField14.Name = "LField14"
		Me.LField14.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.LField14.Size = New System.Drawing.Size(347, 26)
		Me.LField14.TabIndex = 101
		Me.LField14.Text = "Description:"
		Me.LField14.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'LField13
		'
		Me.LField13.BackColor = System.Drawing.Color.Transparent
		Me.LField13.Cursor = System.Windows.Forms.Cursors.Default
		Me.LField13.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.LField13.ForeColor = System.Drawing.SystemColors.ControlText
		Me.LField13.Location = New System.Drawing.Point(14, 409)
		Me.LField13.Name = "LField13"
		Me.LField13.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.LField13.Size = New System.Drawing.Size(347, 26)
		Me.LField13.TabIndex = 102
		Me.LField13.Text = "Description:"
		Me.LField13.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'EnField7
		'
		Me.EnField7.AcceptsReturn = True
		Me.EnField7.BackColor = System.Drawing.SystemColors.Window
		Me.EnField7.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.EnField7.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.EnField7.ForeColor = System.Drawing.SystemColors.WindowText
		Me.EnField7.Location = New System.Drawing.Point(359, 240)
		Me.EnField7.MaxLength = 0
		Me.EnField7.Name = "EnField7"
		Me.EnField7.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.EnField7.Size = New System.Drawing.Size(37, 20)
		Me.EnField7.TabIndex = 15
		Me.EnField7.Tag = "Subscapular:"
		'
		'EnField6
		'
		Me.EnField6.AcceptsReturn = True
		Me.EnField6.BackColor = System.Drawing.SystemColors.Window
		Me.EnField6.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.EnField6.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.EnField6.ForeColor = System.Drawing.SystemColors.WindowText
		Me.EnField6.Location = New System.Drawing.Point(359, 212)
		Me.EnField6.MaxLength = 0
		Me.EnField6.Name = "EnField6"
		Me.EnField6.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.EnField6.Size = New System.Drawing.Size(37, 20)
		Me.EnField6.TabIndex = 13
		Me.EnField6.Tag = "Subscapular:"
		'
		'CmUnits6
		'
		Me.CmUnits6.BackColor = System.Drawing.SystemColors.Window
		Me.CmUnits6.Cursor = System.Windows.Forms.Cursors.Default
		Me.CmUnits6.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.CmUnits6.DropDownWidth = 425
		Me.CmUnits6.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.CmUnits6.ForeColor = System.Drawing.SystemColors.WindowText
		Me.CmUnits6.Location = New System.Drawing.Point(402, 212)
		Me.CmUnits6.Name = "CmUnits6"
		Me.CmUnits6.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.CmUnits6.Size = New System.Drawing.Size(308, 22)
		Me.CmUnits6.TabIndex = 14
		'
		'CmUnits7
		'
		Me.CmUnits7.BackColor = System.Drawing.SystemColors.Window
		Me.CmUnits7.Cursor = System.Windows.Forms.Cursors.Default
		Me.CmUnits7.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.CmUnits7.DropDownWidth = 425
		Me.CmUnits7.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.CmUnits7.ForeColor = System.Drawing.SystemColors.WindowText
		Me.CmUnits7.Location = New System.Drawing.Point(402, 240)
		Me.CmUnits7.Name = "CmUnits7"
		Me.CmUnits7.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.CmUnits7.Size = New System.Drawing.Size(308, 22)
		Me.CmUnits7.TabIndex = 16
		'
		'LField6
		'
		Me.LField6.BackColor = System.Drawing.Color.Transparent
		Me.LField6.Cursor = System.Windows.Forms.Cursors.Default
		Me.LField6.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.LField6.ForeColor = System.Drawing.SystemColors.ControlText
		Me.LField6.Location = New System.Drawing.Point(14, 215)
		Me.LField6.Name = "LField6"
		Me.LField6.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.LField6.Size = New System.Drawing.Size(347, 26)
		Me.LField6.TabIndex = 82
		Me.LField6.Text = "Description:"
		Me.LField6.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'EnField3
		'
		Me.EnField3.AcceptsReturn = True
		Me.EnField3.BackColor = System.Drawing.SystemColors.Window
		Me.EnField3.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.EnField3.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.EnField3.ForeColor = System.Drawing.SystemColors.WindowText
		Me.EnField3.Location = New System.Drawing.Point(359, 128)
		Me.EnField3.MaxLength = 0
		Me.EnField3.Name = "EnField3"
		Me.EnField3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.EnField3.Size = New System.Drawing.Size(37, 20)
		Me.EnField3.TabIndex = 7
		Me.EnField3.Tag = "Subscapular:"
		'
		'LField7
		'
		Me.LField7.BackColor = System.Drawing.Color.Transparent
		Me.LField7.Cursor = System.Windows.Forms.Cursors.Default
		Me.LField7.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.LField7.ForeColor = System.Drawing.SystemColors.ControlText
		Me.LField7.Location = New System.Drawing.Point(14, 243)
		Me.LField7.Name = "LField7"
		Me.LField7.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.LField7.Size = New System.Drawing.Size(347, 26)
		Me.LField7.TabIndex = 75
		Me.LField7.Text = "Description:"
		Me.LField7.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'EnField4
		'
		Me.EnField4.AcceptsReturn = True
		Me.EnField4.BackColor = System.Drawing.SystemColors.Window
		Me.EnField4.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.EnField4.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.EnField4.ForeColor = System.Drawing.SystemColors.WindowText
		Me.EnField4.Location = New System.Drawing.Point(359, 156)
		Me.EnField4.MaxLength = 0
		Me.EnField4.Name = "EnField4"
		Me.EnField4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.EnField4.Size = New System.Drawing.Size(37, 20)
		Me.EnField4.TabIndex = 9
		Me.EnField4.Tag = "Subscapular:"
		'
		'EnField5
		'
		Me.EnField5.AcceptsReturn = True
		Me.EnField5.BackColor = System.Drawing.SystemColors.Window
		Me.EnField5.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.EnField5.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.EnField5.ForeColor = System.Drawing.SystemColors.WindowText
		Me.EnField5.Location = New System.Drawing.Point(359, 184)
		Me.EnField5.MaxLength = 0
		Me.EnField5.Name = "EnField5"
		Me.EnField5.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.EnField5.Size = New System.Drawing.Size(37, 20)
		Me.EnField5.TabIndex = 11
		Me.EnField5.Tag = "Subscapular:"
		'
		'EnField0
		'
		Me.EnField0.AcceptsReturn = True
		Me.EnField0.BackColor = System.Drawing.SystemColors.Window
		Me.EnField0.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.EnField0.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.EnField0.ForeColor = System.Drawing.SystemColors.WindowText
		Me.EnField0.Location = New System.Drawing.Point(359, 44)
		Me.EnField0.MaxLength = 0
		Me.EnField0.Name = "EnField0"
		Me.EnField0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.EnField0.Size = New System.Drawing.Size(37, 20)
		Me.EnField0.TabIndex = 1
		Me.EnField0.Tag = "Subscapular:"
		'
		'CmUnits0
		'
		Me.CmUnits0.BackColor = System.Drawing.SystemColors.Window
		Me.CmUnits0.Cursor = System.Windows.Forms.Cursors.Default
		Me.CmUnits0.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.CmUnits0.DropDownWidth = 425
		Me.CmUnits0.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.CmUnits0.ForeColor = System.Drawing.SystemColors.WindowText
		Me.CmUnits0.Location = New System.Drawing.Point(402, 44)
		Me.CmUnits0.Name = "CmUnits0"
		Me.CmUnits0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.CmUnits0.Size = New System.Drawing.Size(309, 22)
		Me.CmUnits0.TabIndex = 2
		'
		'EnField1
		'
		Me.EnField1.AcceptsReturn = True
		Me.EnField1.BackColor = System.Drawing.SystemColors.Window
		Me.EnField1.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.EnField1.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.EnField1.ForeColor = System.Drawing.SystemColors.WindowText
		Me.EnField1.Location = New System.Drawing.Point(359, 72)
		Me.EnField1.MaxLength = 0
		Me.EnField1.Name = "EnField1"
		Me.EnField1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.EnField1.Size = New System.Drawing.Size(37, 20)
		Me.EnField1.TabIndex = 3
		Me.EnField1.Tag = "Subscapular:"
		'
		'CmUnits1
		'
		Me.CmUnits1.BackColor = System.Drawing.SystemColors.Window
		Me.CmUnits1.Cursor = System.Windows.Forms.Cursors.Default
		Me.CmUnits1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.CmUnits1.DropDownWidth = 425
		Me.CmUnits1.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.CmUnits1.ForeColor = System.Drawing.SystemColors.WindowText
		Me.CmUnits1.Location = New System.Drawing.Point(402, 72)
		Me.CmUnits1.Name = "CmUnits1"
		Me.CmUnits1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.CmUnits1.Size = New System.Drawing.Size(308, 22)
		Me.CmUnits1.TabIndex = 4
		'
		'CmUnits3
		'
		Me.CmUnits3.BackColor = System.Drawing.SystemColors.Window
		Me.CmUnits3.Cursor = System.Windows.Forms.Cursors.Default
		Me.CmUnits3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.CmUnits3.DropDownWidth = 425
		Me.CmUnits3.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.CmUnits3.ForeColor = System.Drawing.SystemColors.WindowText
		Me.CmUnits3.Location = New System.Drawing.Point(403, 128)
		Me.CmUnits3.Name = "CmUnits3"
		Me.CmUnits3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.CmUnits3.Size = New System.Drawing.Size(308, 22)
		Me.CmUnits3.TabIndex = 8
		'
		'CmUnits4
		'
		Me.CmUnits4.BackColor = System.Drawing.SystemColors.Window
		Me.CmUnits4.Cursor = System.Windows.Forms.Cursors.Default
		Me.CmUnits4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.CmUnits4.DropDownWidth = 425
		Me.CmUnits4.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.CmUnits4.ForeColor = System.Drawing.SystemColors.WindowText
		Me.CmUnits4.Location = New System.Drawing.Point(402, 156)
		Me.CmUnits4.Name = "CmUnits4"
		Me.CmUnits4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.CmUnits4.Size = New System.Drawing.Size(308, 22)
		Me.CmUnits4.TabIndex = 10
		'
		'CmUnits5
		'
		Me.CmUnits5.BackColor = System.Drawing.SystemColors.Window
		Me.CmUnits5.Cursor = System.Windows.Forms.Cursors.Default
		Me.CmUnits5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.CmUnits5.DropDownWidth = 425
		Me.CmUnits5.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.CmUnits5.ForeColor = System.Drawing.SystemColors.WindowText
		Me.CmUnits5.Location = New System.Drawing.Point(402, 184)
		Me.CmUnits5.Name = "CmUnits5"
		Me.CmUnits5.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.CmUnits5.Size = New System.Drawing.Size(308, 22)
		Me.CmUnits5.TabIndex = 12
		'
		'EnField2
		'
		Me.EnField2.AcceptsReturn = True
		Me.EnField2.BackColor = System.Drawing.SystemColors.Window
		Me.EnField2.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.EnField2.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.EnField2.ForeColor = System.Drawing.SystemColors.WindowText
		Me.EnField2.Location = New System.Drawing.Point(359, 99)
		Me.EnField2.MaxLength = 0
		Me.EnField2.Name = "EnField2"
		Me.EnField2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.EnField2.Size = New System.Drawing.Size(37, 20)
		Me.EnField2.TabIndex = 5
		Me.EnField2.Tag = "Subscapular:"
		'
		'CmUnits2
		'
		Me.CmUnits2.BackColor = System.Drawing.SystemColors.Window
		Me.CmUnits2.Cursor = System.Windows.Forms.Cursors.Default
		Me.CmUnits2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.CmUnits2.DropDownWidth = 425
		Me.CmUnits2.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.CmUnits2.ForeColor = System.Drawing.SystemColors.WindowText
		Me.CmUnits2.Location = New System.Drawing.Point(402, 100)
		Me.CmUnits2.Name = "CmUnits2"
		Me.CmUnits2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.CmUnits2.Size = New System.Drawing.Size(308, 22)
		Me.CmUnits2.TabIndex = 6
		'
		'LField0
		'
		Me.LField0.BackColor = System.Drawing.Color.Transparent
		Me.LField0.Cursor = System.Windows.Forms.Cursors.Default
		Me.LField0.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.LField0.ForeColor = System.Drawing.SystemColors.ControlText
		Me.LField0.Location = New System.Drawing.Point(14, 47)
		Me.LField0.Name = "LField0"
		Me.LField0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.LField0.Size = New System.Drawing.Size(347, 26)
		Me.LField0.TabIndex = 79
		Me.LField0.Text = "Description:"
		Me.LField0.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'LField1
		'
		Me.LField1.BackColor = System.Drawing.Color.Transparent
		Me.LField1.Cursor = System.Windows.Forms.Cursors.Default
		Me.LField1.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.LField1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.LField1.Location = New System.Drawing.Point(14, 75)
		Me.LField1.Name = "LField1"
		Me.LField1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.LField1.Size = New System.Drawing.Size(347, 26)
		Me.LField1.TabIndex = 78
		Me.LField1.Text = "Description:"
		Me.LField1.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'LField2
		'
		Me.LField2.BackColor = System.Drawing.Color.Transparent
		Me.LField2.Cursor = System.Windows.Forms.Cursors.Default
		Me.LField2.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.LField2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.LField2.Location = New System.Drawing.Point(14, 103)
		Me.LField2.Name = "LField2"
		Me.LField2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.LField2.Size = New System.Drawing.Size(347, 26)
		Me.LField2.TabIndex = 77
		Me.LField2.Text = "Description:"
		Me.LField2.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'LField3
		'
		Me.LField3.BackColor = System.Drawing.Color.Transparent
		Me.LField3.Cursor = System.Windows.Forms.Cursors.Default
		Me.LField3.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.LField3.ForeColor = System.Drawing.SystemColors.ControlText
		Me.LField3.Location = New System.Drawing.Point(14, 131)
		Me.LField3.Name = "LField3"
		Me.LField3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.LField3.Size = New System.Drawing.Size(347, 26)
		Me.LField3.TabIndex = 76
		Me.LField3.Text = "Description:"
		Me.LField3.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'LField5
		'
		Me.LField5.BackColor = System.Drawing.Color.Transparent
		Me.LField5.Cursor = System.Windows.Forms.Cursors.Default
		Me.LField5.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.LField5.ForeColor = System.Drawing.SystemColors.ControlText
		Me.LField5.Location = New System.Drawing.Point(14, 187)
		Me.LField5.Name = "LField5"
		Me.LField5.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.LField5.Size = New System.Drawing.Size(347, 26)
		Me.LField5.TabIndex = 74
		Me.LField5.Text = "Description:"
		Me.LField5.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'LField4
		'
		Me.LField4.BackColor = System.Drawing.Color.Transparent
		Me.LField4.Cursor = System.Windows.Forms.Cursors.Default
		Me.LField4.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.LField4.ForeColor = System.Drawing.SystemColors.ControlText
		Me.LField4.Location = New System.Drawing.Point(14, 159)
		Me.LField4.Name = "LField4"
		Me.LField4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.LField4.Size = New System.Drawing.Size(347, 26)
		Me.LField4.TabIndex = 75
		Me.LField4.Text = "Description:"
		Me.LField4.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'EnDescription
		'
		Me.EnDescription.Location = New System.Drawing.Point(2, 396)
		Me.EnDescription.Name = "EnDescription"
		Me.EnDescription.Size = New System.Drawing.Size(740, 86)
		Me.EnDescription.TabIndex = 2
		Me.EnDescription.Text = ""
		'
		'FmCalculator
		'
		Me.AcceptButton = Me.PBCalcExit
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 14.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(165, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(165, Byte), Integer))
		Me.CancelButton = Me.PBCancel
		Me.ClientSize = New System.Drawing.Size(744, 529)
		Me.Controls.Add(Me.EnDescription)
		Me.Controls.Add(Me.GCalc)
		Me.Controls.Add(Me.Label1)
		Me.Controls.Add(Me.EnNotes)
		Me.Controls.Add(Me.PBCalculate)
		Me.Controls.Add(Me.PBCalcExit)
		Me.Controls.Add(Me.PBCancel)
		Me.Controls.Add(Me.Frame2)
		Me.Controls.Add(Me.LDescription)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
		Me.Location = New System.Drawing.Point(3, 29)
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.Name = "FmCalculator"
		Me.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ShowIcon = False
		Me.ShowInTaskbar = False
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
		Me.Text = "Calculator"
		Me.Frame1.ResumeLayout(False)
		Me.Frame2.ResumeLayout(False)
		Me.GCalc.ClientArea.ResumeLayout(False)
		Me.GCalc.ClientArea.PerformLayout()
		Me.GCalc.ResumeLayout(False)
		Me.ResumeLayout(False)
		Me.PerformLayout()

	End Sub
#End Region 
End Class
