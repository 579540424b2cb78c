<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FmMETCalc
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'This call is required by the Windows Form Designer.
		InitializeComponent()
	End Sub
	'Form overrides dispose to clean up the component list.
	<System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		If Disposing Then
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(Disposing)
	End Sub
	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer
	Friend WithEvents EnTime0 As System.Windows.Forms.NumericUpDown
	Friend WithEvents EnTime1 As System.Windows.Forms.NumericUpDown
	Friend WithEvents EnTime2 As System.Windows.Forms.NumericUpDown
	Friend WithEvents EnTime3 As System.Windows.Forms.NumericUpDown
	Friend WithEvents EnTime4 As System.Windows.Forms.NumericUpDown
	Friend WithEvents EnTime5 As System.Windows.Forms.NumericUpDown
	Friend WithEvents EnTime6 As System.Windows.Forms.NumericUpDown
	Friend WithEvents EnWeek0 As System.Windows.Forms.NumericUpDown
	Friend WithEvents EnWeek1 As System.Windows.Forms.NumericUpDown
	Friend WithEvents EnWeek2 As System.Windows.Forms.NumericUpDown
	Friend WithEvents EnWeek3 As System.Windows.Forms.NumericUpDown
	Friend WithEvents EnWeek4 As System.Windows.Forms.NumericUpDown
	Friend WithEvents EnWeek5 As System.Windows.Forms.NumericUpDown
	Friend WithEvents EnWeek6 As System.Windows.Forms.NumericUpDown
	Public WithEvents LAnswer As System.Windows.Forms.Label
	Public WithEvents Label1 As System.Windows.Forms.Label
	Public WithEvents EnWeight As System.Windows.Forms.TextBox
	Public WithEvents CmWeightUnits As System.Windows.Forms.ComboBox
	Public WithEvents CmActivity0 As System.Windows.Forms.ComboBox
	Public WithEvents CmTimeUnits0 As System.Windows.Forms.ComboBox
	Public WithEvents CmTimeUnits1 As System.Windows.Forms.ComboBox
	Public WithEvents CmTimeUnits2 As System.Windows.Forms.ComboBox
	Public WithEvents CmTimeUnits3 As System.Windows.Forms.ComboBox
	Public WithEvents CmTimeUnits4 As System.Windows.Forms.ComboBox
	Public WithEvents CmTimeUnits5 As System.Windows.Forms.ComboBox
	Public WithEvents CmTimeUnits6 As System.Windows.Forms.ComboBox
	Public WithEvents PBCancel As System.Windows.Forms.Button
	Public WithEvents PBCalculate As System.Windows.Forms.Button
	Public WithEvents _Label1_0 As System.Windows.Forms.Label
	Public WithEvents _Label1_1 As System.Windows.Forms.Label
	Public WithEvents _Label1_3 As System.Windows.Forms.Label
	Public WithEvents _Label1_2 As System.Windows.Forms.Label
	Public WithEvents _Label1_4 As System.Windows.Forms.Label
	Public WithEvents _Label1_5 As System.Windows.Forms.Label
	Public WithEvents _Label1_6 As System.Windows.Forms.Label
	Public WithEvents CBActivity0 As System.Windows.Forms.CheckBox
	Public WithEvents CmActivity1 As System.Windows.Forms.ComboBox
	Public WithEvents CmActivity2 As System.Windows.Forms.ComboBox
	Public WithEvents CmActivity3 As System.Windows.Forms.ComboBox
	Public WithEvents CmActivity4 As System.Windows.Forms.ComboBox
	Public WithEvents CmActivity5 As System.Windows.Forms.ComboBox
	Public WithEvents CmActivity6 As System.Windows.Forms.ComboBox
	Public WithEvents CBActivity1 As System.Windows.Forms.CheckBox
	Public WithEvents _Label2_0 As System.Windows.Forms.Label
	Public WithEvents CBActivity2 As System.Windows.Forms.CheckBox
	Public WithEvents CBActivity3 As System.Windows.Forms.CheckBox
	Public WithEvents CBActivity4 As System.Windows.Forms.CheckBox
	Public WithEvents CBActivity5 As System.Windows.Forms.CheckBox
	Public WithEvents CBActivity6 As System.Windows.Forms.CheckBox
	Public WithEvents PBView As System.Windows.Forms.Button
	Public WithEvents PBPrint As System.Windows.Forms.Button
	Public WithEvents Frame1 As System.Windows.Forms.GroupBox
	Public WithEvents _Label3_0 As System.Windows.Forms.Label
	Public WithEvents _Label3_1 As System.Windows.Forms.Label
	Public WithEvents _Label3_2 As System.Windows.Forms.Label
	Public WithEvents _Label3_3 As System.Windows.Forms.Label
	Public WithEvents _Label3_4 As System.Windows.Forms.Label
	Public WithEvents _Label3_5 As System.Windows.Forms.Label
	Public WithEvents _Label3_6 As System.Windows.Forms.Label
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.EnWeight = New System.Windows.Forms.TextBox
        Me.CmWeightUnits = New System.Windows.Forms.ComboBox
        Me.CmActivity0 = New System.Windows.Forms.ComboBox
        Me.CmTimeUnits0 = New System.Windows.Forms.ComboBox
        Me.CmTimeUnits1 = New System.Windows.Forms.ComboBox
        Me.CmTimeUnits2 = New System.Windows.Forms.ComboBox
        Me.CmTimeUnits3 = New System.Windows.Forms.ComboBox
        Me.CmTimeUnits4 = New System.Windows.Forms.ComboBox
        Me.CmTimeUnits5 = New System.Windows.Forms.ComboBox
        Me.CmTimeUnits6 = New System.Windows.Forms.ComboBox
        Me.PBCancel = New System.Windows.Forms.Button
        Me.PBCalculate = New System.Windows.Forms.Button
        Me._Label1_0 = New System.Windows.Forms.Label
        Me._Label1_1 = New System.Windows.Forms.Label
        Me._Label1_3 = New System.Windows.Forms.Label
        Me._Label1_2 = New System.Windows.Forms.Label
        Me._Label1_4 = New System.Windows.Forms.Label
        Me._Label1_5 = New System.Windows.Forms.Label
        Me._Label1_6 = New System.Windows.Forms.Label
        Me.CBActivity0 = New System.Windows.Forms.CheckBox
        Me.CmActivity1 = New System.Windows.Forms.ComboBox
        Me.CmActivity2 = New System.Windows.Forms.ComboBox
        Me.CmActivity3 = New System.Windows.Forms.ComboBox
        Me.CmActivity4 = New System.Windows.Forms.ComboBox
        Me.CmActivity5 = New System.Windows.Forms.ComboBox
        Me.CmActivity6 = New System.Windows.Forms.ComboBox
        Me.CBActivity1 = New System.Windows.Forms.CheckBox
        Me._Label2_0 = New System.Windows.Forms.Label
        Me.CBActivity2 = New System.Windows.Forms.CheckBox
        Me.CBActivity3 = New System.Windows.Forms.CheckBox
        Me.CBActivity4 = New System.Windows.Forms.CheckBox
        Me.CBActivity5 = New System.Windows.Forms.CheckBox
        Me.CBActivity6 = New System.Windows.Forms.CheckBox
        Me.PBView = New System.Windows.Forms.Button
        Me.PBPrint = New System.Windows.Forms.Button
        Me.Frame1 = New System.Windows.Forms.GroupBox
        Me._Label3_0 = New System.Windows.Forms.Label
        Me._Label3_1 = New System.Windows.Forms.Label
        Me._Label3_2 = New System.Windows.Forms.Label
        Me._Label3_3 = New System.Windows.Forms.Label
        Me._Label3_4 = New System.Windows.Forms.Label
        Me._Label3_5 = New System.Windows.Forms.Label
        Me._Label3_6 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.EnTime0 = New System.Windows.Forms.NumericUpDown
        Me.EnTime1 = New System.Windows.Forms.NumericUpDown
        Me.EnTime2 = New System.Windows.Forms.NumericUpDown
        Me.EnTime3 = New System.Windows.Forms.NumericUpDown
        Me.EnTime4 = New System.Windows.Forms.NumericUpDown
        Me.EnTime5 = New System.Windows.Forms.NumericUpDown
        Me.EnTime6 = New System.Windows.Forms.NumericUpDown
        Me.EnWeek0 = New System.Windows.Forms.NumericUpDown
        Me.EnWeek1 = New System.Windows.Forms.NumericUpDown
        Me.EnWeek2 = New System.Windows.Forms.NumericUpDown
        Me.EnWeek3 = New System.Windows.Forms.NumericUpDown
        Me.EnWeek4 = New System.Windows.Forms.NumericUpDown
        Me.EnWeek5 = New System.Windows.Forms.NumericUpDown
        Me.EnWeek6 = New System.Windows.Forms.NumericUpDown
        Me.LAnswer = New System.Windows.Forms.Label
        Me.Frame1.SuspendLayout()
        CType(Me.EnTime0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EnTime1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EnTime2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EnTime3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EnTime4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EnTime5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EnTime6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EnWeek0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EnWeek1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EnWeek2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EnWeek3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EnWeek4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EnWeek5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EnWeek6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'EnWeight
        '
        Me.EnWeight.AcceptsReturn = True
        Me.EnWeight.BackColor = System.Drawing.SystemColors.Window
        Me.EnWeight.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.EnWeight.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EnWeight.ForeColor = System.Drawing.SystemColors.WindowText
        Me.EnWeight.Location = New System.Drawing.Point(229, 57)
        Me.EnWeight.MaxLength = 0
        Me.EnWeight.Name = "EnWeight"
        Me.EnWeight.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EnWeight.Size = New System.Drawing.Size(41, 20)
        Me.EnWeight.TabIndex = 0
        Me.EnWeight.Tag = ""
        '
        'CmWeightUnits
        '
        Me.CmWeightUnits.BackColor = System.Drawing.SystemColors.Window
        Me.CmWeightUnits.Cursor = System.Windows.Forms.Cursors.Default
        Me.CmWeightUnits.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmWeightUnits.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmWeightUnits.ForeColor = System.Drawing.SystemColors.WindowText
        Me.CmWeightUnits.Location = New System.Drawing.Point(275, 57)
        Me.CmWeightUnits.Name = "CmWeightUnits"
        Me.CmWeightUnits.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CmWeightUnits.Size = New System.Drawing.Size(107, 22)
        Me.CmWeightUnits.TabIndex = 1
        '
        'CmActivity0
        '
        Me.CmActivity0.BackColor = System.Drawing.SystemColors.Window
        Me.CmActivity0.Cursor = System.Windows.Forms.Cursors.Default
        Me.CmActivity0.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmActivity0.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmActivity0.ForeColor = System.Drawing.SystemColors.WindowText
        Me.CmActivity0.Location = New System.Drawing.Point(70, 97)
        Me.CmActivity0.Name = "CmActivity0"
        Me.CmActivity0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CmActivity0.Size = New System.Drawing.Size(207, 22)
        Me.CmActivity0.TabIndex = 3
        Me.CmActivity0.Tag = "0"
        '
        'CmTimeUnits0
        '
        Me.CmTimeUnits0.BackColor = System.Drawing.SystemColors.Window
        Me.CmTimeUnits0.Cursor = System.Windows.Forms.Cursors.Default
        Me.CmTimeUnits0.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmTimeUnits0.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmTimeUnits0.ForeColor = System.Drawing.SystemColors.WindowText
        Me.CmTimeUnits0.Location = New System.Drawing.Point(415, 95)
        Me.CmTimeUnits0.Name = "CmTimeUnits0"
        Me.CmTimeUnits0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CmTimeUnits0.Size = New System.Drawing.Size(103, 22)
        Me.CmTimeUnits0.TabIndex = 6
        Me.CmTimeUnits0.Tag = "0"
        '
        'CmTimeUnits1
        '
        Me.CmTimeUnits1.BackColor = System.Drawing.SystemColors.Window
        Me.CmTimeUnits1.Cursor = System.Windows.Forms.Cursors.Default
        Me.CmTimeUnits1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmTimeUnits1.Enabled = False
        Me.CmTimeUnits1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmTimeUnits1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.CmTimeUnits1.Location = New System.Drawing.Point(415, 127)
        Me.CmTimeUnits1.Name = "CmTimeUnits1"
        Me.CmTimeUnits1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CmTimeUnits1.Size = New System.Drawing.Size(103, 22)
        Me.CmTimeUnits1.TabIndex = 13
        Me.CmTimeUnits1.Tag = "1"
        '
        'CmTimeUnits2
        '
        Me.CmTimeUnits2.BackColor = System.Drawing.SystemColors.Window
        Me.CmTimeUnits2.Cursor = System.Windows.Forms.Cursors.Default
        Me.CmTimeUnits2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmTimeUnits2.Enabled = False
        Me.CmTimeUnits2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmTimeUnits2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.CmTimeUnits2.Location = New System.Drawing.Point(415, 161)
        Me.CmTimeUnits2.Name = "CmTimeUnits2"
        Me.CmTimeUnits2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CmTimeUnits2.Size = New System.Drawing.Size(103, 22)
        Me.CmTimeUnits2.TabIndex = 20
        Me.CmTimeUnits2.Tag = "2"
        '
        'CmTimeUnits3
        '
        Me.CmTimeUnits3.BackColor = System.Drawing.SystemColors.Window
        Me.CmTimeUnits3.Cursor = System.Windows.Forms.Cursors.Default
        Me.CmTimeUnits3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmTimeUnits3.Enabled = False
        Me.CmTimeUnits3.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmTimeUnits3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.CmTimeUnits3.Location = New System.Drawing.Point(415, 195)
        Me.CmTimeUnits3.Name = "CmTimeUnits3"
        Me.CmTimeUnits3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CmTimeUnits3.Size = New System.Drawing.Size(103, 22)
        Me.CmTimeUnits3.TabIndex = 27
        Me.CmTimeUnits3.Tag = "3"
        '
        'CmTimeUnits4
        '
        Me.CmTimeUnits4.BackColor = System.Drawing.SystemColors.Window
        Me.CmTimeUnits4.Cursor = System.Windows.Forms.Cursors.Default
        Me.CmTimeUnits4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmTimeUnits4.Enabled = False
        Me.CmTimeUnits4.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmTimeUnits4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.CmTimeUnits4.Location = New System.Drawing.Point(415, 227)
        Me.CmTimeUnits4.Name = "CmTimeUnits4"
        Me.CmTimeUnits4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CmTimeUnits4.Size = New System.Drawing.Size(103, 22)
        Me.CmTimeUnits4.TabIndex = 34
        Me.CmTimeUnits4.Tag = "4"
        '
        'CmTimeUnits5
        '
        Me.CmTimeUnits5.BackColor = System.Drawing.SystemColors.Window
        Me.CmTimeUnits5.Cursor = System.Windows.Forms.Cursors.Default
        Me.CmTimeUnits5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmTimeUnits5.Enabled = False
        Me.CmTimeUnits5.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmTimeUnits5.ForeColor = System.Drawing.SystemColors.WindowText
        Me.CmTimeUnits5.Location = New System.Drawing.Point(415, 259)
        Me.CmTimeUnits5.Name = "CmTimeUnits5"
        Me.CmTimeUnits5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CmTimeUnits5.Size = New System.Drawing.Size(103, 22)
        Me.CmTimeUnits5.TabIndex = 41
        Me.CmTimeUnits5.Tag = "5"
        '
        'CmTimeUnits6
        '
        Me.CmTimeUnits6.BackColor = System.Drawing.SystemColors.Window
        Me.CmTimeUnits6.Cursor = System.Windows.Forms.Cursors.Default
        Me.CmTimeUnits6.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmTimeUnits6.Enabled = False
        Me.CmTimeUnits6.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmTimeUnits6.ForeColor = System.Drawing.SystemColors.WindowText
        Me.CmTimeUnits6.Location = New System.Drawing.Point(415, 291)
        Me.CmTimeUnits6.Name = "CmTimeUnits6"
        Me.CmTimeUnits6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CmTimeUnits6.Size = New System.Drawing.Size(103, 22)
        Me.CmTimeUnits6.TabIndex = 48
        Me.CmTimeUnits6.Tag = "6"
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
        Me.PBCancel.Location = New System.Drawing.Point(318, 363)
        Me.PBCancel.Name = "PBCancel"
        Me.PBCancel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PBCancel.Size = New System.Drawing.Size(66, 38)
        Me.PBCancel.TabIndex = 53
        Me.PBCancel.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.PBCancel.UseVisualStyleBackColor = False
        '
        'PBCalculate
        '
        Me.PBCalculate.BackColor = System.Drawing.SystemColors.Control
        Me.PBCalculate.BackgroundImage = My.Resources.Resources.calculate_A
        Me.PBCalculate.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PBCalculate.Cursor = System.Windows.Forms.Cursors.Default
        Me.PBCalculate.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PBCalculate.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PBCalculate.Location = New System.Drawing.Point(240, 363)
        Me.PBCalculate.Name = "PBCalculate"
        Me.PBCalculate.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PBCalculate.Size = New System.Drawing.Size(66, 38)
        Me.PBCalculate.TabIndex = 52
        Me.PBCalculate.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.PBCalculate.UseVisualStyleBackColor = False
        '
        '_Label1_0
        '
        Me._Label1_0.BackColor = System.Drawing.Color.Transparent
        Me._Label1_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_0.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label1_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label1_0.Location = New System.Drawing.Point(279, 91)
        Me._Label1_0.Name = "_Label1_0"
        Me._Label1_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_0.Size = New System.Drawing.Size(87, 31)
        Me._Label1_0.TabIndex = 4
        Me._Label1_0.Tag = "0"
        Me._Label1_0.Text = "Time Performing Activity:"
        Me._Label1_0.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        '_Label1_1
        '
        Me._Label1_1.BackColor = System.Drawing.Color.Transparent
        Me._Label1_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_1.Enabled = False
        Me._Label1_1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label1_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label1_1.Location = New System.Drawing.Point(279, 121)
        Me._Label1_1.Name = "_Label1_1"
        Me._Label1_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_1.Size = New System.Drawing.Size(87, 31)
        Me._Label1_1.TabIndex = 11
        Me._Label1_1.Tag = "1"
        Me._Label1_1.Text = "Time Performing Activity:"
        Me._Label1_1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        '_Label1_3
        '
        Me._Label1_3.BackColor = System.Drawing.Color.Transparent
        Me._Label1_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_3.Enabled = False
        Me._Label1_3.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label1_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label1_3.Location = New System.Drawing.Point(279, 189)
        Me._Label1_3.Name = "_Label1_3"
        Me._Label1_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_3.Size = New System.Drawing.Size(87, 31)
        Me._Label1_3.TabIndex = 25
        Me._Label1_3.Tag = "3"
        Me._Label1_3.Text = "Time Performing Activity:"
        Me._Label1_3.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        '_Label1_2
        '
        Me._Label1_2.BackColor = System.Drawing.Color.Transparent
        Me._Label1_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_2.Enabled = False
        Me._Label1_2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label1_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label1_2.Location = New System.Drawing.Point(279, 155)
        Me._Label1_2.Name = "_Label1_2"
        Me._Label1_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_2.Size = New System.Drawing.Size(87, 31)
        Me._Label1_2.TabIndex = 18
        Me._Label1_2.Tag = "2"
        Me._Label1_2.Text = "Time Performing Activity:"
        Me._Label1_2.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        '_Label1_4
        '
        Me._Label1_4.BackColor = System.Drawing.Color.Transparent
        Me._Label1_4.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_4.Enabled = False
        Me._Label1_4.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label1_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label1_4.Location = New System.Drawing.Point(279, 221)
        Me._Label1_4.Name = "_Label1_4"
        Me._Label1_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_4.Size = New System.Drawing.Size(87, 31)
        Me._Label1_4.TabIndex = 32
        Me._Label1_4.Tag = "4"
        Me._Label1_4.Text = "Time Performing Activity:"
        Me._Label1_4.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        '_Label1_5
        '
        Me._Label1_5.BackColor = System.Drawing.Color.Transparent
        Me._Label1_5.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_5.Enabled = False
        Me._Label1_5.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label1_5.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label1_5.Location = New System.Drawing.Point(279, 253)
        Me._Label1_5.Name = "_Label1_5"
        Me._Label1_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_5.Size = New System.Drawing.Size(87, 31)
        Me._Label1_5.TabIndex = 39
        Me._Label1_5.Tag = "5"
        Me._Label1_5.Text = "Time Performing Activity:"
        Me._Label1_5.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        '_Label1_6
        '
        Me._Label1_6.BackColor = System.Drawing.Color.Transparent
        Me._Label1_6.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_6.Enabled = False
        Me._Label1_6.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label1_6.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label1_6.Location = New System.Drawing.Point(279, 285)
        Me._Label1_6.Name = "_Label1_6"
        Me._Label1_6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_6.Size = New System.Drawing.Size(87, 31)
        Me._Label1_6.TabIndex = 46
        Me._Label1_6.Tag = "6"
        Me._Label1_6.Text = "Time Performing Activity:"
        Me._Label1_6.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'CBActivity0
        '
        Me.CBActivity0.BackColor = System.Drawing.Color.Transparent
        Me.CBActivity0.Cursor = System.Windows.Forms.Cursors.Default
        Me.CBActivity0.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CBActivity0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CBActivity0.Location = New System.Drawing.Point(8, 97)
        Me.CBActivity0.Name = "CBActivity0"
        Me.CBActivity0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CBActivity0.Size = New System.Drawing.Size(69, 19)
        Me.CBActivity0.TabIndex = 2
        Me.CBActivity0.Tag = "0"
        Me.CBActivity0.Text = "Activity"
        Me.CBActivity0.UseVisualStyleBackColor = False
        '
        'CmActivity1
        '
        Me.CmActivity1.BackColor = System.Drawing.SystemColors.Window
        Me.CmActivity1.Cursor = System.Windows.Forms.Cursors.Default
        Me.CmActivity1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmActivity1.Enabled = False
        Me.CmActivity1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmActivity1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.CmActivity1.Location = New System.Drawing.Point(70, 129)
        Me.CmActivity1.Name = "CmActivity1"
        Me.CmActivity1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CmActivity1.Size = New System.Drawing.Size(207, 22)
        Me.CmActivity1.TabIndex = 10
        Me.CmActivity1.Tag = "1"
        '
        'CmActivity2
        '
        Me.CmActivity2.BackColor = System.Drawing.SystemColors.Window
        Me.CmActivity2.Cursor = System.Windows.Forms.Cursors.Default
        Me.CmActivity2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmActivity2.Enabled = False
        Me.CmActivity2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmActivity2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.CmActivity2.Location = New System.Drawing.Point(70, 163)
        Me.CmActivity2.Name = "CmActivity2"
        Me.CmActivity2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CmActivity2.Size = New System.Drawing.Size(207, 22)
        Me.CmActivity2.TabIndex = 17
        Me.CmActivity2.Tag = "2"
        '
        'CmActivity3
        '
        Me.CmActivity3.BackColor = System.Drawing.SystemColors.Window
        Me.CmActivity3.Cursor = System.Windows.Forms.Cursors.Default
        Me.CmActivity3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmActivity3.Enabled = False
        Me.CmActivity3.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmActivity3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.CmActivity3.Location = New System.Drawing.Point(70, 197)
        Me.CmActivity3.Name = "CmActivity3"
        Me.CmActivity3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CmActivity3.Size = New System.Drawing.Size(207, 22)
        Me.CmActivity3.TabIndex = 24
        Me.CmActivity3.Tag = "3"
        '
        'CmActivity4
        '
        Me.CmActivity4.BackColor = System.Drawing.SystemColors.Window
        Me.CmActivity4.Cursor = System.Windows.Forms.Cursors.Default
        Me.CmActivity4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmActivity4.Enabled = False
        Me.CmActivity4.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmActivity4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.CmActivity4.Location = New System.Drawing.Point(70, 229)
        Me.CmActivity4.Name = "CmActivity4"
        Me.CmActivity4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CmActivity4.Size = New System.Drawing.Size(207, 22)
        Me.CmActivity4.TabIndex = 31
        Me.CmActivity4.Tag = "4"
        '
        'CmActivity5
        '
        Me.CmActivity5.BackColor = System.Drawing.SystemColors.Window
        Me.CmActivity5.Cursor = System.Windows.Forms.Cursors.Default
        Me.CmActivity5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmActivity5.Enabled = False
        Me.CmActivity5.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmActivity5.ForeColor = System.Drawing.SystemColors.WindowText
        Me.CmActivity5.Location = New System.Drawing.Point(70, 261)
        Me.CmActivity5.Name = "CmActivity5"
        Me.CmActivity5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CmActivity5.Size = New System.Drawing.Size(207, 22)
        Me.CmActivity5.TabIndex = 38
        Me.CmActivity5.Tag = "5"
        '
        'CmActivity6
        '
        Me.CmActivity6.BackColor = System.Drawing.SystemColors.Window
        Me.CmActivity6.Cursor = System.Windows.Forms.Cursors.Default
        Me.CmActivity6.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmActivity6.Enabled = False
        Me.CmActivity6.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmActivity6.ForeColor = System.Drawing.SystemColors.WindowText
        Me.CmActivity6.Location = New System.Drawing.Point(70, 293)
        Me.CmActivity6.Name = "CmActivity6"
        Me.CmActivity6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CmActivity6.Size = New System.Drawing.Size(207, 22)
        Me.CmActivity6.TabIndex = 45
        Me.CmActivity6.Tag = "6"
        '
        'CBActivity1
        '
        Me.CBActivity1.BackColor = System.Drawing.Color.Transparent
        Me.CBActivity1.Cursor = System.Windows.Forms.Cursors.Default
        Me.CBActivity1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CBActivity1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CBActivity1.Location = New System.Drawing.Point(8, 129)
        Me.CBActivity1.Name = "CBActivity1"
        Me.CBActivity1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CBActivity1.Size = New System.Drawing.Size(69, 19)
        Me.CBActivity1.TabIndex = 9
        Me.CBActivity1.Tag = "1"
        Me.CBActivity1.Text = "Activity"
        Me.CBActivity1.UseVisualStyleBackColor = False
        '
        '_Label2_0
        '
        Me._Label2_0.BackColor = System.Drawing.Color.Transparent
        Me._Label2_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label2_0.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label2_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label2_0.Location = New System.Drawing.Point(130, 9)
        Me._Label2_0.Name = "_Label2_0"
        Me._Label2_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label2_0.Size = New System.Drawing.Size(365, 31)
        Me._Label2_0.TabIndex = 110
        Me._Label2_0.Text = "The actual calories burned will vary depending upon the intensity of the activity" & _
            ".  The calculations are based on average values."
        '
        'CBActivity2
        '
        Me.CBActivity2.BackColor = System.Drawing.Color.Transparent
        Me.CBActivity2.Cursor = System.Windows.Forms.Cursors.Default
        Me.CBActivity2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CBActivity2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CBActivity2.Location = New System.Drawing.Point(8, 163)
        Me.CBActivity2.Name = "CBActivity2"
        Me.CBActivity2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CBActivity2.Size = New System.Drawing.Size(69, 19)
        Me.CBActivity2.TabIndex = 16
        Me.CBActivity2.Tag = "2"
        Me.CBActivity2.Text = "Activity"
        Me.CBActivity2.UseVisualStyleBackColor = False
        '
        'CBActivity3
        '
        Me.CBActivity3.BackColor = System.Drawing.Color.Transparent
        Me.CBActivity3.Cursor = System.Windows.Forms.Cursors.Default
        Me.CBActivity3.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CBActivity3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CBActivity3.Location = New System.Drawing.Point(8, 197)
        Me.CBActivity3.Name = "CBActivity3"
        Me.CBActivity3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CBActivity3.Size = New System.Drawing.Size(69, 19)
        Me.CBActivity3.TabIndex = 23
        Me.CBActivity3.Tag = "3"
        Me.CBActivity3.Text = "Activity"
        Me.CBActivity3.UseVisualStyleBackColor = False
        '
        'CBActivity4
        '
        Me.CBActivity4.BackColor = System.Drawing.Color.Transparent
        Me.CBActivity4.Cursor = System.Windows.Forms.Cursors.Default
        Me.CBActivity4.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CBActivity4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CBActivity4.Location = New System.Drawing.Point(8, 229)
        Me.CBActivity4.Name = "CBActivity4"
        Me.CBActivity4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CBActivity4.Size = New System.Drawing.Size(69, 19)
        Me.CBActivity4.TabIndex = 30
        Me.CBActivity4.Tag = "4"
        Me.CBActivity4.Text = "Activity"
        Me.CBActivity4.UseVisualStyleBackColor = False
        '
        'CBActivity5
        '
        Me.CBActivity5.BackColor = System.Drawing.Color.Transparent
        Me.CBActivity5.Cursor = System.Windows.Forms.Cursors.Default
        Me.CBActivity5.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CBActivity5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CBActivity5.Location = New System.Drawing.Point(8, 261)
        Me.CBActivity5.Name = "CBActivity5"
        Me.CBActivity5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CBActivity5.Size = New System.Drawing.Size(69, 19)
        Me.CBActivity5.TabIndex = 37
        Me.CBActivity5.Tag = "5"
        Me.CBActivity5.Text = "Activity"
        Me.CBActivity5.UseVisualStyleBackColor = False
        '
        'CBActivity6
        '
        Me.CBActivity6.BackColor = System.Drawing.Color.Transparent
        Me.CBActivity6.Cursor = System.Windows.Forms.Cursors.Default
        Me.CBActivity6.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CBActivity6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CBActivity6.Location = New System.Drawing.Point(8, 293)
        Me.CBActivity6.Name = "CBActivity6"
        Me.CBActivity6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CBActivity6.Size = New System.Drawing.Size(69, 19)
        Me.CBActivity6.TabIndex = 44
        Me.CBActivity6.Tag = "6"
        Me.CBActivity6.Text = "Activity"
        Me.CBActivity6.UseVisualStyleBackColor = False
        '
        'PBView
        '
        Me.PBView.BackColor = System.Drawing.SystemColors.Control
        Me.PBView.BackgroundImage = My.Resources.Resources.view_D
        Me.PBView.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PBView.Cursor = System.Windows.Forms.Cursors.Default
        Me.PBView.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PBView.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PBView.Location = New System.Drawing.Point(79, 16)
        Me.PBView.Name = "PBView"
        Me.PBView.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PBView.Size = New System.Drawing.Size(63, 32)
        Me.PBView.TabIndex = 1
        Me.PBView.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.PBView.UseVisualStyleBackColor = False
        '
        'PBPrint
        '
        Me.PBPrint.BackColor = System.Drawing.SystemColors.Control
        Me.PBPrint.BackgroundImage = My.Resources.Resources.print_D
        Me.PBPrint.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PBPrint.Cursor = System.Windows.Forms.Cursors.Default
        Me.PBPrint.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PBPrint.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PBPrint.Location = New System.Drawing.Point(8, 16)
        Me.PBPrint.Name = "PBPrint"
        Me.PBPrint.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PBPrint.Size = New System.Drawing.Size(63, 32)
        Me.PBPrint.TabIndex = 0
        Me.PBPrint.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.PBPrint.UseVisualStyleBackColor = False
        '
        'Frame1
        '
        Me.Frame1.BackColor = System.Drawing.Color.Transparent
        Me.Frame1.Controls.Add(Me.PBView)
        Me.Frame1.Controls.Add(Me.PBPrint)
        Me.Frame1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame1.Location = New System.Drawing.Point(2, 347)
        Me.Frame1.Name = "Frame1"
        Me.Frame1.Padding = New System.Windows.Forms.Padding(0)
        Me.Frame1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame1.Size = New System.Drawing.Size(161, 55)
        Me.Frame1.TabIndex = 51
        Me.Frame1.TabStop = False
        Me.Frame1.Text = "Print Options:"
        '
        '_Label3_0
        '
        Me._Label3_0.BackColor = System.Drawing.Color.Transparent
        Me._Label3_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label3_0.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label3_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label3_0.Location = New System.Drawing.Point(524, 91)
        Me._Label3_0.Name = "_Label3_0"
        Me._Label3_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label3_0.Size = New System.Drawing.Size(57, 31)
        Me._Label3_0.TabIndex = 7
        Me._Label3_0.Tag = "0"
        Me._Label3_0.Text = "Times per week:"
        Me._Label3_0.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        '_Label3_1
        '
        Me._Label3_1.BackColor = System.Drawing.Color.Transparent
        Me._Label3_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label3_1.Enabled = False
        Me._Label3_1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label3_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label3_1.Location = New System.Drawing.Point(524, 121)
        Me._Label3_1.Name = "_Label3_1"
        Me._Label3_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label3_1.Size = New System.Drawing.Size(57, 31)
        Me._Label3_1.TabIndex = 14
        Me._Label3_1.Tag = "1"
        Me._Label3_1.Text = "Times per week:"
        Me._Label3_1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        '_Label3_2
        '
        Me._Label3_2.BackColor = System.Drawing.Color.Transparent
        Me._Label3_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label3_2.Enabled = False
        Me._Label3_2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label3_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label3_2.Location = New System.Drawing.Point(524, 155)
        Me._Label3_2.Name = "_Label3_2"
        Me._Label3_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label3_2.Size = New System.Drawing.Size(57, 31)
        Me._Label3_2.TabIndex = 21
        Me._Label3_2.Tag = "2"
        Me._Label3_2.Text = "Times per week:"
        Me._Label3_2.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        '_Label3_3
        '
        Me._Label3_3.BackColor = System.Drawing.Color.Transparent
        Me._Label3_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label3_3.Enabled = False
        Me._Label3_3.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label3_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label3_3.Location = New System.Drawing.Point(524, 189)
        Me._Label3_3.Name = "_Label3_3"
        Me._Label3_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label3_3.Size = New System.Drawing.Size(57, 31)
        Me._Label3_3.TabIndex = 28
        Me._Label3_3.Tag = "3"
        Me._Label3_3.Text = "Times per week:"
        Me._Label3_3.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        '_Label3_4
        '
        Me._Label3_4.BackColor = System.Drawing.Color.Transparent
        Me._Label3_4.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label3_4.Enabled = False
        Me._Label3_4.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label3_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label3_4.Location = New System.Drawing.Point(524, 221)
        Me._Label3_4.Name = "_Label3_4"
        Me._Label3_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label3_4.Size = New System.Drawing.Size(57, 31)
        Me._Label3_4.TabIndex = 35
        Me._Label3_4.Tag = "4"
        Me._Label3_4.Text = "Times per week:"
        Me._Label3_4.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        '_Label3_5
        '
        Me._Label3_5.BackColor = System.Drawing.Color.Transparent
        Me._Label3_5.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label3_5.Enabled = False
        Me._Label3_5.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label3_5.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label3_5.Location = New System.Drawing.Point(524, 253)
        Me._Label3_5.Name = "_Label3_5"
        Me._Label3_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label3_5.Size = New System.Drawing.Size(57, 31)
        Me._Label3_5.TabIndex = 42
        Me._Label3_5.Tag = "5"
        Me._Label3_5.Text = "Times per week:"
        Me._Label3_5.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        '_Label3_6
        '
        Me._Label3_6.BackColor = System.Drawing.Color.Transparent
        Me._Label3_6.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label3_6.Enabled = False
        Me._Label3_6.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label3_6.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label3_6.Location = New System.Drawing.Point(524, 285)
        Me._Label3_6.Name = "_Label3_6"
        Me._Label3_6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label3_6.Size = New System.Drawing.Size(57, 31)
        Me._Label3_6.TabIndex = 49
        Me._Label3_6.Tag = "6"
        Me._Label3_6.Text = "Times per week:"
        Me._Label3_6.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(136, 60)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(87, 22)
        Me.Label1.TabIndex = 112
        Me.Label1.Text = "Client Weight:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'EnTime0
        '
        Me.EnTime0.Location = New System.Drawing.Point(369, 97)
        Me.EnTime0.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.EnTime0.Name = "EnTime0"
        Me.EnTime0.Size = New System.Drawing.Size(37, 20)
        Me.EnTime0.TabIndex = 5
        Me.EnTime0.Tag = "0"
        '
        'EnTime1
        '
        Me.EnTime1.Location = New System.Drawing.Point(369, 128)
        Me.EnTime1.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.EnTime1.Name = "EnTime1"
        Me.EnTime1.Size = New System.Drawing.Size(37, 20)
        Me.EnTime1.TabIndex = 12
        Me.EnTime1.Tag = "1"
        '
        'EnTime2
        '
        Me.EnTime2.Location = New System.Drawing.Point(369, 161)
        Me.EnTime2.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.EnTime2.Name = "EnTime2"
        Me.EnTime2.Size = New System.Drawing.Size(37, 20)
        Me.EnTime2.TabIndex = 19
        Me.EnTime2.Tag = "2"
        '
        'EnTime3
        '
        Me.EnTime3.Location = New System.Drawing.Point(369, 195)
        Me.EnTime3.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.EnTime3.Name = "EnTime3"
        Me.EnTime3.Size = New System.Drawing.Size(37, 20)
        Me.EnTime3.TabIndex = 26
        Me.EnTime3.Tag = "3"
        '
        'EnTime4
        '
        Me.EnTime4.Location = New System.Drawing.Point(369, 227)
        Me.EnTime4.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.EnTime4.Name = "EnTime4"
        Me.EnTime4.Size = New System.Drawing.Size(37, 20)
        Me.EnTime4.TabIndex = 33
        Me.EnTime4.Tag = "4"
        '
        'EnTime5
        '
        Me.EnTime5.Location = New System.Drawing.Point(369, 259)
        Me.EnTime5.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.EnTime5.Name = "EnTime5"
        Me.EnTime5.Size = New System.Drawing.Size(37, 20)
        Me.EnTime5.TabIndex = 40
        Me.EnTime5.Tag = "5"
        '
        'EnTime6
        '
        Me.EnTime6.Location = New System.Drawing.Point(369, 291)
        Me.EnTime6.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.EnTime6.Name = "EnTime6"
        Me.EnTime6.Size = New System.Drawing.Size(37, 20)
        Me.EnTime6.TabIndex = 47
        Me.EnTime6.Tag = "6"
        '
        'EnWeek0
        '
        Me.EnWeek0.Location = New System.Drawing.Point(584, 96)
        Me.EnWeek0.Name = "EnWeek0"
        Me.EnWeek0.Size = New System.Drawing.Size(37, 20)
        Me.EnWeek0.TabIndex = 8
        Me.EnWeek0.Tag = "0"
        '
        'EnWeek1
        '
        Me.EnWeek1.Location = New System.Drawing.Point(584, 128)
        Me.EnWeek1.Name = "EnWeek1"
        Me.EnWeek1.Size = New System.Drawing.Size(37, 20)
        Me.EnWeek1.TabIndex = 15
        Me.EnWeek1.Tag = "1"
        '
        'EnWeek2
        '
        Me.EnWeek2.Location = New System.Drawing.Point(584, 161)
        Me.EnWeek2.Name = "EnWeek2"
        Me.EnWeek2.Size = New System.Drawing.Size(37, 20)
        Me.EnWeek2.TabIndex = 22
        Me.EnWeek2.Tag = "2"
        '
        'EnWeek3
        '
        Me.EnWeek3.Location = New System.Drawing.Point(584, 195)
        Me.EnWeek3.Name = "EnWeek3"
        Me.EnWeek3.Size = New System.Drawing.Size(37, 20)
        Me.EnWeek3.TabIndex = 29
        Me.EnWeek3.Tag = "3"
        '
        'EnWeek4
        '
        Me.EnWeek4.Location = New System.Drawing.Point(584, 228)
        Me.EnWeek4.Name = "EnWeek4"
        Me.EnWeek4.Size = New System.Drawing.Size(37, 20)
        Me.EnWeek4.TabIndex = 36
        Me.EnWeek4.Tag = "4"
        '
        'EnWeek5
        '
        Me.EnWeek5.Location = New System.Drawing.Point(584, 259)
        Me.EnWeek5.Name = "EnWeek5"
        Me.EnWeek5.Size = New System.Drawing.Size(37, 20)
        Me.EnWeek5.TabIndex = 43
        Me.EnWeek5.Tag = "5"
        '
        'EnWeek6
        '
        Me.EnWeek6.Location = New System.Drawing.Point(584, 291)
        Me.EnWeek6.Name = "EnWeek6"
        Me.EnWeek6.Size = New System.Drawing.Size(37, 20)
        Me.EnWeek6.TabIndex = 50
        Me.EnWeek6.Tag = "6"
        '
        'LAnswer
        '
        Me.LAnswer.BackColor = System.Drawing.Color.Transparent
        Me.LAnswer.Cursor = System.Windows.Forms.Cursors.Default
        Me.LAnswer.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LAnswer.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LAnswer.Location = New System.Drawing.Point(169, 329)
        Me.LAnswer.Name = "LAnswer"
        Me.LAnswer.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LAnswer.Size = New System.Drawing.Size(292, 31)
        Me.LAnswer.TabIndex = 127
        Me.LAnswer.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'FmMETCalc
        '
        Me.AcceptButton = Me.PBCalculate
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(165, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(165, Byte), Integer))
        Me.CancelButton = Me.PBCancel
        Me.ClientSize = New System.Drawing.Size(624, 409)
        Me.Controls.Add(Me.LAnswer)
        Me.Controls.Add(Me.EnWeek6)
        Me.Controls.Add(Me.EnWeek5)
        Me.Controls.Add(Me.EnWeek4)
        Me.Controls.Add(Me.EnWeek3)
        Me.Controls.Add(Me.EnWeek2)
        Me.Controls.Add(Me.EnWeek1)
        Me.Controls.Add(Me.EnWeek0)
        Me.Controls.Add(Me.EnTime6)
        Me.Controls.Add(Me.EnTime5)
        Me.Controls.Add(Me.EnTime4)
        Me.Controls.Add(Me.EnTime3)
        Me.Controls.Add(Me.EnTime2)
        Me.Controls.Add(Me.EnTime1)
        Me.Controls.Add(Me.EnTime0)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.EnWeight)
        Me.Controls.Add(Me.CmWeightUnits)
        Me.Controls.Add(Me.CmActivity0)
        Me.Controls.Add(Me.CmTimeUnits0)
        Me.Controls.Add(Me.PBCancel)
        Me.Controls.Add(Me.PBCalculate)
        Me.Controls.Add(Me.CBActivity0)
        Me.Controls.Add(Me.CmTimeUnits1)
        Me.Controls.Add(Me.CmActivity1)
        Me.Controls.Add(Me.CBActivity1)
        Me.Controls.Add(Me.CmTimeUnits2)
        Me.Controls.Add(Me.CmActivity2)
        Me.Controls.Add(Me.CBActivity2)
        Me.Controls.Add(Me.CmTimeUnits3)
        Me.Controls.Add(Me.CmActivity3)
        Me.Controls.Add(Me.CBActivity3)
        Me.Controls.Add(Me.CmTimeUnits4)
        Me.Controls.Add(Me.CmActivity4)
        Me.Controls.Add(Me.CBActivity4)
        Me.Controls.Add(Me.CmTimeUnits5)
        Me.Controls.Add(Me.CmActivity5)
        Me.Controls.Add(Me.CBActivity5)
        Me.Controls.Add(Me.CmTimeUnits6)
        Me.Controls.Add(Me.CmActivity6)
        Me.Controls.Add(Me.CBActivity6)
        Me.Controls.Add(Me.Frame1)
        Me.Controls.Add(Me._Label1_0)
        Me.Controls.Add(Me._Label1_1)
        Me.Controls.Add(Me._Label1_3)
        Me.Controls.Add(Me._Label2_0)
        Me.Controls.Add(Me._Label1_2)
        Me.Controls.Add(Me._Label1_4)
        Me.Controls.Add(Me._Label1_5)
        Me.Controls.Add(Me._Label1_6)
        Me.Controls.Add(Me._Label3_0)
        Me.Controls.Add(Me._Label3_1)
        Me.Controls.Add(Me._Label3_2)
        Me.Controls.Add(Me._Label3_3)
        Me.Controls.Add(Me._Label3_4)
        Me.Controls.Add(Me._Label3_5)
        Me.Controls.Add(Me._Label3_6)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FmMETCalc"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Exercise to Calorie Calculator"
        Me.Frame1.ResumeLayout(False)
        CType(Me.EnTime0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EnTime1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EnTime2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EnTime3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EnTime4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EnTime5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EnTime6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EnWeek0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EnWeek1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EnWeek2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EnWeek3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EnWeek4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EnWeek5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EnWeek6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
#End Region 
End Class
