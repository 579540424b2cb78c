Partial Class FmSet
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'Do not modify it using the code editor.
    Private Sub InitializeComponent()
        Dim appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FmSet))
        Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab7 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab6 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab5 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab4 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Me.UltraTabPageControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.CBUpdate = New System.Windows.Forms.CheckBox
        Me.EnMonths = New System.Windows.Forms.NumericUpDown
        Me.EnBottom = New System.Windows.Forms.TextBox
        Me.Frame2 = New System.Windows.Forms.GroupBox
        Me.EnRepetitions = New System.Windows.Forms.NumericUpDown
        Me.EnSets = New System.Windows.Forms.NumericUpDown
        Me.Frame4 = New System.Windows.Forms.GroupBox
        Me.EnWeightPercent = New System.Windows.Forms.NumericUpDown
        Me.RBWConstant = New System.Windows.Forms.RadioButton
        Me.RBWDecrease = New System.Windows.Forms.RadioButton
        Me.RBWIncrease = New System.Windows.Forms.RadioButton
        Me.Label8 = New System.Windows.Forms.Label
        Me.Frame3 = New System.Windows.Forms.GroupBox
        Me.RBRConstant = New System.Windows.Forms.RadioButton
        Me.RBRDecrease = New System.Windows.Forms.RadioButton
        Me.EnRepPercent = New System.Windows.Forms.NumericUpDown
        Me.RBRIncrease = New System.Windows.Forms.RadioButton
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Frame1 = New System.Windows.Forms.GroupBox
        Me.RBAnatomical = New System.Windows.Forms.RadioButton
        Me.RBCommon = New System.Windows.Forms.RadioButton
        Me.CBBubble = New System.Windows.Forms.CheckBox
        Me.EnLeft = New System.Windows.Forms.TextBox
        Me.CBMetric = New System.Windows.Forms.CheckBox
        Me.EnRight = New System.Windows.Forms.TextBox
        Me.EnTop = New System.Windows.Forms.TextBox
        Me.PBNetwork = New System.Windows.Forms.Button
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label22 = New System.Windows.Forms.Label
        Me.Label23 = New System.Windows.Forms.Label
        Me.Label24 = New System.Windows.Forms.Label
        Me.Label25 = New System.Windows.Forms.Label
        Me.CBLogin = New System.Windows.Forms.CheckBox
        Me.LNetworkCopies = New System.Windows.Forms.Label
        Me.UltraTabPageControl5 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.EnDecimals = New System.Windows.Forms.NumericUpDown
        Me.Label31 = New System.Windows.Forms.Label
        Me.CBGrams = New System.Windows.Forms.CheckBox
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.CBUserDatabase = New System.Windows.Forms.CheckBox
        Me.CBElteTo = New System.Windows.Forms.CheckBox
        Me.CBAustralia = New System.Windows.Forms.CheckBox
        Me.CBCanada = New System.Windows.Forms.CheckBox
        Me.CBUSDA = New System.Windows.Forms.CheckBox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.RBKatch = New System.Windows.Forms.RadioButton
        Me.RBMifflin = New System.Windows.Forms.RadioButton
        Me.RBBenedict = New System.Windows.Forms.RadioButton
        Me.CBNutr = New System.Windows.Forms.CheckBox
        Me.Frame5 = New System.Windows.Forms.GroupBox
        Me.EnProtein = New System.Windows.Forms.NumericUpDown
        Me.EnCarbs = New System.Windows.Forms.NumericUpDown
        Me.EnFat = New System.Windows.Forms.NumericUpDown
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.Label20 = New System.Windows.Forms.Label
        Me.Label21 = New System.Windows.Forms.Label
        Me.UltraTabPageControl2 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.EnState = New System.Windows.Forms.TextBox
        Me.PBLogos = New System.Windows.Forms.Button
        Me.Label30 = New System.Windows.Forms.Label
        Me.Label29 = New System.Windows.Forms.Label
        Me.Label28 = New System.Windows.Forms.Label
        Me.Label27 = New System.Windows.Forms.Label
        Me.Label26 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.EnFacility = New System.Windows.Forms.TextBox
        Me.EnSlogan = New System.Windows.Forms.TextBox
        Me.EnAddress1 = New System.Windows.Forms.TextBox
        Me.EnAddress2 = New System.Windows.Forms.TextBox
        Me.EnAddress3 = New System.Windows.Forms.TextBox
        Me.EnCity = New System.Windows.Forms.TextBox
        Me.EnZip = New System.Windows.Forms.TextBox
        Me.EnWebsite = New System.Windows.Forms.TextBox
        Me.EnPhone = New System.Windows.Forms.TextBox
        Me.EnFax = New System.Windows.Forms.TextBox
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.UltraTabPageControl3 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.GServer = New System.Windows.Forms.GroupBox
        Me.CBAuth = New System.Windows.Forms.CheckBox
        Me.EnPassword = New System.Windows.Forms.TextBox
        Me.EnUser = New System.Windows.Forms.TextBox
        Me.EnServer = New System.Windows.Forms.TextBox
        Me.LPassword = New System.Windows.Forms.Label
        Me.LUser = New System.Windows.Forms.Label
        Me.LServer = New System.Windows.Forms.Label
        Me.CBSend = New System.Windows.Forms.CheckBox
        Me.EnCCAddress = New System.Windows.Forms.TextBox
        Me.EnFromAddress = New System.Windows.Forms.TextBox
        Me.Label32 = New System.Windows.Forms.Label
        Me.Label33 = New System.Windows.Forms.Label
        Me.Label34 = New System.Windows.Forms.Label
        Me.UltraTabPageControl4 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.EnDatabase = New System.Windows.Forms.TextBox
        Me.EnPicture = New System.Windows.Forms.TextBox
        Me.EnExe = New System.Windows.Forms.TextBox
        Me.CBMaster = New System.Windows.Forms.CheckBox
        Me.PBClearOpenClients = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.TBSettings = New Infragistics.Win.UltraWinTabControl.UltraTabControl
        Me.UltraTabSharedControlsPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
        Me.PBOk = New System.Windows.Forms.Button
        Me.PBCancel = New System.Windows.Forms.Button
        Me.PBHelp = New System.Windows.Forms.Button
        Me.CBUnitedKingdom = New System.Windows.Forms.CheckBox
        Me.UltraTabPageControl1.SuspendLayout()
        CType(Me.EnMonths, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Frame2.SuspendLayout()
        CType(Me.EnRepetitions, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EnSets, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Frame4.SuspendLayout()
        CType(Me.EnWeightPercent, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Frame3.SuspendLayout()
        CType(Me.EnRepPercent, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Frame1.SuspendLayout()
        Me.UltraTabPageControl5.SuspendLayout()
        CType(Me.EnDecimals, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.Frame5.SuspendLayout()
        CType(Me.EnProtein, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EnCarbs, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EnFat, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl2.SuspendLayout()
        Me.UltraTabPageControl3.SuspendLayout()
        Me.GServer.SuspendLayout()
        Me.UltraTabPageControl4.SuspendLayout()
        CType(Me.TBSettings, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TBSettings.SuspendLayout()
        Me.SuspendLayout()
        '
        'UltraTabPageControl1
        '
        Me.UltraTabPageControl1.Controls.Add(Me.CBUpdate)
        Me.UltraTabPageControl1.Controls.Add(Me.EnMonths)
        Me.UltraTabPageControl1.Controls.Add(Me.EnBottom)
        Me.UltraTabPageControl1.Controls.Add(Me.Frame2)
        Me.UltraTabPageControl1.Controls.Add(Me.Frame1)
        Me.UltraTabPageControl1.Controls.Add(Me.CBBubble)
        Me.UltraTabPageControl1.Controls.Add(Me.EnLeft)
        Me.UltraTabPageControl1.Controls.Add(Me.CBMetric)
        Me.UltraTabPageControl1.Controls.Add(Me.EnRight)
        Me.UltraTabPageControl1.Controls.Add(Me.EnTop)
        Me.UltraTabPageControl1.Controls.Add(Me.PBNetwork)
        Me.UltraTabPageControl1.Controls.Add(Me.Label5)
        Me.UltraTabPageControl1.Controls.Add(Me.Label4)
        Me.UltraTabPageControl1.Controls.Add(Me.Label22)
        Me.UltraTabPageControl1.Controls.Add(Me.Label23)
        Me.UltraTabPageControl1.Controls.Add(Me.Label24)
        Me.UltraTabPageControl1.Controls.Add(Me.Label25)
        Me.UltraTabPageControl1.Controls.Add(Me.CBLogin)
        Me.UltraTabPageControl1.Controls.Add(Me.LNetworkCopies)
        Me.UltraTabPageControl1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl1.Name = "UltraTabPageControl1"
        Me.UltraTabPageControl1.Size = New System.Drawing.Size(562, 298)
        '
        'CBUpdate
        '
        Me.CBUpdate.BackColor = System.Drawing.Color.Transparent
        Me.CBUpdate.Cursor = System.Windows.Forms.Cursors.Default
        Me.CBUpdate.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CBUpdate.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CBUpdate.Location = New System.Drawing.Point(146, 123)
        Me.CBUpdate.Name = "CBUpdate"
        Me.CBUpdate.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CBUpdate.Size = New System.Drawing.Size(254, 21)
        Me.CBUpdate.TabIndex = 8
        Me.CBUpdate.Text = "Automatically Check for Updates on Startup"
        Me.CBUpdate.UseVisualStyleBackColor = False
        '
        'EnMonths
        '
        Me.EnMonths.Location = New System.Drawing.Point(163, 53)
        Me.EnMonths.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.EnMonths.Name = "EnMonths"
        Me.EnMonths.Size = New System.Drawing.Size(41, 20)
        Me.EnMonths.TabIndex = 3
        Me.EnMonths.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'EnBottom
        '
        Me.EnBottom.AcceptsReturn = True
        Me.EnBottom.BackColor = System.Drawing.SystemColors.Window
        Me.EnBottom.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.EnBottom.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EnBottom.ForeColor = System.Drawing.SystemColors.WindowText
        Me.EnBottom.Location = New System.Drawing.Point(476, 266)
        Me.EnBottom.MaxLength = 0
        Me.EnBottom.Name = "EnBottom"
        Me.EnBottom.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EnBottom.Size = New System.Drawing.Size(33, 20)
        Me.EnBottom.TabIndex = 17
        '
        'Frame2
        '
        Me.Frame2.BackColor = System.Drawing.Color.Transparent
        Me.Frame2.Controls.Add(Me.EnRepetitions)
        Me.Frame2.Controls.Add(Me.EnSets)
        Me.Frame2.Controls.Add(Me.Frame4)
        Me.Frame2.Controls.Add(Me.Frame3)
        Me.Frame2.Controls.Add(Me.Label9)
        Me.Frame2.Controls.Add(Me.Label6)
        Me.Frame2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame2.Location = New System.Drawing.Point(10, 147)
        Me.Frame2.Name = "Frame2"
        Me.Frame2.Padding = New System.Windows.Forms.Padding(0)
        Me.Frame2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame2.Size = New System.Drawing.Size(542, 113)
        Me.Frame2.TabIndex = 9
        Me.Frame2.TabStop = False
        Me.Frame2.Text = "Pyramid Default Settings:"
        '
        'EnRepetitions
        '
        Me.EnRepetitions.Location = New System.Drawing.Point(441, 15)
        Me.EnRepetitions.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.EnRepetitions.Name = "EnRepetitions"
        Me.EnRepetitions.Size = New System.Drawing.Size(50, 20)
        Me.EnRepetitions.TabIndex = 3
        Me.EnRepetitions.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'EnSets
        '
        Me.EnSets.Location = New System.Drawing.Point(201, 16)
        Me.EnSets.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.EnSets.Name = "EnSets"
        Me.EnSets.Size = New System.Drawing.Size(50, 20)
        Me.EnSets.TabIndex = 1
        Me.EnSets.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Frame4
        '
        Me.Frame4.BackColor = System.Drawing.Color.Transparent
        Me.Frame4.Controls.Add(Me.EnWeightPercent)
        Me.Frame4.Controls.Add(Me.RBWConstant)
        Me.Frame4.Controls.Add(Me.RBWDecrease)
        Me.Frame4.Controls.Add(Me.RBWIncrease)
        Me.Frame4.Controls.Add(Me.Label8)
        Me.Frame4.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame4.Location = New System.Drawing.Point(278, 42)
        Me.Frame4.Name = "Frame4"
        Me.Frame4.Padding = New System.Windows.Forms.Padding(0)
        Me.Frame4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame4.Size = New System.Drawing.Size(253, 68)
        Me.Frame4.TabIndex = 5
        Me.Frame4.TabStop = False
        Me.Frame4.Text = "Weight:"
        '
        'EnWeightPercent
        '
        Me.EnWeightPercent.Location = New System.Drawing.Point(163, 40)
        Me.EnWeightPercent.Name = "EnWeightPercent"
        Me.EnWeightPercent.Size = New System.Drawing.Size(50, 20)
        Me.EnWeightPercent.TabIndex = 4
        '
        'RBWConstant
        '
        Me.RBWConstant.BackColor = System.Drawing.Color.Transparent
        Me.RBWConstant.Cursor = System.Windows.Forms.Cursors.Default
        Me.RBWConstant.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RBWConstant.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RBWConstant.Location = New System.Drawing.Point(150, 17)
        Me.RBWConstant.Name = "RBWConstant"
        Me.RBWConstant.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RBWConstant.Size = New System.Drawing.Size(96, 17)
        Me.RBWConstant.TabIndex = 2
        Me.RBWConstant.TabStop = True
        Me.RBWConstant.Text = "Stay Constant"
        Me.RBWConstant.UseVisualStyleBackColor = False
        '
        'RBWDecrease
        '
        Me.RBWDecrease.BackColor = System.Drawing.Color.Transparent
        Me.RBWDecrease.Cursor = System.Windows.Forms.Cursors.Default
        Me.RBWDecrease.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RBWDecrease.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RBWDecrease.Location = New System.Drawing.Point(71, 17)
        Me.RBWDecrease.Name = "RBWDecrease"
        Me.RBWDecrease.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RBWDecrease.Size = New System.Drawing.Size(77, 17)
        Me.RBWDecrease.TabIndex = 1
        Me.RBWDecrease.TabStop = True
        Me.RBWDecrease.Text = "Decrease"
        Me.RBWDecrease.UseVisualStyleBackColor = False
        '
        'RBWIncrease
        '
        Me.RBWIncrease.BackColor = System.Drawing.Color.Transparent
        Me.RBWIncrease.Cursor = System.Windows.Forms.Cursors.Default
        Me.RBWIncrease.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RBWIncrease.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RBWIncrease.Location = New System.Drawing.Point(4, 17)
        Me.RBWIncrease.Name = "RBWIncrease"
        Me.RBWIncrease.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RBWIncrease.Size = New System.Drawing.Size(75, 17)
        Me.RBWIncrease.TabIndex = 0
        Me.RBWIncrease.TabStop = True
        Me.RBWIncrease.Text = "Increase"
        Me.RBWIncrease.UseVisualStyleBackColor = False
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label8.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label8.Location = New System.Drawing.Point(17, 42)
        Me.Label8.Name = "Label8"
        Me.Label8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label8.Size = New System.Drawing.Size(154, 14)
        Me.Label8.TabIndex = 3
        Me.Label8.Text = "Percent Change in Weight:"
        '
        'Frame3
        '
        Me.Frame3.BackColor = System.Drawing.Color.Transparent
        Me.Frame3.Controls.Add(Me.RBRConstant)
        Me.Frame3.Controls.Add(Me.RBRDecrease)
        Me.Frame3.Controls.Add(Me.EnRepPercent)
        Me.Frame3.Controls.Add(Me.RBRIncrease)
        Me.Frame3.Controls.Add(Me.Label7)
        Me.Frame3.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame3.Location = New System.Drawing.Point(4, 42)
        Me.Frame3.Name = "Frame3"
        Me.Frame3.Padding = New System.Windows.Forms.Padding(0)
        Me.Frame3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame3.Size = New System.Drawing.Size(265, 68)
        Me.Frame3.TabIndex = 4
        Me.Frame3.TabStop = False
        Me.Frame3.Text = "Repetitions:"
        '
        'RBRConstant
        '
        Me.RBRConstant.BackColor = System.Drawing.Color.Transparent
        Me.RBRConstant.Cursor = System.Windows.Forms.Cursors.Default
        Me.RBRConstant.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RBRConstant.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RBRConstant.Location = New System.Drawing.Point(164, 17)
        Me.RBRConstant.Name = "RBRConstant"
        Me.RBRConstant.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RBRConstant.Size = New System.Drawing.Size(97, 17)
        Me.RBRConstant.TabIndex = 2
        Me.RBRConstant.TabStop = True
        Me.RBRConstant.Text = "Stay Constant"
        Me.RBRConstant.UseVisualStyleBackColor = False
        '
        'RBRDecrease
        '
        Me.RBRDecrease.BackColor = System.Drawing.Color.Transparent
        Me.RBRDecrease.Cursor = System.Windows.Forms.Cursors.Default
        Me.RBRDecrease.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RBRDecrease.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RBRDecrease.Location = New System.Drawing.Point(75, 17)
        Me.RBRDecrease.Name = "RBRDecrease"
        Me.RBRDecrease.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RBRDecrease.Size = New System.Drawing.Size(83, 17)
        Me.RBRDecrease.TabIndex = 1
        Me.RBRDecrease.TabStop = True
        Me.RBRDecrease.Text = "Decrease"
        Me.RBRDecrease.UseVisualStyleBackColor = False
        '
        'EnRepPercent
        '
        Me.EnRepPercent.Location = New System.Drawing.Point(183, 40)
        Me.EnRepPercent.Name = "EnRepPercent"
        Me.EnRepPercent.Size = New System.Drawing.Size(50, 20)
        Me.EnRepPercent.TabIndex = 4
        '
        'RBRIncrease
        '
        Me.RBRIncrease.BackColor = System.Drawing.Color.Transparent
        Me.RBRIncrease.Cursor = System.Windows.Forms.Cursors.Default
        Me.RBRIncrease.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RBRIncrease.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RBRIncrease.Location = New System.Drawing.Point(3, 17)
        Me.RBRIncrease.Name = "RBRIncrease"
        Me.RBRIncrease.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RBRIncrease.Size = New System.Drawing.Size(81, 17)
        Me.RBRIncrease.TabIndex = 0
        Me.RBRIncrease.TabStop = True
        Me.RBRIncrease.Text = "Increase"
        Me.RBRIncrease.UseVisualStyleBackColor = False
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label7.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label7.Location = New System.Drawing.Point(11, 42)
        Me.Label7.Name = "Label7"
        Me.Label7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label7.Size = New System.Drawing.Size(166, 14)
        Me.Label7.TabIndex = 3
        Me.Label7.Text = "Percent Change in Repetitions:"
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label9.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label9.Location = New System.Drawing.Point(265, 17)
        Me.Label9.Name = "Label9"
        Me.Label9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label9.Size = New System.Drawing.Size(175, 14)
        Me.Label9.TabIndex = 2
        Me.Label9.Text = "Number of Repetitions in Pyramid:"
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label6.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label6.Location = New System.Drawing.Point(57, 18)
        Me.Label6.Name = "Label6"
        Me.Label6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label6.Size = New System.Drawing.Size(152, 14)
        Me.Label6.TabIndex = 0
        Me.Label6.Text = "Number of Sets in Pyramid:"
        '
        'Frame1
        '
        Me.Frame1.BackColor = System.Drawing.Color.Transparent
        Me.Frame1.Controls.Add(Me.RBAnatomical)
        Me.Frame1.Controls.Add(Me.RBCommon)
        Me.Frame1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame1.Location = New System.Drawing.Point(10, 84)
        Me.Frame1.Name = "Frame1"
        Me.Frame1.Padding = New System.Windows.Forms.Padding(0)
        Me.Frame1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame1.Size = New System.Drawing.Size(131, 54)
        Me.Frame1.TabIndex = 5
        Me.Frame1.TabStop = False
        Me.Frame1.Text = "For Exercises Use:"
        '
        'RBAnatomical
        '
        Me.RBAnatomical.BackColor = System.Drawing.Color.Transparent
        Me.RBAnatomical.Cursor = System.Windows.Forms.Cursors.Default
        Me.RBAnatomical.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RBAnatomical.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RBAnatomical.Location = New System.Drawing.Point(11, 15)
        Me.RBAnatomical.Name = "RBAnatomical"
        Me.RBAnatomical.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RBAnatomical.Size = New System.Drawing.Size(117, 16)
        Me.RBAnatomical.TabIndex = 0
        Me.RBAnatomical.TabStop = True
        Me.RBAnatomical.Text = "Anatomical Names"
        Me.RBAnatomical.UseVisualStyleBackColor = False
        '
        'RBCommon
        '
        Me.RBCommon.BackColor = System.Drawing.Color.Transparent
        Me.RBCommon.Cursor = System.Windows.Forms.Cursors.Default
        Me.RBCommon.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RBCommon.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RBCommon.Location = New System.Drawing.Point(11, 33)
        Me.RBCommon.Name = "RBCommon"
        Me.RBCommon.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RBCommon.Size = New System.Drawing.Size(109, 16)
        Me.RBCommon.TabIndex = 1
        Me.RBCommon.TabStop = True
        Me.RBCommon.Text = "Common Names"
        Me.RBCommon.UseVisualStyleBackColor = False
        '
        'CBBubble
        '
        Me.CBBubble.BackColor = System.Drawing.Color.Transparent
        Me.CBBubble.Cursor = System.Windows.Forms.Cursors.Default
        Me.CBBubble.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CBBubble.ForeColor = System.Drawing.Color.Black
        Me.CBBubble.Location = New System.Drawing.Point(146, 84)
        Me.CBBubble.Name = "CBBubble"
        Me.CBBubble.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CBBubble.Size = New System.Drawing.Size(133, 18)
        Me.CBBubble.TabIndex = 6
        Me.CBBubble.Text = "Show Screen Tips"
        Me.CBBubble.UseVisualStyleBackColor = False
        '
        'EnLeft
        '
        Me.EnLeft.AcceptsReturn = True
        Me.EnLeft.BackColor = System.Drawing.SystemColors.Window
        Me.EnLeft.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.EnLeft.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EnLeft.ForeColor = System.Drawing.SystemColors.WindowText
        Me.EnLeft.Location = New System.Drawing.Point(128, 266)
        Me.EnLeft.MaxLength = 0
        Me.EnLeft.Name = "EnLeft"
        Me.EnLeft.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EnLeft.Size = New System.Drawing.Size(33, 20)
        Me.EnLeft.TabIndex = 11
        '
        'CBMetric
        '
        Me.CBMetric.BackColor = System.Drawing.Color.Transparent
        Me.CBMetric.Cursor = System.Windows.Forms.Cursors.Default
        Me.CBMetric.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CBMetric.ForeColor = System.Drawing.Color.Black
        Me.CBMetric.Location = New System.Drawing.Point(10, 32)
        Me.CBMetric.Name = "CBMetric"
        Me.CBMetric.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CBMetric.Size = New System.Drawing.Size(190, 20)
        Me.CBMetric.TabIndex = 1
        Me.CBMetric.Text = "Default Measurements to Metric"
        Me.CBMetric.UseVisualStyleBackColor = False
        '
        'EnRight
        '
        Me.EnRight.AcceptsReturn = True
        Me.EnRight.BackColor = System.Drawing.SystemColors.Window
        Me.EnRight.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.EnRight.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EnRight.ForeColor = System.Drawing.SystemColors.WindowText
        Me.EnRight.Location = New System.Drawing.Point(244, 266)
        Me.EnRight.MaxLength = 0
        Me.EnRight.Name = "EnRight"
        Me.EnRight.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EnRight.Size = New System.Drawing.Size(33, 20)
        Me.EnRight.TabIndex = 13
        '
        'EnTop
        '
        Me.EnTop.AcceptsReturn = True
        Me.EnTop.BackColor = System.Drawing.SystemColors.Window
        Me.EnTop.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.EnTop.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EnTop.ForeColor = System.Drawing.SystemColors.WindowText
        Me.EnTop.Location = New System.Drawing.Point(351, 266)
        Me.EnTop.MaxLength = 0
        Me.EnTop.Name = "EnTop"
        Me.EnTop.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EnTop.Size = New System.Drawing.Size(33, 20)
        Me.EnTop.TabIndex = 15
        '
        'PBNetwork
        '
        Me.PBNetwork.BackColor = System.Drawing.SystemColors.Control
        Me.PBNetwork.BackgroundImage = My.Resources.Resources.addnetworklicenses_91x29
        Me.PBNetwork.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PBNetwork.Cursor = System.Windows.Forms.Cursors.Default
        Me.PBNetwork.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PBNetwork.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PBNetwork.Location = New System.Drawing.Point(333, 3)
        Me.PBNetwork.Name = "PBNetwork"
        Me.PBNetwork.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PBNetwork.Size = New System.Drawing.Size(94, 32)
        Me.PBNetwork.TabIndex = 0
        Me.PBNetwork.UseVisualStyleBackColor = False
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label5.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5.Location = New System.Drawing.Point(210, 55)
        Me.Label5.Name = "Label5"
        Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label5.Size = New System.Drawing.Size(51, 17)
        Me.Label5.TabIndex = 4
        Me.Label5.Text = "months."
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label4.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Location = New System.Drawing.Point(7, 55)
        Me.Label4.Name = "Label4"
        Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label4.Size = New System.Drawing.Size(165, 17)
        Me.Label4.TabIndex = 2
        Me.Label4.Text = "Show results for the previous"
        '
        'Label22
        '
        Me.Label22.BackColor = System.Drawing.Color.Transparent
        Me.Label22.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label22.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label22.Location = New System.Drawing.Point(61, 269)
        Me.Label22.Name = "Label22"
        Me.Label22.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label22.Size = New System.Drawing.Size(69, 17)
        Me.Label22.TabIndex = 10
        Me.Label22.Text = "Left Margin:"
        '
        'Label23
        '
        Me.Label23.BackColor = System.Drawing.Color.Transparent
        Me.Label23.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label23.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label23.Location = New System.Drawing.Point(170, 269)
        Me.Label23.Name = "Label23"
        Me.Label23.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label23.Size = New System.Drawing.Size(77, 17)
        Me.Label23.TabIndex = 12
        Me.Label23.Text = "Right Margin:"
        '
        'Label24
        '
        Me.Label24.BackColor = System.Drawing.Color.Transparent
        Me.Label24.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label24.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label24.Location = New System.Drawing.Point(283, 269)
        Me.Label24.Name = "Label24"
        Me.Label24.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label24.Size = New System.Drawing.Size(70, 17)
        Me.Label24.TabIndex = 14
        Me.Label24.Text = "Top Margin:"
        '
        'Label25
        '
        Me.Label25.BackColor = System.Drawing.Color.Transparent
        Me.Label25.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label25.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label25.Location = New System.Drawing.Point(390, 269)
        Me.Label25.Name = "Label25"
        Me.Label25.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label25.Size = New System.Drawing.Size(81, 17)
        Me.Label25.TabIndex = 16
        Me.Label25.Text = "Bottom Margin:"
        '
        'CBLogin
        '
        Me.CBLogin.BackColor = System.Drawing.Color.Transparent
        Me.CBLogin.Cursor = System.Windows.Forms.Cursors.Default
        Me.CBLogin.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CBLogin.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CBLogin.Location = New System.Drawing.Point(146, 102)
        Me.CBLogin.Name = "CBLogin"
        Me.CBLogin.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CBLogin.Size = New System.Drawing.Size(133, 21)
        Me.CBLogin.TabIndex = 7
        Me.CBLogin.Text = "Automatically Log In"
        Me.CBLogin.UseVisualStyleBackColor = False
        '
        'LNetworkCopies
        '
        Me.LNetworkCopies.BackColor = System.Drawing.Color.Transparent
        Me.LNetworkCopies.Cursor = System.Windows.Forms.Cursors.Default
        Me.LNetworkCopies.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LNetworkCopies.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LNetworkCopies.Location = New System.Drawing.Point(17, 10)
        Me.LNetworkCopies.Name = "LNetworkCopies"
        Me.LNetworkCopies.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LNetworkCopies.Size = New System.Drawing.Size(310, 17)
        Me.LNetworkCopies.TabIndex = 58
        Me.LNetworkCopies.Text = "Number of concurrent network licenses: 999"
        '
        'UltraTabPageControl5
        '
        Me.UltraTabPageControl5.Controls.Add(Me.EnDecimals)
        Me.UltraTabPageControl5.Controls.Add(Me.Label31)
        Me.UltraTabPageControl5.Controls.Add(Me.CBGrams)
        Me.UltraTabPageControl5.Controls.Add(Me.GroupBox2)
        Me.UltraTabPageControl5.Controls.Add(Me.GroupBox1)
        Me.UltraTabPageControl5.Controls.Add(Me.CBNutr)
        Me.UltraTabPageControl5.Controls.Add(Me.Frame5)
        Me.UltraTabPageControl5.Location = New System.Drawing.Point(2, 24)
        Me.UltraTabPageControl5.Name = "UltraTabPageControl5"
        Me.UltraTabPageControl5.Size = New System.Drawing.Size(562, 298)
        '
        'EnDecimals
        '
        Me.EnDecimals.Location = New System.Drawing.Point(292, 211)
        Me.EnDecimals.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.EnDecimals.Name = "EnDecimals"
        Me.EnDecimals.Size = New System.Drawing.Size(50, 20)
        Me.EnDecimals.TabIndex = 6
        Me.EnDecimals.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label31
        '
        Me.Label31.BackColor = System.Drawing.Color.Transparent
        Me.Label31.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label31.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label31.Location = New System.Drawing.Point(11, 213)
        Me.Label31.Name = "Label31"
        Me.Label31.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label31.Size = New System.Drawing.Size(284, 14)
        Me.Label31.TabIndex = 5
        Me.Label31.Text = "Number of decimals to show on Nutrition Detail Reports:"
        Me.Label31.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'CBGrams
        '
        Me.CBGrams.BackColor = System.Drawing.Color.Transparent
        Me.CBGrams.Cursor = System.Windows.Forms.Cursors.Default
        Me.CBGrams.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CBGrams.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CBGrams.Location = New System.Drawing.Point(268, 33)
        Me.CBGrams.Name = "CBGrams"
        Me.CBGrams.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CBGrams.Size = New System.Drawing.Size(282, 17)
        Me.CBGrams.TabIndex = 2
        Me.CBGrams.Text = "Show all units on meal plans as grams"
        Me.CBGrams.UseVisualStyleBackColor = False
        '
        'GroupBox2
        '
        Me.GroupBox2.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox2.Controls.Add(Me.CBUnitedKingdom)
        Me.GroupBox2.Controls.Add(Me.CBUserDatabase)
        Me.GroupBox2.Controls.Add(Me.CBElteTo)
        Me.GroupBox2.Controls.Add(Me.CBAustralia)
        Me.GroupBox2.Controls.Add(Me.CBCanada)
        Me.GroupBox2.Controls.Add(Me.CBUSDA)
        Me.GroupBox2.Location = New System.Drawing.Point(268, 60)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(202, 150)
        Me.GroupBox2.TabIndex = 3
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Choose Default Food Databases:"
        '
        'CBUserDatabase
        '
        Me.CBUserDatabase.BackColor = System.Drawing.Color.Transparent
        Me.CBUserDatabase.Cursor = System.Windows.Forms.Cursors.Default
        Me.CBUserDatabase.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CBUserDatabase.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CBUserDatabase.Location = New System.Drawing.Point(6, 124)
        Me.CBUserDatabase.Name = "CBUserDatabase"
        Me.CBUserDatabase.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CBUserDatabase.Size = New System.Drawing.Size(158, 17)
        Me.CBUserDatabase.TabIndex = 4
        Me.CBUserDatabase.Text = "User Added"
        Me.CBUserDatabase.UseVisualStyleBackColor = False
        '
        'CBElteTo
        '
        Me.CBElteTo.BackColor = System.Drawing.Color.Transparent
        Me.CBElteTo.Cursor = System.Windows.Forms.Cursors.Default
        Me.CBElteTo.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CBElteTo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CBElteTo.Location = New System.Drawing.Point(6, 82)
        Me.CBElteTo.Name = "CBElteTo"
        Me.CBElteTo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CBElteTo.Size = New System.Drawing.Size(158, 17)
        Me.CBElteTo.TabIndex = 3
        Me.CBElteTo.Text = "ElteTo"
        Me.CBElteTo.UseVisualStyleBackColor = False
        '
        'CBAustralia
        '
        Me.CBAustralia.BackColor = System.Drawing.Color.Transparent
        Me.CBAustralia.Cursor = System.Windows.Forms.Cursors.Default
        Me.CBAustralia.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CBAustralia.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CBAustralia.Location = New System.Drawing.Point(6, 61)
        Me.CBAustralia.Name = "CBAustralia"
        Me.CBAustralia.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CBAustralia.Size = New System.Drawing.Size(158, 17)
        Me.CBAustralia.TabIndex = 2
        Me.CBAustralia.Text = "Australia"
        Me.CBAustralia.UseVisualStyleBackColor = False
        '
        'CBCanada
        '
        Me.CBCanada.BackColor = System.Drawing.Color.Transparent
        Me.CBCanada.Cursor = System.Windows.Forms.Cursors.Default
        Me.CBCanada.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CBCanada.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CBCanada.Location = New System.Drawing.Point(6, 40)
        Me.CBCanada.Name = "CBCanada"
        Me.CBCanada.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CBCanada.Size = New System.Drawing.Size(158, 17)
        Me.CBCanada.TabIndex = 1
        Me.CBCanada.Text = "Canada"
        Me.CBCanada.UseVisualStyleBackColor = False
        '
        'CBUSDA
        '
        Me.CBUSDA.BackColor = System.Drawing.Color.Transparent
        Me.CBUSDA.Cursor = System.Windows.Forms.Cursors.Default
        Me.CBUSDA.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CBUSDA.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CBUSDA.Location = New System.Drawing.Point(6, 19)
        Me.CBUSDA.Name = "CBUSDA"
        Me.CBUSDA.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CBUSDA.Size = New System.Drawing.Size(158, 17)
        Me.CBUSDA.TabIndex = 0
        Me.CBUSDA.Text = "USDA"
        Me.CBUSDA.UseVisualStyleBackColor = False
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox1.Controls.Add(Me.RBKatch)
        Me.GroupBox1.Controls.Add(Me.RBMifflin)
        Me.GroupBox1.Controls.Add(Me.RBBenedict)
        Me.GroupBox1.Location = New System.Drawing.Point(11, 109)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(184, 89)
        Me.GroupBox1.TabIndex = 4
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Choose Default RMR Equation:"
        '
        'RBKatch
        '
        Me.RBKatch.AutoSize = True
        Me.RBKatch.Location = New System.Drawing.Point(6, 65)
        Me.RBKatch.Name = "RBKatch"
        Me.RBKatch.Size = New System.Drawing.Size(95, 17)
        Me.RBKatch.TabIndex = 2
        Me.RBKatch.TabStop = True
        Me.RBKatch.Text = "Katch-McArdle"
        Me.RBKatch.UseVisualStyleBackColor = True
        '
        'RBMifflin
        '
        Me.RBMifflin.AutoSize = True
        Me.RBMifflin.Location = New System.Drawing.Point(6, 42)
        Me.RBMifflin.Name = "RBMifflin"
        Me.RBMifflin.Size = New System.Drawing.Size(52, 17)
        Me.RBMifflin.TabIndex = 1
        Me.RBMifflin.TabStop = True
        Me.RBMifflin.Text = "Mifflin"
        Me.RBMifflin.UseVisualStyleBackColor = True
        '
        'RBBenedict
        '
        Me.RBBenedict.AutoSize = True
        Me.RBBenedict.Location = New System.Drawing.Point(6, 19)
        Me.RBBenedict.Name = "RBBenedict"
        Me.RBBenedict.Size = New System.Drawing.Size(97, 17)
        Me.RBBenedict.TabIndex = 0
        Me.RBBenedict.TabStop = True
        Me.RBBenedict.Text = "Benedict-Harris"
        Me.RBBenedict.UseVisualStyleBackColor = True
        '
        'CBNutr
        '
        Me.CBNutr.BackColor = System.Drawing.Color.Transparent
        Me.CBNutr.Cursor = System.Windows.Forms.Cursors.Default
        Me.CBNutr.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CBNutr.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CBNutr.Location = New System.Drawing.Point(268, 14)
        Me.CBNutr.Name = "CBNutr"
        Me.CBNutr.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CBNutr.Size = New System.Drawing.Size(282, 17)
        Me.CBNutr.TabIndex = 1
        Me.CBNutr.Text = "Do Not Show Nutritional Deficiencies on Reports"
        Me.CBNutr.UseVisualStyleBackColor = False
        '
        'Frame5
        '
        Me.Frame5.BackColor = System.Drawing.Color.Transparent
        Me.Frame5.Controls.Add(Me.EnProtein)
        Me.Frame5.Controls.Add(Me.EnCarbs)
        Me.Frame5.Controls.Add(Me.EnFat)
        Me.Frame5.Controls.Add(Me.Label16)
        Me.Frame5.Controls.Add(Me.Label17)
        Me.Frame5.Controls.Add(Me.Label18)
        Me.Frame5.Controls.Add(Me.Label19)
        Me.Frame5.Controls.Add(Me.Label20)
        Me.Frame5.Controls.Add(Me.Label21)
        Me.Frame5.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame5.Location = New System.Drawing.Point(11, 14)
        Me.Frame5.Name = "Frame5"
        Me.Frame5.Padding = New System.Windows.Forms.Padding(0)
        Me.Frame5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame5.Size = New System.Drawing.Size(244, 80)
        Me.Frame5.TabIndex = 0
        Me.Frame5.TabStop = False
        Me.Frame5.Text = "Nutrition:"
        '
        'EnProtein
        '
        Me.EnProtein.Location = New System.Drawing.Point(168, 54)
        Me.EnProtein.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.EnProtein.Name = "EnProtein"
        Me.EnProtein.Size = New System.Drawing.Size(50, 20)
        Me.EnProtein.TabIndex = 7
        Me.EnProtein.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'EnCarbs
        '
        Me.EnCarbs.Location = New System.Drawing.Point(168, 32)
        Me.EnCarbs.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.EnCarbs.Name = "EnCarbs"
        Me.EnCarbs.Size = New System.Drawing.Size(50, 20)
        Me.EnCarbs.TabIndex = 4
        Me.EnCarbs.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'EnFat
        '
        Me.EnFat.Location = New System.Drawing.Point(168, 10)
        Me.EnFat.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.EnFat.Name = "EnFat"
        Me.EnFat.Size = New System.Drawing.Size(50, 20)
        Me.EnFat.TabIndex = 1
        Me.EnFat.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label16
        '
        Me.Label16.BackColor = System.Drawing.Color.Transparent
        Me.Label16.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label16.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label16.Location = New System.Drawing.Point(4, 12)
        Me.Label16.Name = "Label16"
        Me.Label16.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label16.Size = New System.Drawing.Size(163, 14)
        Me.Label16.TabIndex = 0
        Me.Label16.Text = "Recommended Fat:"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label17
        '
        Me.Label17.BackColor = System.Drawing.Color.Transparent
        Me.Label17.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label17.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label17.Location = New System.Drawing.Point(3, 34)
        Me.Label17.Name = "Label17"
        Me.Label17.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label17.Size = New System.Drawing.Size(164, 14)
        Me.Label17.TabIndex = 3
        Me.Label17.Text = "Recommended Carbohydrates:"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label18
        '
        Me.Label18.BackColor = System.Drawing.Color.Transparent
        Me.Label18.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label18.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label18.Location = New System.Drawing.Point(4, 56)
        Me.Label18.Name = "Label18"
        Me.Label18.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label18.Size = New System.Drawing.Size(163, 14)
        Me.Label18.TabIndex = 6
        Me.Label18.Text = "Recommended Protein:"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label19
        '
        Me.Label19.BackColor = System.Drawing.Color.Transparent
        Me.Label19.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label19.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label19.Location = New System.Drawing.Point(219, 11)
        Me.Label19.Name = "Label19"
        Me.Label19.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label19.Size = New System.Drawing.Size(22, 17)
        Me.Label19.TabIndex = 2
        Me.Label19.Text = "%"
        '
        'Label20
        '
        Me.Label20.BackColor = System.Drawing.Color.Transparent
        Me.Label20.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label20.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label20.Location = New System.Drawing.Point(219, 30)
        Me.Label20.Name = "Label20"
        Me.Label20.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label20.Size = New System.Drawing.Size(22, 17)
        Me.Label20.TabIndex = 5
        Me.Label20.Text = "%"
        '
        'Label21
        '
        Me.Label21.BackColor = System.Drawing.Color.Transparent
        Me.Label21.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label21.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label21.Location = New System.Drawing.Point(219, 50)
        Me.Label21.Name = "Label21"
        Me.Label21.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label21.Size = New System.Drawing.Size(22, 17)
        Me.Label21.TabIndex = 8
        Me.Label21.Text = "%"
        '
        'UltraTabPageControl2
        '
        Me.UltraTabPageControl2.Controls.Add(Me.EnState)
        Me.UltraTabPageControl2.Controls.Add(Me.PBLogos)
        Me.UltraTabPageControl2.Controls.Add(Me.Label30)
        Me.UltraTabPageControl2.Controls.Add(Me.Label29)
        Me.UltraTabPageControl2.Controls.Add(Me.Label28)
        Me.UltraTabPageControl2.Controls.Add(Me.Label27)
        Me.UltraTabPageControl2.Controls.Add(Me.Label26)
        Me.UltraTabPageControl2.Controls.Add(Me.Label13)
        Me.UltraTabPageControl2.Controls.Add(Me.Label12)
        Me.UltraTabPageControl2.Controls.Add(Me.Label11)
        Me.UltraTabPageControl2.Controls.Add(Me.Label10)
        Me.UltraTabPageControl2.Controls.Add(Me.EnFacility)
        Me.UltraTabPageControl2.Controls.Add(Me.EnSlogan)
        Me.UltraTabPageControl2.Controls.Add(Me.EnAddress1)
        Me.UltraTabPageControl2.Controls.Add(Me.EnAddress2)
        Me.UltraTabPageControl2.Controls.Add(Me.EnAddress3)
        Me.UltraTabPageControl2.Controls.Add(Me.EnCity)
        Me.UltraTabPageControl2.Controls.Add(Me.EnZip)
        Me.UltraTabPageControl2.Controls.Add(Me.EnWebsite)
        Me.UltraTabPageControl2.Controls.Add(Me.EnPhone)
        Me.UltraTabPageControl2.Controls.Add(Me.EnFax)
        Me.UltraTabPageControl2.Controls.Add(Me.Label14)
        Me.UltraTabPageControl2.Controls.Add(Me.Label15)
        Me.UltraTabPageControl2.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl2.Name = "UltraTabPageControl2"
        Me.UltraTabPageControl2.Size = New System.Drawing.Size(562, 298)
        '
        'EnState
        '
        Me.EnState.AcceptsReturn = True
        Me.EnState.BackColor = System.Drawing.SystemColors.Window
        Me.EnState.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.EnState.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EnState.ForeColor = System.Drawing.SystemColors.WindowText
        Me.EnState.Location = New System.Drawing.Point(288, 140)
        Me.EnState.MaxLength = 0
        Me.EnState.Name = "EnState"
        Me.EnState.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EnState.Size = New System.Drawing.Size(59, 20)
        Me.EnState.TabIndex = 13
        '
        'PBLogos
        '
        Me.PBLogos.BackColor = System.Drawing.SystemColors.Control
        Me.PBLogos.BackgroundImage = My.Resources.Resources.logos_63x35
        Me.PBLogos.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PBLogos.Cursor = System.Windows.Forms.Cursors.Default
        Me.PBLogos.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PBLogos.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PBLogos.Location = New System.Drawing.Point(247, 238)
        Me.PBLogos.Name = "PBLogos"
        Me.PBLogos.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PBLogos.Size = New System.Drawing.Size(67, 39)
        Me.PBLogos.TabIndex = 22
        Me.PBLogos.UseVisualStyleBackColor = False
        '
        'Label30
        '
        Me.Label30.BackColor = System.Drawing.Color.Transparent
        Me.Label30.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label30.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label30.Location = New System.Drawing.Point(3, 195)
        Me.Label30.Name = "Label30"
        Me.Label30.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label30.Size = New System.Drawing.Size(94, 18)
        Me.Label30.TabIndex = 20
        Me.Label30.Text = "Facility Website:"
        Me.Label30.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label29
        '
        Me.Label29.BackColor = System.Drawing.Color.Transparent
        Me.Label29.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label29.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label29.Location = New System.Drawing.Point(3, 38)
        Me.Label29.Name = "Label29"
        Me.Label29.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label29.Size = New System.Drawing.Size(94, 18)
        Me.Label29.TabIndex = 2
        Me.Label29.Text = "Facility Slogan:"
        Me.Label29.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label28
        '
        Me.Label28.BackColor = System.Drawing.Color.Transparent
        Me.Label28.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label28.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label28.Location = New System.Drawing.Point(3, 64)
        Me.Label28.Name = "Label28"
        Me.Label28.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label28.Size = New System.Drawing.Size(94, 18)
        Me.Label28.TabIndex = 4
        Me.Label28.Text = "Address 1:"
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label27
        '
        Me.Label27.BackColor = System.Drawing.Color.Transparent
        Me.Label27.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label27.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label27.Location = New System.Drawing.Point(3, 90)
        Me.Label27.Name = "Label27"
        Me.Label27.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label27.Size = New System.Drawing.Size(94, 18)
        Me.Label27.TabIndex = 6
        Me.Label27.Text = "Address 2:"
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label26
        '
        Me.Label26.BackColor = System.Drawing.Color.Transparent
        Me.Label26.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label26.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label26.Location = New System.Drawing.Point(3, 119)
        Me.Label26.Name = "Label26"
        Me.Label26.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label26.Size = New System.Drawing.Size(94, 18)
        Me.Label26.TabIndex = 8
        Me.Label26.Text = "Address 3:"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label13.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label13.Location = New System.Drawing.Point(3, 143)
        Me.Label13.Name = "Label13"
        Me.Label13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label13.Size = New System.Drawing.Size(94, 18)
        Me.Label13.TabIndex = 10
        Me.Label13.Text = "City:"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label12.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label12.Location = New System.Drawing.Point(3, 169)
        Me.Label12.Name = "Label12"
        Me.Label12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label12.Size = New System.Drawing.Size(94, 18)
        Me.Label12.TabIndex = 16
        Me.Label12.Text = "Phone:"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label11.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label11.Location = New System.Drawing.Point(3, 12)
        Me.Label11.Name = "Label11"
        Me.Label11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label11.Size = New System.Drawing.Size(94, 18)
        Me.Label11.TabIndex = 0
        Me.Label11.Text = "Facility Name:"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label10.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label10.Location = New System.Drawing.Point(244, 142)
        Me.Label10.Name = "Label10"
        Me.Label10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label10.Size = New System.Drawing.Size(44, 18)
        Me.Label10.TabIndex = 12
        Me.Label10.Text = "State:"
        '
        'EnFacility
        '
        Me.EnFacility.AcceptsReturn = True
        Me.EnFacility.BackColor = System.Drawing.SystemColors.Window
        Me.EnFacility.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.EnFacility.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EnFacility.ForeColor = System.Drawing.SystemColors.WindowText
        Me.EnFacility.Location = New System.Drawing.Point(103, 9)
        Me.EnFacility.MaxLength = 0
        Me.EnFacility.Name = "EnFacility"
        Me.EnFacility.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EnFacility.Size = New System.Drawing.Size(408, 20)
        Me.EnFacility.TabIndex = 1
        Me.EnFacility.Tag = "Facility Name:"
        '
        'EnSlogan
        '
        Me.EnSlogan.AcceptsReturn = True
        Me.EnSlogan.BackColor = System.Drawing.SystemColors.Window
        Me.EnSlogan.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.EnSlogan.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EnSlogan.ForeColor = System.Drawing.SystemColors.WindowText
        Me.EnSlogan.Location = New System.Drawing.Point(103, 35)
        Me.EnSlogan.MaxLength = 0
        Me.EnSlogan.Name = "EnSlogan"
        Me.EnSlogan.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EnSlogan.Size = New System.Drawing.Size(408, 20)
        Me.EnSlogan.TabIndex = 3
        Me.EnSlogan.Tag = "Facility Slogan:"
        '
        'EnAddress1
        '
        Me.EnAddress1.AcceptsReturn = True
        Me.EnAddress1.BackColor = System.Drawing.SystemColors.Window
        Me.EnAddress1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.EnAddress1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EnAddress1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.EnAddress1.Location = New System.Drawing.Point(103, 61)
        Me.EnAddress1.MaxLength = 0
        Me.EnAddress1.Name = "EnAddress1"
        Me.EnAddress1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EnAddress1.Size = New System.Drawing.Size(408, 20)
        Me.EnAddress1.TabIndex = 5
        Me.EnAddress1.Tag = "Address 1:"
        '
        'EnAddress2
        '
        Me.EnAddress2.AcceptsReturn = True
        Me.EnAddress2.BackColor = System.Drawing.SystemColors.Window
        Me.EnAddress2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.EnAddress2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EnAddress2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.EnAddress2.Location = New System.Drawing.Point(103, 87)
        Me.EnAddress2.MaxLength = 0
        Me.EnAddress2.Name = "EnAddress2"
        Me.EnAddress2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EnAddress2.Size = New System.Drawing.Size(408, 20)
        Me.EnAddress2.TabIndex = 7
        Me.EnAddress2.Tag = "Address 2:"
        '
        'EnAddress3
        '
        Me.EnAddress3.AcceptsReturn = True
        Me.EnAddress3.BackColor = System.Drawing.SystemColors.Window
        Me.EnAddress3.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.EnAddress3.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EnAddress3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.EnAddress3.Location = New System.Drawing.Point(103, 114)
        Me.EnAddress3.MaxLength = 0
        Me.EnAddress3.Name = "EnAddress3"
        Me.EnAddress3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EnAddress3.Size = New System.Drawing.Size(408, 20)
        Me.EnAddress3.TabIndex = 9
        Me.EnAddress3.Tag = "Address 3:"
        '
        'EnCity
        '
        Me.EnCity.AcceptsReturn = True
        Me.EnCity.BackColor = System.Drawing.SystemColors.Window
        Me.EnCity.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.EnCity.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EnCity.ForeColor = System.Drawing.SystemColors.WindowText
        Me.EnCity.Location = New System.Drawing.Point(103, 140)
        Me.EnCity.MaxLength = 0
        Me.EnCity.Name = "EnCity"
        Me.EnCity.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EnCity.Size = New System.Drawing.Size(137, 20)
        Me.EnCity.TabIndex = 11
        Me.EnCity.Tag = "City:"
        '
        'EnZip
        '
        Me.EnZip.AcceptsReturn = True
        Me.EnZip.BackColor = System.Drawing.SystemColors.Window
        Me.EnZip.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.EnZip.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EnZip.ForeColor = System.Drawing.SystemColors.WindowText
        Me.EnZip.Location = New System.Drawing.Point(424, 140)
        Me.EnZip.MaxLength = 0
        Me.EnZip.Name = "EnZip"
        Me.EnZip.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EnZip.Size = New System.Drawing.Size(87, 20)
        Me.EnZip.TabIndex = 15
        '
        'EnWebsite
        '
        Me.EnWebsite.AcceptsReturn = True
        Me.EnWebsite.BackColor = System.Drawing.SystemColors.Window
        Me.EnWebsite.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.EnWebsite.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EnWebsite.ForeColor = System.Drawing.SystemColors.WindowText
        Me.EnWebsite.Location = New System.Drawing.Point(103, 192)
        Me.EnWebsite.MaxLength = 0
        Me.EnWebsite.Name = "EnWebsite"
        Me.EnWebsite.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EnWebsite.Size = New System.Drawing.Size(408, 20)
        Me.EnWebsite.TabIndex = 21
        Me.EnWebsite.Tag = "Facility Website:"
        '
        'EnPhone
        '
        Me.EnPhone.AcceptsReturn = True
        Me.EnPhone.BackColor = System.Drawing.SystemColors.Window
        Me.EnPhone.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.EnPhone.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EnPhone.ForeColor = System.Drawing.SystemColors.WindowText
        Me.EnPhone.Location = New System.Drawing.Point(103, 166)
        Me.EnPhone.MaxLength = 0
        Me.EnPhone.Name = "EnPhone"
        Me.EnPhone.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EnPhone.Size = New System.Drawing.Size(137, 20)
        Me.EnPhone.TabIndex = 17
        Me.EnPhone.Tag = "Phone:"
        '
        'EnFax
        '
        Me.EnFax.AcceptsReturn = True
        Me.EnFax.BackColor = System.Drawing.SystemColors.Window
        Me.EnFax.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.EnFax.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EnFax.ForeColor = System.Drawing.SystemColors.WindowText
        Me.EnFax.Location = New System.Drawing.Point(279, 166)
        Me.EnFax.MaxLength = 0
        Me.EnFax.Name = "EnFax"
        Me.EnFax.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EnFax.Size = New System.Drawing.Size(150, 20)
        Me.EnFax.TabIndex = 19
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label14.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label14.Location = New System.Drawing.Point(353, 142)
        Me.Label14.Name = "Label14"
        Me.Label14.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label14.Size = New System.Drawing.Size(74, 18)
        Me.Label14.TabIndex = 14
        Me.Label14.Text = "Postal Code:"
        '
        'Label15
        '
        Me.Label15.BackColor = System.Drawing.Color.Transparent
        Me.Label15.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label15.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label15.Location = New System.Drawing.Point(256, 169)
        Me.Label15.Name = "Label15"
        Me.Label15.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label15.Size = New System.Drawing.Size(34, 18)
        Me.Label15.TabIndex = 18
        Me.Label15.Text = "Fax:"
        '
        'UltraTabPageControl3
        '
        Me.UltraTabPageControl3.Controls.Add(Me.GServer)
        Me.UltraTabPageControl3.Controls.Add(Me.CBSend)
        Me.UltraTabPageControl3.Controls.Add(Me.EnCCAddress)
        Me.UltraTabPageControl3.Controls.Add(Me.EnFromAddress)
        Me.UltraTabPageControl3.Controls.Add(Me.Label32)
        Me.UltraTabPageControl3.Controls.Add(Me.Label33)
        Me.UltraTabPageControl3.Controls.Add(Me.Label34)
        Me.UltraTabPageControl3.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl3.Name = "UltraTabPageControl3"
        Me.UltraTabPageControl3.Size = New System.Drawing.Size(562, 298)
        '
        'GServer
        '
        Me.GServer.BackColor = System.Drawing.Color.Transparent
        Me.GServer.Controls.Add(Me.CBAuth)
        Me.GServer.Controls.Add(Me.EnPassword)
        Me.GServer.Controls.Add(Me.EnUser)
        Me.GServer.Controls.Add(Me.EnServer)
        Me.GServer.Controls.Add(Me.LPassword)
        Me.GServer.Controls.Add(Me.LUser)
        Me.GServer.Controls.Add(Me.LServer)
        Me.GServer.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GServer.ForeColor = System.Drawing.Color.Black
        Me.GServer.Location = New System.Drawing.Point(79, 100)
        Me.GServer.Name = "GServer"
        Me.GServer.Padding = New System.Windows.Forms.Padding(0)
        Me.GServer.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.GServer.Size = New System.Drawing.Size(404, 89)
        Me.GServer.TabIndex = 1
        Me.GServer.TabStop = False
        Me.GServer.Text = "Mail Server Settings:"
        '
        'CBAuth
        '
        Me.CBAuth.BackColor = System.Drawing.Color.Transparent
        Me.CBAuth.Cursor = System.Windows.Forms.Cursors.Default
        Me.CBAuth.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CBAuth.ForeColor = System.Drawing.Color.Black
        Me.CBAuth.Location = New System.Drawing.Point(120, 39)
        Me.CBAuth.Name = "CBAuth"
        Me.CBAuth.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CBAuth.Size = New System.Drawing.Size(198, 16)
        Me.CBAuth.TabIndex = 2
        Me.CBAuth.Text = "Server Requires Password"
        Me.CBAuth.UseVisualStyleBackColor = False
        '
        'EnPassword
        '
        Me.EnPassword.AcceptsReturn = True
        Me.EnPassword.BackColor = System.Drawing.Color.White
        Me.EnPassword.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.EnPassword.Enabled = False
        Me.EnPassword.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EnPassword.ForeColor = System.Drawing.SystemColors.WindowText
        Me.EnPassword.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.EnPassword.Location = New System.Drawing.Point(279, 59)
        Me.EnPassword.MaxLength = 0
        Me.EnPassword.Name = "EnPassword"
        Me.EnPassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.EnPassword.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EnPassword.Size = New System.Drawing.Size(112, 20)
        Me.EnPassword.TabIndex = 6
        '
        'EnUser
        '
        Me.EnUser.AcceptsReturn = True
        Me.EnUser.BackColor = System.Drawing.Color.White
        Me.EnUser.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.EnUser.Enabled = False
        Me.EnUser.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EnUser.ForeColor = System.Drawing.SystemColors.WindowText
        Me.EnUser.Location = New System.Drawing.Point(94, 59)
        Me.EnUser.MaxLength = 0
        Me.EnUser.Name = "EnUser"
        Me.EnUser.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EnUser.Size = New System.Drawing.Size(112, 20)
        Me.EnUser.TabIndex = 4
        '
        'EnServer
        '
        Me.EnServer.AcceptsReturn = True
        Me.EnServer.BackColor = System.Drawing.SystemColors.Window
        Me.EnServer.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.EnServer.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EnServer.ForeColor = System.Drawing.SystemColors.WindowText
        Me.EnServer.Location = New System.Drawing.Point(105, 15)
        Me.EnServer.MaxLength = 0
        Me.EnServer.Name = "EnServer"
        Me.EnServer.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EnServer.Size = New System.Drawing.Size(279, 20)
        Me.EnServer.TabIndex = 1
        '
        'LPassword
        '
        Me.LPassword.BackColor = System.Drawing.Color.Transparent
        Me.LPassword.Cursor = System.Windows.Forms.Cursors.Default
        Me.LPassword.Enabled = False
        Me.LPassword.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LPassword.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LPassword.Location = New System.Drawing.Point(207, 62)
        Me.LPassword.Name = "LPassword"
        Me.LPassword.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LPassword.Size = New System.Drawing.Size(73, 14)
        Me.LPassword.TabIndex = 5
        Me.LPassword.Text = "Password:"
        Me.LPassword.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LUser
        '
        Me.LUser.BackColor = System.Drawing.Color.Transparent
        Me.LUser.Cursor = System.Windows.Forms.Cursors.Default
        Me.LUser.Enabled = False
        Me.LUser.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LUser.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LUser.Location = New System.Drawing.Point(5, 61)
        Me.LUser.Name = "LUser"
        Me.LUser.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LUser.Size = New System.Drawing.Size(86, 14)
        Me.LUser.TabIndex = 3
        Me.LUser.Text = "User Name:"
        Me.LUser.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LServer
        '
        Me.LServer.BackColor = System.Drawing.Color.Transparent
        Me.LServer.Cursor = System.Windows.Forms.Cursors.Default
        Me.LServer.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LServer.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LServer.Location = New System.Drawing.Point(5, 18)
        Me.LServer.Name = "LServer"
        Me.LServer.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LServer.Size = New System.Drawing.Size(94, 17)
        Me.LServer.TabIndex = 0
        Me.LServer.Text = "Email Server:"
        Me.LServer.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'CBSend
        '
        Me.CBSend.BackColor = System.Drawing.Color.Transparent
        Me.CBSend.Cursor = System.Windows.Forms.Cursors.Default
        Me.CBSend.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CBSend.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CBSend.Location = New System.Drawing.Point(129, 223)
        Me.CBSend.Name = "CBSend"
        Me.CBSend.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CBSend.Size = New System.Drawing.Size(338, 20)
        Me.CBSend.TabIndex = 4
        Me.CBSend.Text = "Always send a copy of the information to the User address."
        Me.CBSend.UseVisualStyleBackColor = False
        '
        'EnCCAddress
        '
        Me.EnCCAddress.AcceptsReturn = True
        Me.EnCCAddress.BackColor = System.Drawing.SystemColors.Window
        Me.EnCCAddress.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.EnCCAddress.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EnCCAddress.ForeColor = System.Drawing.SystemColors.WindowText
        Me.EnCCAddress.Location = New System.Drawing.Point(198, 253)
        Me.EnCCAddress.MaxLength = 0
        Me.EnCCAddress.Name = "EnCCAddress"
        Me.EnCCAddress.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EnCCAddress.Size = New System.Drawing.Size(316, 20)
        Me.EnCCAddress.TabIndex = 6
        '
        'EnFromAddress
        '
        Me.EnFromAddress.AcceptsReturn = True
        Me.EnFromAddress.BackColor = System.Drawing.SystemColors.Window
        Me.EnFromAddress.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.EnFromAddress.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EnFromAddress.ForeColor = System.Drawing.SystemColors.WindowText
        Me.EnFromAddress.Location = New System.Drawing.Point(154, 196)
        Me.EnFromAddress.MaxLength = 0
        Me.EnFromAddress.Name = "EnFromAddress"
        Me.EnFromAddress.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EnFromAddress.Size = New System.Drawing.Size(364, 20)
        Me.EnFromAddress.TabIndex = 3
        '
        'Label32
        '
        Me.Label32.BackColor = System.Drawing.Color.Transparent
        Me.Label32.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label32.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label32.Location = New System.Drawing.Point(43, 245)
        Me.Label32.Name = "Label32"
        Me.Label32.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label32.Size = New System.Drawing.Size(153, 29)
        Me.Label32.TabIndex = 5
        Me.Label32.Text = "Always CC email to this address (Optional):"
        Me.Label32.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label33
        '
        Me.Label33.BackColor = System.Drawing.Color.Transparent
        Me.Label33.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label33.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label33.Location = New System.Drawing.Point(22, 9)
        Me.Label33.Name = "Label33"
        Me.Label33.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label33.Size = New System.Drawing.Size(528, 88)
        Me.Label33.TabIndex = 0
        Me.Label33.Text = resources.GetString("Label33.Text")
        '
        'Label34
        '
        Me.Label34.BackColor = System.Drawing.Color.Transparent
        Me.Label34.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label34.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label34.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label34.Location = New System.Drawing.Point(36, 198)
        Me.Label34.Name = "Label34"
        Me.Label34.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label34.Size = New System.Drawing.Size(115, 18)
        Me.Label34.TabIndex = 2
        Me.Label34.Text = "User Email Address:"
        Me.Label34.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'UltraTabPageControl4
        '
        Me.UltraTabPageControl4.Controls.Add(Me.EnDatabase)
        Me.UltraTabPageControl4.Controls.Add(Me.EnPicture)
        Me.UltraTabPageControl4.Controls.Add(Me.EnExe)
        Me.UltraTabPageControl4.Controls.Add(Me.CBMaster)
        Me.UltraTabPageControl4.Controls.Add(Me.PBClearOpenClients)
        Me.UltraTabPageControl4.Controls.Add(Me.Label1)
        Me.UltraTabPageControl4.Controls.Add(Me.Label3)
        Me.UltraTabPageControl4.Controls.Add(Me.Label2)
        Me.UltraTabPageControl4.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl4.Name = "UltraTabPageControl4"
        Me.UltraTabPageControl4.Size = New System.Drawing.Size(562, 298)
        '
        'EnDatabase
        '
        Me.EnDatabase.AcceptsReturn = True
        Me.EnDatabase.BackColor = System.Drawing.SystemColors.Window
        Me.EnDatabase.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.EnDatabase.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EnDatabase.ForeColor = System.Drawing.SystemColors.WindowText
        Me.EnDatabase.Location = New System.Drawing.Point(150, 93)
        Me.EnDatabase.MaxLength = 0
        Me.EnDatabase.Name = "EnDatabase"
        Me.EnDatabase.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EnDatabase.Size = New System.Drawing.Size(139, 20)
        Me.EnDatabase.TabIndex = 1
        Me.EnDatabase.TabStop = False
        '
        'EnPicture
        '
        Me.EnPicture.AcceptsReturn = True
        Me.EnPicture.BackColor = System.Drawing.SystemColors.Window
        Me.EnPicture.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.EnPicture.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EnPicture.ForeColor = System.Drawing.SystemColors.WindowText
        Me.EnPicture.Location = New System.Drawing.Point(150, 117)
        Me.EnPicture.MaxLength = 0
        Me.EnPicture.Name = "EnPicture"
        Me.EnPicture.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EnPicture.Size = New System.Drawing.Size(141, 20)
        Me.EnPicture.TabIndex = 5
        Me.EnPicture.TabStop = False
        '
        'EnExe
        '
        Me.EnExe.AcceptsReturn = True
        Me.EnExe.BackColor = System.Drawing.SystemColors.Window
        Me.EnExe.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.EnExe.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EnExe.ForeColor = System.Drawing.SystemColors.WindowText
        Me.EnExe.Location = New System.Drawing.Point(150, 143)
        Me.EnExe.MaxLength = 0
        Me.EnExe.Name = "EnExe"
        Me.EnExe.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EnExe.Size = New System.Drawing.Size(140, 20)
        Me.EnExe.TabIndex = 7
        Me.EnExe.TabStop = False
        '
        'CBMaster
        '
        Me.CBMaster.BackColor = System.Drawing.Color.Transparent
        Me.CBMaster.Cursor = System.Windows.Forms.Cursors.Default
        Me.CBMaster.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CBMaster.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CBMaster.Location = New System.Drawing.Point(305, 113)
        Me.CBMaster.Name = "CBMaster"
        Me.CBMaster.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CBMaster.Size = New System.Drawing.Size(61, 21)
        Me.CBMaster.TabIndex = 2
        Me.CBMaster.TabStop = False
        Me.CBMaster.Text = "Master"
        Me.CBMaster.UseVisualStyleBackColor = False
        '
        'PBClearOpenClients
        '
        Me.PBClearOpenClients.BackColor = System.Drawing.SystemColors.Control
        Me.PBClearOpenClients.Cursor = System.Windows.Forms.Cursors.Default
        Me.PBClearOpenClients.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PBClearOpenClients.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PBClearOpenClients.Location = New System.Drawing.Point(372, 108)
        Me.PBClearOpenClients.Name = "PBClearOpenClients"
        Me.PBClearOpenClients.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PBClearOpenClients.Size = New System.Drawing.Size(81, 35)
        Me.PBClearOpenClients.TabIndex = 3
        Me.PBClearOpenClients.Text = "Clear Open Clients"
        Me.PBClearOpenClients.UseVisualStyleBackColor = False
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(63, 96)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(81, 17)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Database Path:"
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label3.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(70, 141)
        Me.Label3.Name = "Label3"
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label3.Size = New System.Drawing.Size(93, 17)
        Me.Label3.TabIndex = 6
        Me.Label3.Text = "EXE Path:"
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(70, 117)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.Size = New System.Drawing.Size(77, 17)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "Picture Path:"
        '
        'TBSettings
        '
        appearance1.BackColor = System.Drawing.Color.FromArgb(CType(CType(47, Byte), Integer), CType(CType(72, Byte), Integer), CType(CType(126, Byte), Integer))
        appearance1.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(47, Byte), Integer), CType(CType(72, Byte), Integer), CType(CType(126, Byte), Integer))
        Me.TBSettings.ActiveTabAppearance = appearance1
        appearance2.BackColor = System.Drawing.Color.FromArgb(CType(CType(111, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(236, Byte), Integer))
        appearance2.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(61, Byte), Integer), CType(CType(104, Byte), Integer), CType(CType(178, Byte), Integer))
        appearance2.BackColorAlpha = Infragistics.Win.Alpha.UseAlphaLevel
        appearance2.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        appearance2.ForeColor = System.Drawing.Color.White
        Me.TBSettings.Appearance = appearance2
        appearance3.BackColor = System.Drawing.Color.FromArgb(CType(CType(165, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(165, Byte), Integer))
        appearance3.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(165, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(165, Byte), Integer))
        Me.TBSettings.ClientAreaAppearance = appearance3
        Me.TBSettings.Controls.Add(Me.UltraTabSharedControlsPage1)
        Me.TBSettings.Controls.Add(Me.UltraTabPageControl1)
        Me.TBSettings.Controls.Add(Me.UltraTabPageControl2)
        Me.TBSettings.Controls.Add(Me.UltraTabPageControl3)
        Me.TBSettings.Controls.Add(Me.UltraTabPageControl4)
        Me.TBSettings.Controls.Add(Me.UltraTabPageControl5)
        Me.TBSettings.Location = New System.Drawing.Point(-1, -2)
        Me.TBSettings.Name = "TBSettings"
        Me.TBSettings.SharedControlsPage = Me.UltraTabSharedControlsPage1
        Me.TBSettings.Size = New System.Drawing.Size(566, 324)
        Me.TBSettings.Style = CType(3, Infragistics.Win.UltraWinTabControl.UltraTabControlStyle)
        appearance4.BackColor = System.Drawing.Color.Gray
        Me.TBSettings.TabHeaderAreaAppearance = appearance4
        Me.TBSettings.TabIndex = 1
        UltraTab1.TabPage = Me.UltraTabPageControl1
        UltraTab1.Text = "Settings"
        UltraTab7.TabPage = Me.UltraTabPageControl5
        UltraTab7.Text = "Nutr. Settings"
        UltraTab6.TabPage = Me.UltraTabPageControl2
        UltraTab6.Text = "Facility Info"
        UltraTab5.TabPage = Me.UltraTabPageControl3
        UltraTab5.Text = "Internet Settings"
        UltraTab4.TabPage = Me.UltraTabPageControl4
        UltraTab4.Text = "Admin"
        UltraTab4.Visible = False
        Me.TBSettings.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab1, UltraTab7, UltraTab6, UltraTab5, UltraTab4})
        '
        'UltraTabSharedControlsPage1
        '
        Me.UltraTabSharedControlsPage1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage1.Name = "UltraTabSharedControlsPage1"
        Me.UltraTabSharedControlsPage1.Size = New System.Drawing.Size(562, 298)
        '
        'PBOk
        '
        Me.PBOk.BackColor = System.Drawing.SystemColors.Control
        Me.PBOk.BackgroundImage = My.Resources.Resources.ok_A
        Me.PBOk.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PBOk.Cursor = System.Windows.Forms.Cursors.Default
        Me.PBOk.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PBOk.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PBOk.Location = New System.Drawing.Point(160, 328)
        Me.PBOk.Name = "PBOk"
        Me.PBOk.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PBOk.Size = New System.Drawing.Size(67, 39)
        Me.PBOk.TabIndex = 2
        Me.PBOk.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.PBOk.UseVisualStyleBackColor = False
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
        Me.PBCancel.Location = New System.Drawing.Point(248, 328)
        Me.PBCancel.Name = "PBCancel"
        Me.PBCancel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PBCancel.Size = New System.Drawing.Size(67, 39)
        Me.PBCancel.TabIndex = 3
        Me.PBCancel.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.PBCancel.UseVisualStyleBackColor = False
        '
        'PBHelp
        '
        Me.PBHelp.BackColor = System.Drawing.SystemColors.Control
        Me.PBHelp.BackgroundImage = My.Resources.Resources.help_A
        Me.PBHelp.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PBHelp.Cursor = System.Windows.Forms.Cursors.Default
        Me.PBHelp.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PBHelp.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PBHelp.Location = New System.Drawing.Point(334, 328)
        Me.PBHelp.Name = "PBHelp"
        Me.PBHelp.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PBHelp.Size = New System.Drawing.Size(67, 39)
        Me.PBHelp.TabIndex = 0
        Me.PBHelp.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.PBHelp.UseVisualStyleBackColor = False
        '
        'CBUnitedKingdom
        '
        Me.CBUnitedKingdom.BackColor = System.Drawing.Color.Transparent
        Me.CBUnitedKingdom.Cursor = System.Windows.Forms.Cursors.Default
        Me.CBUnitedKingdom.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CBUnitedKingdom.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CBUnitedKingdom.Location = New System.Drawing.Point(6, 103)
        Me.CBUnitedKingdom.Name = "CBUnitedKingdom"
        Me.CBUnitedKingdom.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CBUnitedKingdom.Size = New System.Drawing.Size(158, 17)
        Me.CBUnitedKingdom.TabIndex = 5
        Me.CBUnitedKingdom.Text = "United Kingdom"
        Me.CBUnitedKingdom.UseVisualStyleBackColor = False
        '
        'FmSet
        '
        Me.AcceptButton = Me.PBOk
        Me.BackColor = System.Drawing.Color.Silver
        Me.CancelButton = Me.PBCancel
        Me.ClientSize = New System.Drawing.Size(563, 380)
        Me.Controls.Add(Me.PBOk)
        Me.Controls.Add(Me.PBCancel)
        Me.Controls.Add(Me.PBHelp)
        Me.Controls.Add(Me.TBSettings)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FmSet"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Settings"
        Me.UltraTabPageControl1.ResumeLayout(False)
        Me.UltraTabPageControl1.PerformLayout()
        CType(Me.EnMonths, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Frame2.ResumeLayout(False)
        CType(Me.EnRepetitions, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EnSets, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Frame4.ResumeLayout(False)
        CType(Me.EnWeightPercent, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Frame3.ResumeLayout(False)
        CType(Me.EnRepPercent, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Frame1.ResumeLayout(False)
        Me.UltraTabPageControl5.ResumeLayout(False)
        CType(Me.EnDecimals, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.Frame5.ResumeLayout(False)
        CType(Me.EnProtein, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EnCarbs, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EnFat, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl2.ResumeLayout(False)
        Me.UltraTabPageControl2.PerformLayout()
        Me.UltraTabPageControl3.ResumeLayout(False)
        Me.UltraTabPageControl3.PerformLayout()
        Me.GServer.ResumeLayout(False)
        Me.GServer.PerformLayout()
        Me.UltraTabPageControl4.ResumeLayout(False)
        Me.UltraTabPageControl4.PerformLayout()
        CType(Me.TBSettings, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TBSettings.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
