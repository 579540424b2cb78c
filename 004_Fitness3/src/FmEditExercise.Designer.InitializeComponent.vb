Partial Class FmEditExercise
    Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
        Private Sub InitializeComponent()
        Dim RasterMagnifyGlass1 As Leadtools.WinForms.RasterMagnifyGlass = New Leadtools.WinForms.RasterMagnifyGlass
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.EnCName = New System.Windows.Forms.TextBox
        Me.PBOk = New System.Windows.Forms.Button
        Me.PBHelp = New System.Windows.Forms.Button
        Me.PBCancel = New System.Windows.Forms.Button
        Me.EnName = New System.Windows.Forms.TextBox
        Me.LExerciseNumber = New System.Windows.Forms.Label
        Me.ImPic = New Leadtools.WinForms.RasterImageViewer
        Me.FCriteria = New System.Windows.Forms.GroupBox
        Me.GExerciseType = New System.Windows.Forms.GroupBox
        Me._CBType_7 = New System.Windows.Forms.CheckBox
        Me._CBType_3 = New System.Windows.Forms.CheckBox
        Me._CBType_6 = New System.Windows.Forms.CheckBox
        Me._CBType_0 = New System.Windows.Forms.CheckBox
        Me._CBType_1 = New System.Windows.Forms.CheckBox
        Me._CBType_2 = New System.Windows.Forms.CheckBox
        Me._CBType_4 = New System.Windows.Forms.CheckBox
        Me._CBType_5 = New System.Windows.Forms.CheckBox
        Me.GBodyArea = New System.Windows.Forms.GroupBox
        Me._CBCrit_5 = New System.Windows.Forms.CheckBox
        Me._CBCrit_4 = New System.Windows.Forms.CheckBox
        Me._CBCrit_3 = New System.Windows.Forms.CheckBox
        Me._CBCrit_2 = New System.Windows.Forms.CheckBox
        Me._CBCrit_0 = New System.Windows.Forms.CheckBox
        Me._CBCrit_1 = New System.Windows.Forms.CheckBox
        Me._CBCrit_7 = New System.Windows.Forms.CheckBox
        Me._CBCrit_6 = New System.Windows.Forms.CheckBox
        Me._CBCrit_8 = New System.Windows.Forms.CheckBox
        Me.GRapid = New System.Windows.Forms.GroupBox
        Me._CBCrit_23 = New System.Windows.Forms.CheckBox
        Me._CBCrit_22 = New System.Windows.Forms.CheckBox
        Me._CBCrit_21 = New System.Windows.Forms.CheckBox
        Me._CBCrit_20 = New System.Windows.Forms.CheckBox
        Me._CBCrit_19 = New System.Windows.Forms.CheckBox
        Me._CBCrit_18 = New System.Windows.Forms.CheckBox
        Me._CBCrit_17 = New System.Windows.Forms.CheckBox
        Me._CBCrit_16 = New System.Windows.Forms.CheckBox
        Me._CBCrit_15 = New System.Windows.Forms.CheckBox
        Me._CBCrit_14 = New System.Windows.Forms.CheckBox
        Me._CBCrit_13 = New System.Windows.Forms.CheckBox
        Me._CBCrit_12 = New System.Windows.Forms.CheckBox
        Me._CBCrit_11 = New System.Windows.Forms.CheckBox
        Me._CBCrit_10 = New System.Windows.Forms.CheckBox
        Me._CBCrit_9 = New System.Windows.Forms.CheckBox
        Me.CmTimes = New System.Windows.Forms.ComboBox
        Me.CmRepetitions = New System.Windows.Forms.ComboBox
        Me.EnRepetitions = New System.Windows.Forms.NumericUpDown
        Me.Label2 = New System.Windows.Forms.Label
        Me.EnSets = New System.Windows.Forms.NumericUpDown
        Me.Label3 = New System.Windows.Forms.Label
        Me.EnRate2 = New System.Windows.Forms.NumericUpDown
        Me.EnRate1 = New System.Windows.Forms.NumericUpDown
        Me.EnHold = New System.Windows.Forms.NumericUpDown
        Me.EnRest = New System.Windows.Forms.NumericUpDown
        Me.CBRest = New System.Windows.Forms.CheckBox
        Me.CBHold = New System.Windows.Forms.CheckBox
        Me.CBUse = New System.Windows.Forms.CheckBox
        Me.CBRate = New System.Windows.Forms.CheckBox
        Me.CmRest = New System.Windows.Forms.ComboBox
        Me.CmHold = New System.Windows.Forms.ComboBox
        Me.CmWeight = New System.Windows.Forms.ComboBox
        Me.CmRate = New System.Windows.Forms.ComboBox
        Me.EnUse = New System.Windows.Forms.TextBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.FCriteria.SuspendLayout()
        Me.GExerciseType.SuspendLayout()
        Me.GBodyArea.SuspendLayout()
        Me.GRapid.SuspendLayout()
        CType(Me.EnRepetitions, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EnSets, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EnRate2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EnRate1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EnHold, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EnRest, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(5, 5)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(85, 18)
        Me.Label1.TabIndex = 100
        Me.Label1.Text = "Exercise Name:"
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label4.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Location = New System.Drawing.Point(4, 31)
        Me.Label4.Name = "Label4"
        Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label4.Size = New System.Drawing.Size(92, 18)
        Me.Label4.TabIndex = 99
        Me.Label4.Text = "Common Name:"
        '
        'EnCName
        '
        Me.EnCName.AcceptsReturn = True
        Me.EnCName.BackColor = System.Drawing.SystemColors.Window
        Me.EnCName.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.EnCName.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EnCName.ForeColor = System.Drawing.SystemColors.WindowText
        Me.EnCName.Location = New System.Drawing.Point(96, 28)
        Me.EnCName.MaxLength = 0
        Me.EnCName.Name = "EnCName"
        Me.EnCName.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EnCName.Size = New System.Drawing.Size(516, 20)
        Me.EnCName.TabIndex = 1
        '
        'PBOk
        '
        Me.PBOk.BackColor = System.Drawing.SystemColors.Control
        Me.PBOk.BackgroundImage = My.Resources.ok_A
        Me.PBOk.Cursor = System.Windows.Forms.Cursors.Default
        Me.PBOk.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PBOk.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PBOk.Location = New System.Drawing.Point(174, 414)
        Me.PBOk.Name = "PBOk"
        Me.PBOk.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PBOk.Size = New System.Drawing.Size(66, 38)
        Me.PBOk.TabIndex = 20
        Me.PBOk.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.PBOk.UseVisualStyleBackColor = False
        '
        'PBHelp
        '
        Me.PBHelp.BackColor = System.Drawing.SystemColors.Control
        Me.PBHelp.BackgroundImage = My.Resources.help_A
        Me.PBHelp.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PBHelp.Cursor = System.Windows.Forms.Cursors.Default
        Me.PBHelp.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PBHelp.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PBHelp.Location = New System.Drawing.Point(377, 414)
        Me.PBHelp.Name = "PBHelp"
        Me.PBHelp.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PBHelp.Size = New System.Drawing.Size(66, 38)
        Me.PBHelp.TabIndex = 22
        Me.PBHelp.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.PBHelp.UseVisualStyleBackColor = False
        '
        'PBCancel
        '
        Me.PBCancel.BackColor = System.Drawing.SystemColors.Control
        Me.PBCancel.BackgroundImage = My.Resources.cancel_A
        Me.PBCancel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PBCancel.Cursor = System.Windows.Forms.Cursors.Default
        Me.PBCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.PBCancel.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PBCancel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PBCancel.Location = New System.Drawing.Point(275, 414)
        Me.PBCancel.Name = "PBCancel"
        Me.PBCancel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PBCancel.Size = New System.Drawing.Size(66, 38)
        Me.PBCancel.TabIndex = 21
        Me.PBCancel.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.PBCancel.UseVisualStyleBackColor = False
        '
        'EnName
        '
        Me.EnName.AcceptsReturn = True
        Me.EnName.BackColor = System.Drawing.SystemColors.Window
        Me.EnName.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.EnName.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EnName.ForeColor = System.Drawing.SystemColors.WindowText
        Me.EnName.Location = New System.Drawing.Point(96, 3)
        Me.EnName.MaxLength = 0
        Me.EnName.Name = "EnName"
        Me.EnName.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EnName.Size = New System.Drawing.Size(516, 20)
        Me.EnName.TabIndex = 0
        '
        'LExerciseNumber
        '
        Me.LExerciseNumber.BackColor = System.Drawing.Color.Transparent
        Me.LExerciseNumber.Cursor = System.Windows.Forms.Cursors.Default
        Me.LExerciseNumber.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LExerciseNumber.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LExerciseNumber.Location = New System.Drawing.Point(445, 260)
        Me.LExerciseNumber.Name = "LExerciseNumber"
        Me.LExerciseNumber.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LExerciseNumber.Size = New System.Drawing.Size(148, 18)
        Me.LExerciseNumber.TabIndex = 101
        '
        'ImPic
        '
        Me.ImPic.AnimateFloater = True
        Me.ImPic.AnimateRegion = True
        Me.ImPic.AutoDisposeImages = True
        Me.ImPic.AutoResetScaleFactor = True
        Me.ImPic.AutoResetScrollPosition = True
        Me.ImPic.AutoScroll = True
        Me.ImPic.BackColor = System.Drawing.Color.Transparent
        Me.ImPic.BindingData = CType(Nothing, Byte())
        Me.ImPic.BindingLoadBitsPerPixel = 24
        Me.ImPic.BindingRasterCodecs = Nothing
        Me.ImPic.BindingSaveBitsPerPixel = 24
        Me.ImPic.BindingSaveImageFormat = Leadtools.RasterImageFormat.Jpeg
        Me.ImPic.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ImPic.DoubleBuffer = True
        Me.ImPic.EnableScrollingInterface = False
        Me.ImPic.EnableTimer = False
        Me.ImPic.FloaterImage = Nothing
        Me.ImPic.FloaterPosition = New System.Drawing.Point(0, 0)
        Me.ImPic.FloaterVisible = True
        Me.ImPic.FrameColor = System.Drawing.Color.Black
        Me.ImPic.FrameShadowColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ImPic.FrameShadowSize = New System.Drawing.SizeF(0.0!, 0.0!)
        Me.ImPic.FramesIsPartOfImage = True
        Me.ImPic.FrameSize = New System.Drawing.SizeF(0.0!, 0.0!)
        Me.ImPic.HorizontalAlignMode = Leadtools.RasterPaintAlignMode.Near
        Me.ImPic.Image = Nothing
        Me.ImPic.InteractiveMode = Leadtools.WinForms.RasterViewerInteractiveMode.None
        Me.ImPic.InteractiveRegionCombineMode = Leadtools.RasterRegionCombineMode.Set
        Me.ImPic.InteractiveRegionType = Leadtools.WinForms.RasterViewerInteractiveRegionType.Rectangle
        Me.ImPic.Location = New System.Drawing.Point(431, 67)
        RasterMagnifyGlass1.Border3DStyle = System.Windows.Forms.Border3DStyle.Raised
        RasterMagnifyGlass1.BorderColor = System.Drawing.Color.Black
        RasterMagnifyGlass1.BorderWidth = 1
        RasterMagnifyGlass1.Crosshair = Leadtools.WinForms.RasterMagnifyGlassCrosshair.Fine
        RasterMagnifyGlass1.CrosshairColor = System.Drawing.Color.Black
        RasterMagnifyGlass1.CrosshairWidth = 1
        RasterMagnifyGlass1.RoundRectangleEllipseSize = New System.Drawing.Size(20, 20)
        RasterMagnifyGlass1.ScaleFactor = 2.0!
        RasterMagnifyGlass1.Shape = Leadtools.WinForms.RasterMagnifyGlassShape.Ellipse
        RasterMagnifyGlass1.Size = New System.Drawing.Size(150, 150)
        Me.ImPic.MagnifyGlass = RasterMagnifyGlass1
        Me.ImPic.Name = "ImPic"
        Me.ImPic.ScaleFactor = 1.0R
        Me.ImPic.ScrollPosition = New System.Drawing.Point(0, 0)
        Me.ImPic.Size = New System.Drawing.Size(175, 175)
        Me.ImPic.SizeMode = Leadtools.RasterPaintSizeMode.FitAlways
        Me.ImPic.SmallScrollChangeRatio = 20
        Me.ImPic.SourceRectangle = New System.Drawing.Rectangle(0, 0, 0, 0)
        Me.ImPic.TabIndex = 102
        Me.ImPic.Text = "RasterImageViewer2"
        Me.ImPic.UseDpi = False
        Me.ImPic.VerticalAlignMode = Leadtools.RasterPaintAlignMode.Near
        '
        'FCriteria
        '
        Me.FCriteria.BackColor = System.Drawing.Color.Transparent
        Me.FCriteria.Controls.Add(Me.GExerciseType)
        Me.FCriteria.Controls.Add(Me.GBodyArea)
        Me.FCriteria.Controls.Add(Me.GRapid)
        Me.FCriteria.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FCriteria.ForeColor = System.Drawing.SystemColors.ControlText
        Me.FCriteria.Location = New System.Drawing.Point(7, 54)
        Me.FCriteria.Name = "FCriteria"
        Me.FCriteria.Padding = New System.Windows.Forms.Padding(0)
        Me.FCriteria.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.FCriteria.Size = New System.Drawing.Size(396, 214)
        Me.FCriteria.TabIndex = 2
        Me.FCriteria.TabStop = False
        Me.FCriteria.Text = "Exercise Search Criteria:"
        '
        'GExerciseType
        '
        Me.GExerciseType.BackColor = System.Drawing.Color.Transparent
        Me.GExerciseType.Controls.Add(Me._CBType_7)
        Me.GExerciseType.Controls.Add(Me._CBType_3)
        Me.GExerciseType.Controls.Add(Me._CBType_6)
        Me.GExerciseType.Controls.Add(Me._CBType_0)
        Me.GExerciseType.Controls.Add(Me._CBType_1)
        Me.GExerciseType.Controls.Add(Me._CBType_2)
        Me.GExerciseType.Controls.Add(Me._CBType_4)
        Me.GExerciseType.Controls.Add(Me._CBType_5)
        Me.GExerciseType.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GExerciseType.ForeColor = System.Drawing.SystemColors.WindowText
        Me.GExerciseType.Location = New System.Drawing.Point(200, 13)
        Me.GExerciseType.Name = "GExerciseType"
        Me.GExerciseType.Padding = New System.Windows.Forms.Padding(0)
        Me.GExerciseType.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.GExerciseType.Size = New System.Drawing.Size(190, 93)
        Me.GExerciseType.TabIndex = 1
        Me.GExerciseType.TabStop = False
        Me.GExerciseType.Text = "Exercise Type:"
        '
        '_CBType_7
        '
        Me._CBType_7.BackColor = System.Drawing.Color.Transparent
        Me._CBType_7.Cursor = System.Windows.Forms.Cursors.Default
        Me._CBType_7.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._CBType_7.ForeColor = System.Drawing.SystemColors.WindowText
        Me._CBType_7.Location = New System.Drawing.Point(111, 73)
        Me._CBType_7.Name = "_CBType_7"
        Me._CBType_7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._CBType_7.Size = New System.Drawing.Size(72, 16)
        Me._CBType_7.TabIndex = 7
        Me._CBType_7.TabStop = False
        Me._CBType_7.Tag = "Aquatics_Flag"
        Me._CBType_7.Text = "Aquatics"
        Me._CBType_7.UseVisualStyleBackColor = False
        '
        '_CBType_3
        '
        Me._CBType_3.BackColor = System.Drawing.Color.Transparent
        Me._CBType_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._CBType_3.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._CBType_3.ForeColor = System.Drawing.SystemColors.WindowText
        Me._CBType_3.Location = New System.Drawing.Point(5, 73)
        Me._CBType_3.Name = "_CBType_3"
        Me._CBType_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._CBType_3.Size = New System.Drawing.Size(116, 16)
        Me._CBType_3.TabIndex = 3
        Me._CBType_3.TabStop = False
        Me._CBType_3.Tag = "Cardiovascular_Flag"
        Me._CBType_3.Text = "Cardiovascular"
        Me._CBType_3.UseVisualStyleBackColor = False
        '
        '_CBType_6
        '
        Me._CBType_6.BackColor = System.Drawing.Color.Transparent
        Me._CBType_6.Cursor = System.Windows.Forms.Cursors.Default
        Me._CBType_6.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._CBType_6.ForeColor = System.Drawing.SystemColors.WindowText
        Me._CBType_6.Location = New System.Drawing.Point(111, 55)
        Me._CBType_6.Name = "_CBType_6"
        Me._CBType_6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._CBType_6.Size = New System.Drawing.Size(72, 16)
        Me._CBType_6.TabIndex = 6
        Me._CBType_6.TabStop = False
        Me._CBType_6.Tag = "Gym_Flag"
        Me._CBType_6.Text = "Gym"
        Me._CBType_6.UseVisualStyleBackColor = False
        '
        '_CBType_0
        '
        Me._CBType_0.BackColor = System.Drawing.Color.Transparent
        Me._CBType_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._CBType_0.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._CBType_0.ForeColor = System.Drawing.SystemColors.WindowText
        Me._CBType_0.Location = New System.Drawing.Point(5, 18)
        Me._CBType_0.Name = "_CBType_0"
        Me._CBType_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._CBType_0.Size = New System.Drawing.Size(99, 16)
        Me._CBType_0.TabIndex = 0
        Me._CBType_0.Tag = "Stretch_Flag"
        Me._CBType_0.Text = "Stretch"
        Me._CBType_0.UseVisualStyleBackColor = False
        '
        '_CBType_1
        '
        Me._CBType_1.BackColor = System.Drawing.Color.Transparent
        Me._CBType_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._CBType_1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._CBType_1.ForeColor = System.Drawing.SystemColors.WindowText
        Me._CBType_1.Location = New System.Drawing.Point(5, 37)
        Me._CBType_1.Name = "_CBType_1"
        Me._CBType_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._CBType_1.Size = New System.Drawing.Size(99, 16)
        Me._CBType_1.TabIndex = 1
        Me._CBType_1.TabStop = False
        Me._CBType_1.Tag = "Isometrics_Flag"
        Me._CBType_1.Text = "Isometrics"
        Me._CBType_1.UseVisualStyleBackColor = False
        '
        '_CBType_2
        '
        Me._CBType_2.BackColor = System.Drawing.Color.Transparent
        Me._CBType_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._CBType_2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._CBType_2.ForeColor = System.Drawing.SystemColors.WindowText
        Me._CBType_2.Location = New System.Drawing.Point(5, 55)
        Me._CBType_2.Name = "_CBType_2"
        Me._CBType_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._CBType_2.Size = New System.Drawing.Size(99, 16)
        Me._CBType_2.TabIndex = 2
        Me._CBType_2.TabStop = False
        Me._CBType_2.Tag = "Stabilization_Flag"
        Me._CBType_2.Text = "Stabilization"
        Me._CBType_2.UseVisualStyleBackColor = False
        '
        '_CBType_4
        '
        Me._CBType_4.BackColor = System.Drawing.Color.Transparent
        Me._CBType_4.Cursor = System.Windows.Forms.Cursors.Default
        Me._CBType_4.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._CBType_4.ForeColor = System.Drawing.SystemColors.WindowText
        Me._CBType_4.Location = New System.Drawing.Point(111, 18)
        Me._CBType_4.Name = "_CBType_4"
        Me._CBType_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._CBType_4.Size = New System.Drawing.Size(72, 16)
        Me._CBType_4.TabIndex = 4
        Me._CBType_4.TabStop = False
        Me._CBType_4.Tag = "Active_Flag"
        Me._CBType_4.Text = "AROM"
        Me._CBType_4.UseVisualStyleBackColor = False
        '
        '_CBType_5
        '
        Me._CBType_5.BackColor = System.Drawing.Color.Transparent
        Me._CBType_5.Cursor = System.Windows.Forms.Cursors.Default
        Me._CBType_5.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._CBType_5.ForeColor = System.Drawing.SystemColors.WindowText
        Me._CBType_5.Location = New System.Drawing.Point(111, 37)
        Me._CBType_5.Name = "_CBType_5"
        Me._CBType_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._CBType_5.Size = New System.Drawing.Size(72, 16)
        Me._CBType_5.TabIndex = 5
        Me._CBType_5.TabStop = False
        Me._CBType_5.Tag = "Resisted_Flag"
        Me._CBType_5.Text = "Resisted"
        Me._CBType_5.UseVisualStyleBackColor = False
        '
        'GBodyArea
        '
        Me.GBodyArea.BackColor = System.Drawing.Color.Transparent
        Me.GBodyArea.Controls.Add(Me._CBCrit_5)
        Me.GBodyArea.Controls.Add(Me._CBCrit_4)
        Me.GBodyArea.Controls.Add(Me._CBCrit_3)
        Me.GBodyArea.Controls.Add(Me._CBCrit_2)
        Me.GBodyArea.Controls.Add(Me._CBCrit_0)
        Me.GBodyArea.Controls.Add(Me._CBCrit_1)
        Me.GBodyArea.Controls.Add(Me._CBCrit_7)
        Me.GBodyArea.Controls.Add(Me._CBCrit_6)
        Me.GBodyArea.Controls.Add(Me._CBCrit_8)
        Me.GBodyArea.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GBodyArea.ForeColor = System.Drawing.SystemColors.WindowText
        Me.GBodyArea.Location = New System.Drawing.Point(9, 13)
        Me.GBodyArea.Name = "GBodyArea"
        Me.GBodyArea.Padding = New System.Windows.Forms.Padding(0)
        Me.GBodyArea.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.GBodyArea.Size = New System.Drawing.Size(187, 110)
        Me.GBodyArea.TabIndex = 0
        Me.GBodyArea.TabStop = False
        Me.GBodyArea.Text = "Body Area:"
        '
        '_CBCrit_5
        '
        Me._CBCrit_5.BackColor = System.Drawing.Color.Transparent
        Me._CBCrit_5.Cursor = System.Windows.Forms.Cursors.Default
        Me._CBCrit_5.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._CBCrit_5.ForeColor = System.Drawing.SystemColors.WindowText
        Me._CBCrit_5.Location = New System.Drawing.Point(99, 18)
        Me._CBCrit_5.Name = "_CBCrit_5"
        Me._CBCrit_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._CBCrit_5.Size = New System.Drawing.Size(85, 17)
        Me._CBCrit_5.TabIndex = 5
        Me._CBCrit_5.TabStop = False
        Me._CBCrit_5.Tag = "Abdominal_Flag"
        Me._CBCrit_5.Text = "Abdominal"
        Me._CBCrit_5.UseVisualStyleBackColor = False
        '
        '_CBCrit_4
        '
        Me._CBCrit_4.BackColor = System.Drawing.Color.Transparent
        Me._CBCrit_4.Cursor = System.Windows.Forms.Cursors.Default
        Me._CBCrit_4.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._CBCrit_4.ForeColor = System.Drawing.SystemColors.WindowText
        Me._CBCrit_4.Location = New System.Drawing.Point(6, 90)
        Me._CBCrit_4.Name = "_CBCrit_4"
        Me._CBCrit_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._CBCrit_4.Size = New System.Drawing.Size(91, 17)
        Me._CBCrit_4.TabIndex = 4
        Me._CBCrit_4.TabStop = False
        Me._CBCrit_4.Tag = "Lumbar_Flag"
        Me._CBCrit_4.Text = "Lumbar"
        Me._CBCrit_4.UseVisualStyleBackColor = False
        '
        '_CBCrit_3
        '
        Me._CBCrit_3.BackColor = System.Drawing.Color.Transparent
        Me._CBCrit_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._CBCrit_3.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._CBCrit_3.ForeColor = System.Drawing.SystemColors.WindowText
        Me._CBCrit_3.Location = New System.Drawing.Point(6, 72)
        Me._CBCrit_3.Name = "_CBCrit_3"
        Me._CBCrit_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._CBCrit_3.Size = New System.Drawing.Size(91, 17)
        Me._CBCrit_3.TabIndex = 3
        Me._CBCrit_3.TabStop = False
        Me._CBCrit_3.Tag = "Thoracic_Flag"
        Me._CBCrit_3.Text = "Thoracic"
        Me._CBCrit_3.UseVisualStyleBackColor = False
        '
        '_CBCrit_2
        '
        Me._CBCrit_2.BackColor = System.Drawing.Color.Transparent
        Me._CBCrit_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._CBCrit_2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._CBCrit_2.ForeColor = System.Drawing.SystemColors.WindowText
        Me._CBCrit_2.Location = New System.Drawing.Point(6, 54)
        Me._CBCrit_2.Name = "_CBCrit_2"
        Me._CBCrit_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._CBCrit_2.Size = New System.Drawing.Size(91, 17)
        Me._CBCrit_2.TabIndex = 2
        Me._CBCrit_2.TabStop = False
        Me._CBCrit_2.Tag = "Cervical_Flag"
        Me._CBCrit_2.Text = "Cervical"
        Me._CBCrit_2.UseVisualStyleBackColor = False
        '
        '_CBCrit_0
        '
        Me._CBCrit_0.BackColor = System.Drawing.Color.Transparent
        Me._CBCrit_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._CBCrit_0.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._CBCrit_0.ForeColor = System.Drawing.SystemColors.WindowText
        Me._CBCrit_0.Location = New System.Drawing.Point(6, 18)
        Me._CBCrit_0.Name = "_CBCrit_0"
        Me._CBCrit_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._CBCrit_0.Size = New System.Drawing.Size(91, 17)
        Me._CBCrit_0.TabIndex = 0
        Me._CBCrit_0.TabStop = False
        Me._CBCrit_0.Tag = "Shoulder_Flag"
        Me._CBCrit_0.Text = "Shoulder"
        Me._CBCrit_0.UseVisualStyleBackColor = False
        '
        '_CBCrit_1
        '
        Me._CBCrit_1.BackColor = System.Drawing.Color.Transparent
        Me._CBCrit_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._CBCrit_1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._CBCrit_1.ForeColor = System.Drawing.SystemColors.WindowText
        Me._CBCrit_1.Location = New System.Drawing.Point(6, 36)
        Me._CBCrit_1.Name = "_CBCrit_1"
        Me._CBCrit_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._CBCrit_1.Size = New System.Drawing.Size(91, 17)
        Me._CBCrit_1.TabIndex = 1
        Me._CBCrit_1.TabStop = False
        Me._CBCrit_1.Tag = "Elbow_Flag"
        Me._CBCrit_1.Text = "Elbow/Wrist"
        Me._CBCrit_1.UseVisualStyleBackColor = False
        '
        '_CBCrit_7
        '
        Me._CBCrit_7.BackColor = System.Drawing.Color.Transparent
        Me._CBCrit_7.Cursor = System.Windows.Forms.Cursors.Default
        Me._CBCrit_7.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._CBCrit_7.ForeColor = System.Drawing.SystemColors.WindowText
        Me._CBCrit_7.Location = New System.Drawing.Point(99, 54)
        Me._CBCrit_7.Name = "_CBCrit_7"
        Me._CBCrit_7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._CBCrit_7.Size = New System.Drawing.Size(85, 17)
        Me._CBCrit_7.TabIndex = 7
        Me._CBCrit_7.TabStop = False
        Me._CBCrit_7.Tag = "Knee_Flag"
        Me._CBCrit_7.Text = "Knee"
        Me._CBCrit_7.UseVisualStyleBackColor = False
        '
        '_CBCrit_6
        '
        Me._CBCrit_6.BackColor = System.Drawing.Color.Transparent
        Me._CBCrit_6.Cursor = System.Windows.Forms.Cursors.Default
        Me._CBCrit_6.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._CBCrit_6.ForeColor = System.Drawing.SystemColors.WindowText
        Me._CBCrit_6.Location = New System.Drawing.Point(99, 36)
        Me._CBCrit_6.Name = "_CBCrit_6"
        Me._CBCrit_6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._CBCrit_6.Size = New System.Drawing.Size(85, 17)
        Me._CBCrit_6.TabIndex = 6
        Me._CBCrit_6.TabStop = False
        Me._CBCrit_6.Tag = "Hip_Flag"
        Me._CBCrit_6.Text = "Hip"
        Me._CBCrit_6.UseVisualStyleBackColor = False
        '
        '_CBCrit_8
        '
        Me._CBCrit_8.BackColor = System.Drawing.Color.Transparent
        Me._CBCrit_8.Cursor = System.Windows.Forms.Cursors.Default
        Me._CBCrit_8.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._CBCrit_8.ForeColor = System.Drawing.SystemColors.WindowText
        Me._CBCrit_8.Location = New System.Drawing.Point(99, 72)
        Me._CBCrit_8.Name = "_CBCrit_8"
        Me._CBCrit_8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._CBCrit_8.Size = New System.Drawing.Size(85, 17)
        Me._CBCrit_8.TabIndex = 8
        Me._CBCrit_8.TabStop = False
        Me._CBCrit_8.Tag = "Ankle_Flag"
        Me._CBCrit_8.Text = "Ankle/Foot"
        Me._CBCrit_8.UseVisualStyleBackColor = False
        '
        'GRapid
        '
        Me.GRapid.BackColor = System.Drawing.Color.Transparent
        Me.GRapid.Controls.Add(Me._CBCrit_23)
        Me.GRapid.Controls.Add(Me._CBCrit_22)
        Me.GRapid.Controls.Add(Me._CBCrit_21)
        Me.GRapid.Controls.Add(Me._CBCrit_20)
        Me.GRapid.Controls.Add(Me._CBCrit_19)
        Me.GRapid.Controls.Add(Me._CBCrit_18)
        Me.GRapid.Controls.Add(Me._CBCrit_17)
        Me.GRapid.Controls.Add(Me._CBCrit_16)
        Me.GRapid.Controls.Add(Me._CBCrit_15)
        Me.GRapid.Controls.Add(Me._CBCrit_14)
        Me.GRapid.Controls.Add(Me._CBCrit_13)
        Me.GRapid.Controls.Add(Me._CBCrit_12)
        Me.GRapid.Controls.Add(Me._CBCrit_11)
        Me.GRapid.Controls.Add(Me._CBCrit_10)
        Me.GRapid.Controls.Add(Me._CBCrit_9)
        Me.GRapid.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GRapid.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GRapid.Location = New System.Drawing.Point(8, 123)
        Me.GRapid.Name = "GRapid"
        Me.GRapid.Padding = New System.Windows.Forms.Padding(0)
        Me.GRapid.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.GRapid.Size = New System.Drawing.Size(382, 86)
        Me.GRapid.TabIndex = 2
        Me.GRapid.TabStop = False
        Me.GRapid.Text = "Rapid Search Criteria:"
        '
        '_CBCrit_23
        '
        Me._CBCrit_23.BackColor = System.Drawing.Color.Transparent
        Me._CBCrit_23.Cursor = System.Windows.Forms.Cursors.Default
        Me._CBCrit_23.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._CBCrit_23.ForeColor = System.Drawing.SystemColors.WindowText
        Me._CBCrit_23.Location = New System.Drawing.Point(273, 50)
        Me._CBCrit_23.Name = "_CBCrit_23"
        Me._CBCrit_23.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._CBCrit_23.Size = New System.Drawing.Size(99, 17)
        Me._CBCrit_23.TabIndex = 14
        Me._CBCrit_23.TabStop = False
        Me._CBCrit_23.Tag = "PCardiovascular_Flag"
        Me._CBCrit_23.Text = "Cardiovascular"
        Me._CBCrit_23.UseVisualStyleBackColor = False
        '
        '_CBCrit_22
        '
        Me._CBCrit_22.BackColor = System.Drawing.Color.Transparent
        Me._CBCrit_22.Cursor = System.Windows.Forms.Cursors.Default
        Me._CBCrit_22.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._CBCrit_22.ForeColor = System.Drawing.SystemColors.WindowText
        Me._CBCrit_22.Location = New System.Drawing.Point(273, 33)
        Me._CBCrit_22.Name = "_CBCrit_22"
        Me._CBCrit_22.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._CBCrit_22.Size = New System.Drawing.Size(99, 17)
        Me._CBCrit_22.TabIndex = 13
        Me._CBCrit_22.TabStop = False
        Me._CBCrit_22.Tag = "PAbdominal_Flag"
        Me._CBCrit_22.Text = "Abdominal"
        Me._CBCrit_22.UseVisualStyleBackColor = False
        '
        '_CBCrit_21
        '
        Me._CBCrit_21.BackColor = System.Drawing.Color.Transparent
        Me._CBCrit_21.Cursor = System.Windows.Forms.Cursors.Default
        Me._CBCrit_21.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._CBCrit_21.ForeColor = System.Drawing.SystemColors.WindowText
        Me._CBCrit_21.Location = New System.Drawing.Point(273, 16)
        Me._CBCrit_21.Name = "_CBCrit_21"
        Me._CBCrit_21.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._CBCrit_21.Size = New System.Drawing.Size(99, 17)
        Me._CBCrit_21.TabIndex = 12
        Me._CBCrit_21.TabStop = False
        Me._CBCrit_21.Tag = "Calf_Flag"
        Me._CBCrit_21.Text = "Calf"
        Me._CBCrit_21.UseVisualStyleBackColor = False
        '
        '_CBCrit_20
        '
        Me._CBCrit_20.BackColor = System.Drawing.Color.Transparent
        Me._CBCrit_20.Cursor = System.Windows.Forms.Cursors.Default
        Me._CBCrit_20.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._CBCrit_20.ForeColor = System.Drawing.SystemColors.WindowText
        Me._CBCrit_20.Location = New System.Drawing.Point(172, 66)
        Me._CBCrit_20.Name = "_CBCrit_20"
        Me._CBCrit_20.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._CBCrit_20.Size = New System.Drawing.Size(111, 17)
        Me._CBCrit_20.TabIndex = 11
        Me._CBCrit_20.TabStop = False
        Me._CBCrit_20.Tag = "AdductorThigh_Flag"
        Me._CBCrit_20.Text = "Adductor Thigh"
        Me._CBCrit_20.UseVisualStyleBackColor = False
        '
        '_CBCrit_19
        '
        Me._CBCrit_19.BackColor = System.Drawing.Color.Transparent
        Me._CBCrit_19.Cursor = System.Windows.Forms.Cursors.Default
        Me._CBCrit_19.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._CBCrit_19.ForeColor = System.Drawing.SystemColors.WindowText
        Me._CBCrit_19.Location = New System.Drawing.Point(172, 50)
        Me._CBCrit_19.Name = "_CBCrit_19"
        Me._CBCrit_19.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._CBCrit_19.Size = New System.Drawing.Size(111, 17)
        Me._CBCrit_19.TabIndex = 10
        Me._CBCrit_19.TabStop = False
        Me._CBCrit_19.Tag = "AbductorThigh_Flag"
        Me._CBCrit_19.Text = "Abductor Thigh"
        Me._CBCrit_19.UseVisualStyleBackColor = False
        '
        '_CBCrit_18
        '
        Me._CBCrit_18.BackColor = System.Drawing.Color.Transparent
        Me._CBCrit_18.Cursor = System.Windows.Forms.Cursors.Default
        Me._CBCrit_18.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._CBCrit_18.ForeColor = System.Drawing.SystemColors.WindowText
        Me._CBCrit_18.Location = New System.Drawing.Point(172, 33)
        Me._CBCrit_18.Name = "_CBCrit_18"
        Me._CBCrit_18.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._CBCrit_18.Size = New System.Drawing.Size(82, 17)
        Me._CBCrit_18.TabIndex = 9
        Me._CBCrit_18.TabStop = False
        Me._CBCrit_18.Tag = "Hamstring_Flag"
        Me._CBCrit_18.Text = "Hamstring"
        Me._CBCrit_18.UseVisualStyleBackColor = False
        '
        '_CBCrit_17
        '
        Me._CBCrit_17.BackColor = System.Drawing.Color.Transparent
        Me._CBCrit_17.Cursor = System.Windows.Forms.Cursors.Default
        Me._CBCrit_17.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._CBCrit_17.ForeColor = System.Drawing.SystemColors.WindowText
        Me._CBCrit_17.Location = New System.Drawing.Point(172, 16)
        Me._CBCrit_17.Name = "_CBCrit_17"
        Me._CBCrit_17.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._CBCrit_17.Size = New System.Drawing.Size(82, 17)
        Me._CBCrit_17.TabIndex = 8
        Me._CBCrit_17.TabStop = False
        Me._CBCrit_17.Tag = "Quadriceps_Flag"
        Me._CBCrit_17.Text = "Quadricpes"
        Me._CBCrit_17.UseVisualStyleBackColor = False
        '
        '_CBCrit_16
        '
        Me._CBCrit_16.BackColor = System.Drawing.Color.Transparent
        Me._CBCrit_16.Cursor = System.Windows.Forms.Cursors.Default
        Me._CBCrit_16.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._CBCrit_16.ForeColor = System.Drawing.SystemColors.WindowText
        Me._CBCrit_16.Location = New System.Drawing.Point(89, 66)
        Me._CBCrit_16.Name = "_CBCrit_16"
        Me._CBCrit_16.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._CBCrit_16.Size = New System.Drawing.Size(66, 17)
        Me._CBCrit_16.TabIndex = 7
        Me._CBCrit_16.TabStop = False
        Me._CBCrit_16.Tag = "Forearm_Flag"
        Me._CBCrit_16.Text = "Forearm"
        Me._CBCrit_16.UseVisualStyleBackColor = False
        '
        '_CBCrit_15
        '
        Me._CBCrit_15.BackColor = System.Drawing.Color.Transparent
        Me._CBCrit_15.Cursor = System.Windows.Forms.Cursors.Default
        Me._CBCrit_15.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._CBCrit_15.ForeColor = System.Drawing.SystemColors.WindowText
        Me._CBCrit_15.Location = New System.Drawing.Point(89, 50)
        Me._CBCrit_15.Name = "_CBCrit_15"
        Me._CBCrit_15.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._CBCrit_15.Size = New System.Drawing.Size(61, 17)
        Me._CBCrit_15.TabIndex = 6
        Me._CBCrit_15.TabStop = False
        Me._CBCrit_15.Tag = "Triceps_Flag"
        Me._CBCrit_15.Text = "Triceps"
        Me._CBCrit_15.UseVisualStyleBackColor = False
        '
        '_CBCrit_14
        '
        Me._CBCrit_14.BackColor = System.Drawing.Color.Transparent
        Me._CBCrit_14.Cursor = System.Windows.Forms.Cursors.Default
        Me._CBCrit_14.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._CBCrit_14.ForeColor = System.Drawing.SystemColors.WindowText
        Me._CBCrit_14.Location = New System.Drawing.Point(89, 33)
        Me._CBCrit_14.Name = "_CBCrit_14"
        Me._CBCrit_14.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._CBCrit_14.Size = New System.Drawing.Size(61, 17)
        Me._CBCrit_14.TabIndex = 5
        Me._CBCrit_14.TabStop = False
        Me._CBCrit_14.Tag = "Biceps_Flag"
        Me._CBCrit_14.Text = "Biceps"
        Me._CBCrit_14.UseVisualStyleBackColor = False
        '
        '_CBCrit_13
        '
        Me._CBCrit_13.BackColor = System.Drawing.Color.Transparent
        Me._CBCrit_13.Cursor = System.Windows.Forms.Cursors.Default
        Me._CBCrit_13.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._CBCrit_13.ForeColor = System.Drawing.SystemColors.WindowText
        Me._CBCrit_13.Location = New System.Drawing.Point(89, 16)
        Me._CBCrit_13.Name = "_CBCrit_13"
        Me._CBCrit_13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._CBCrit_13.Size = New System.Drawing.Size(61, 17)
        Me._CBCrit_13.TabIndex = 4
        Me._CBCrit_13.TabStop = False
        Me._CBCrit_13.Tag = "Deltoid_Flag"
        Me._CBCrit_13.Text = "Deltoid"
        Me._CBCrit_13.UseVisualStyleBackColor = False
        '
        '_CBCrit_12
        '
        Me._CBCrit_12.BackColor = System.Drawing.Color.Transparent
        Me._CBCrit_12.Cursor = System.Windows.Forms.Cursors.Default
        Me._CBCrit_12.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._CBCrit_12.ForeColor = System.Drawing.SystemColors.WindowText
        Me._CBCrit_12.Location = New System.Drawing.Point(8, 66)
        Me._CBCrit_12.Name = "_CBCrit_12"
        Me._CBCrit_12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._CBCrit_12.Size = New System.Drawing.Size(65, 17)
        Me._CBCrit_12.TabIndex = 3
        Me._CBCrit_12.TabStop = False
        Me._CBCrit_12.Tag = "Gluteals_Flag"
        Me._CBCrit_12.Text = "Gluteals"
        Me._CBCrit_12.UseVisualStyleBackColor = False
        '
        '_CBCrit_11
        '
        Me._CBCrit_11.BackColor = System.Drawing.Color.Transparent
        Me._CBCrit_11.Cursor = System.Windows.Forms.Cursors.Default
        Me._CBCrit_11.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._CBCrit_11.ForeColor = System.Drawing.SystemColors.WindowText
        Me._CBCrit_11.Location = New System.Drawing.Point(8, 50)
        Me._CBCrit_11.Name = "_CBCrit_11"
        Me._CBCrit_11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._CBCrit_11.Size = New System.Drawing.Size(65, 17)
        Me._CBCrit_11.TabIndex = 2
        Me._CBCrit_11.TabStop = False
        Me._CBCrit_11.Tag = "Back_Flag"
        Me._CBCrit_11.Text = "Back"
        Me._CBCrit_11.UseVisualStyleBackColor = False
        '
        '_CBCrit_10
        '
        Me._CBCrit_10.BackColor = System.Drawing.Color.Transparent
        Me._CBCrit_10.Cursor = System.Windows.Forms.Cursors.Default
        Me._CBCrit_10.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._CBCrit_10.ForeColor = System.Drawing.SystemColors.WindowText
        Me._CBCrit_10.Location = New System.Drawing.Point(8, 33)
        Me._CBCrit_10.Name = "_CBCrit_10"
        Me._CBCrit_10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._CBCrit_10.Size = New System.Drawing.Size(65, 17)
        Me._CBCrit_10.TabIndex = 1
        Me._CBCrit_10.TabStop = False
        Me._CBCrit_10.Tag = "Pectoral_Flag"
        Me._CBCrit_10.Text = "Pectoral"
        Me._CBCrit_10.UseVisualStyleBackColor = False
        '
        '_CBCrit_9
        '
        Me._CBCrit_9.BackColor = System.Drawing.Color.Transparent
        Me._CBCrit_9.Cursor = System.Windows.Forms.Cursors.Default
        Me._CBCrit_9.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._CBCrit_9.ForeColor = System.Drawing.SystemColors.WindowText
        Me._CBCrit_9.Location = New System.Drawing.Point(8, 16)
        Me._CBCrit_9.Name = "_CBCrit_9"
        Me._CBCrit_9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._CBCrit_9.Size = New System.Drawing.Size(65, 17)
        Me._CBCrit_9.TabIndex = 0
        Me._CBCrit_9.TabStop = False
        Me._CBCrit_9.Tag = "Neck_Flag"
        Me._CBCrit_9.Text = "Neck"
        Me._CBCrit_9.UseVisualStyleBackColor = False
        '
        'CmTimes
        '
        Me.CmTimes.BackColor = System.Drawing.Color.White
        Me.CmTimes.Cursor = System.Windows.Forms.Cursors.Default
        Me.CmTimes.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmTimes.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmTimes.ForeColor = System.Drawing.SystemColors.WindowText
        Me.CmTimes.Location = New System.Drawing.Point(402, 284)
        Me.CmTimes.Name = "CmTimes"
        Me.CmTimes.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CmTimes.Size = New System.Drawing.Size(156, 22)
        Me.CmTimes.TabIndex = 6
        '
        'CmRepetitions
        '
        Me.CmRepetitions.BackColor = System.Drawing.Color.White
        Me.CmRepetitions.Cursor = System.Windows.Forms.Cursors.Default
        Me.CmRepetitions.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmRepetitions.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmRepetitions.ForeColor = System.Drawing.SystemColors.WindowText
        Me.CmRepetitions.Location = New System.Drawing.Point(269, 284)
        Me.CmRepetitions.Name = "CmRepetitions"
        Me.CmRepetitions.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CmRepetitions.Size = New System.Drawing.Size(127, 22)
        Me.CmRepetitions.TabIndex = 5
        '
        'EnRepetitions
        '
        Me.EnRepetitions.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EnRepetitions.Location = New System.Drawing.Point(215, 285)
        Me.EnRepetitions.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.EnRepetitions.Name = "EnRepetitions"
        Me.EnRepetitions.Size = New System.Drawing.Size(47, 21)
        Me.EnRepetitions.TabIndex = 4
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(154, 287)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(55, 16)
        Me.Label2.TabIndex = 106
        Me.Label2.Text = "set(s) of"
        '
        'EnSets
        '
        Me.EnSets.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EnSets.Location = New System.Drawing.Point(101, 285)
        Me.EnSets.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.EnSets.Name = "EnSets"
        Me.EnSets.Size = New System.Drawing.Size(47, 21)
        Me.EnSets.TabIndex = 3
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(40, 287)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(55, 16)
        Me.Label3.TabIndex = 3
        Me.Label3.Text = "Perform"
        '
        'EnRate2
        '
        Me.EnRate2.Enabled = False
        Me.EnRate2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EnRate2.Location = New System.Drawing.Point(334, 384)
        Me.EnRate2.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.EnRate2.Name = "EnRate2"
        Me.EnRate2.Size = New System.Drawing.Size(47, 21)
        Me.EnRate2.TabIndex = 18
        '
        'EnRate1
        '
        Me.EnRate1.Enabled = False
        Me.EnRate1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EnRate1.Location = New System.Drawing.Point(209, 384)
        Me.EnRate1.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.EnRate1.Name = "EnRate1"
        Me.EnRate1.Size = New System.Drawing.Size(47, 21)
        Me.EnRate1.TabIndex = 17
        '
        'EnHold
        '
        Me.EnHold.Enabled = False
        Me.EnHold.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EnHold.Location = New System.Drawing.Point(262, 361)
        Me.EnHold.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.EnHold.Name = "EnHold"
        Me.EnHold.Size = New System.Drawing.Size(47, 21)
        Me.EnHold.TabIndex = 14
        '
        'EnRest
        '
        Me.EnRest.Enabled = False
        Me.EnRest.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EnRest.Location = New System.Drawing.Point(191, 337)
        Me.EnRest.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.EnRest.Name = "EnRest"
        Me.EnRest.Size = New System.Drawing.Size(47, 21)
        Me.EnRest.TabIndex = 11
        '
        'CBRest
        '
        Me.CBRest.BackColor = System.Drawing.Color.Transparent
        Me.CBRest.Cursor = System.Windows.Forms.Cursors.Default
        Me.CBRest.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CBRest.ForeColor = System.Drawing.Color.Black
        Me.CBRest.Location = New System.Drawing.Point(140, 337)
        Me.CBRest.Name = "CBRest"
        Me.CBRest.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CBRest.Size = New System.Drawing.Size(50, 22)
        Me.CBRest.TabIndex = 10
        Me.CBRest.Text = "Rest"
        Me.CBRest.UseVisualStyleBackColor = False
        '
        'CBHold
        '
        Me.CBHold.BackColor = System.Drawing.Color.Transparent
        Me.CBHold.Cursor = System.Windows.Forms.Cursors.Default
        Me.CBHold.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CBHold.ForeColor = System.Drawing.Color.Black
        Me.CBHold.Location = New System.Drawing.Point(140, 361)
        Me.CBHold.Name = "CBHold"
        Me.CBHold.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CBHold.Size = New System.Drawing.Size(116, 22)
        Me.CBHold.TabIndex = 13
        Me.CBHold.Text = "Hold exercise for"
        Me.CBHold.UseVisualStyleBackColor = False
        '
        'CBUse
        '
        Me.CBUse.BackColor = System.Drawing.Color.Transparent
        Me.CBUse.Cursor = System.Windows.Forms.Cursors.Default
        Me.CBUse.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CBUse.ForeColor = System.Drawing.Color.Black
        Me.CBUse.Location = New System.Drawing.Point(140, 313)
        Me.CBUse.Name = "CBUse"
        Me.CBUse.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CBUse.Size = New System.Drawing.Size(50, 21)
        Me.CBUse.TabIndex = 7
        Me.CBUse.Text = "Use"
        Me.CBUse.UseVisualStyleBackColor = False
        '
        'CBRate
        '
        Me.CBRate.BackColor = System.Drawing.Color.Transparent
        Me.CBRate.Cursor = System.Windows.Forms.Cursors.Default
        Me.CBRate.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CBRate.ForeColor = System.Drawing.Color.Black
        Me.CBRate.Location = New System.Drawing.Point(140, 385)
        Me.CBRate.Name = "CBRate"
        Me.CBRate.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CBRate.Size = New System.Drawing.Size(72, 22)
        Me.CBRate.TabIndex = 16
        Me.CBRate.Text = "Perform "
        Me.CBRate.UseVisualStyleBackColor = False
        '
        'CmRest
        '
        Me.CmRest.BackColor = System.Drawing.Color.White
        Me.CmRest.Cursor = System.Windows.Forms.Cursors.Default
        Me.CmRest.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmRest.Enabled = False
        Me.CmRest.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmRest.ForeColor = System.Drawing.SystemColors.WindowText
        Me.CmRest.Location = New System.Drawing.Point(244, 337)
        Me.CmRest.Name = "CmRest"
        Me.CmRest.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CmRest.Size = New System.Drawing.Size(116, 22)
        Me.CmRest.TabIndex = 12
        '
        'CmHold
        '
        Me.CmHold.BackColor = System.Drawing.Color.White
        Me.CmHold.Cursor = System.Windows.Forms.Cursors.Default
        Me.CmHold.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmHold.Enabled = False
        Me.CmHold.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmHold.ForeColor = System.Drawing.SystemColors.WindowText
        Me.CmHold.Location = New System.Drawing.Point(315, 360)
        Me.CmHold.Name = "CmHold"
        Me.CmHold.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CmHold.Size = New System.Drawing.Size(120, 22)
        Me.CmHold.TabIndex = 15
        '
        'CmWeight
        '
        Me.CmWeight.BackColor = System.Drawing.Color.White
        Me.CmWeight.Cursor = System.Windows.Forms.Cursors.Default
        Me.CmWeight.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmWeight.Enabled = False
        Me.CmWeight.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmWeight.ForeColor = System.Drawing.SystemColors.WindowText
        Me.CmWeight.Location = New System.Drawing.Point(295, 313)
        Me.CmWeight.Name = "CmWeight"
        Me.CmWeight.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CmWeight.Size = New System.Drawing.Size(162, 22)
        Me.CmWeight.TabIndex = 9
        '
        'CmRate
        '
        Me.CmRate.BackColor = System.Drawing.Color.White
        Me.CmRate.Cursor = System.Windows.Forms.Cursors.Default
        Me.CmRate.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmRate.Enabled = False
        Me.CmRate.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmRate.ForeColor = System.Drawing.SystemColors.WindowText
        Me.CmRate.Location = New System.Drawing.Point(387, 384)
        Me.CmRate.Name = "CmRate"
        Me.CmRate.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CmRate.Size = New System.Drawing.Size(117, 22)
        Me.CmRate.TabIndex = 19
        '
        'EnUse
        '
        Me.EnUse.AcceptsReturn = True
        Me.EnUse.BackColor = System.Drawing.Color.White
        Me.EnUse.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.EnUse.Enabled = False
        Me.EnUse.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EnUse.ForeColor = System.Drawing.SystemColors.WindowText
        Me.EnUse.Location = New System.Drawing.Point(191, 313)
        Me.EnUse.MaxLength = 0
        Me.EnUse.Name = "EnUse"
        Me.EnUse.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EnUse.Size = New System.Drawing.Size(96, 20)
        Me.EnUse.TabIndex = 8
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label8.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label8.Location = New System.Drawing.Point(364, 337)
        Me.Label8.Name = "Label8"
        Me.Label8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label8.Size = New System.Drawing.Size(93, 22)
        Me.Label8.TabIndex = 120
        Me.Label8.Text = "between sets."
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label5.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label5.Location = New System.Drawing.Point(259, 388)
        Me.Label5.Name = "Label5"
        Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label5.Size = New System.Drawing.Size(69, 18)
        Me.Label5.TabIndex = 119
        Me.Label5.Text = "rep(s) every"
        '
        'FmEditExercise
        '
        Me.AcceptButton = Me.PBOk
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(165, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(165, Byte), Integer))
        Me.CancelButton = Me.PBCancel
        Me.ClientSize = New System.Drawing.Size(618, 459)
        Me.Controls.Add(Me.EnRate2)
        Me.Controls.Add(Me.EnRate1)
        Me.Controls.Add(Me.EnHold)
        Me.Controls.Add(Me.EnRest)
        Me.Controls.Add(Me.CBRest)
        Me.Controls.Add(Me.CBHold)
        Me.Controls.Add(Me.CBUse)
        Me.Controls.Add(Me.CBRate)
        Me.Controls.Add(Me.CmRest)
        Me.Controls.Add(Me.CmHold)
        Me.Controls.Add(Me.CmWeight)
        Me.Controls.Add(Me.CmRate)
        Me.Controls.Add(Me.EnUse)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.CmTimes)
        Me.Controls.Add(Me.CmRepetitions)
        Me.Controls.Add(Me.EnRepetitions)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.EnSets)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.FCriteria)
        Me.Controls.Add(Me.ImPic)
        Me.Controls.Add(Me.LExerciseNumber)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.EnCName)
        Me.Controls.Add(Me.PBOk)
        Me.Controls.Add(Me.PBHelp)
        Me.Controls.Add(Me.PBCancel)
        Me.Controls.Add(Me.EnName)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FmEditExercise"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Add New Exercises"
        Me.FCriteria.ResumeLayout(False)
        Me.GExerciseType.ResumeLayout(False)
        Me.GBodyArea.ResumeLayout(False)
        Me.GRapid.ResumeLayout(False)
        CType(Me.EnRepetitions, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EnSets, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EnRate2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EnRate1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EnHold, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EnRest, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
#End Region
End Class
