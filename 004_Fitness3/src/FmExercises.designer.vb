Partial Class FmExercises
	Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'This call is required by the Windows Form Designer.
		InitializeComponent()
	End Sub
	Friend WithEvents ImPic As Leadtools.WinForms.RasterImageViewer
	Friend WithEvents TRExercise As Infragistics.Win.UltraWinTree.UltraTree
	Friend WithEvents TRSelected As Infragistics.Win.UltraWinTree.UltraTree
	Public WithEvents PBLeft As System.Windows.Forms.Button
	Public WithEvents PBRight As System.Windows.Forms.Button
	Public WithEvents PBOk As System.Windows.Forms.Button
	Public WithEvents PBCancel As System.Windows.Forms.Button
	Public WithEvents PBHelp As System.Windows.Forms.Button
	Public WithEvents EnGoal As System.Windows.Forms.TextBox
	Public WithEvents PBAlternative As System.Windows.Forms.Button
	Public WithEvents Frame1 As System.Windows.Forms.GroupBox
	Public WithEvents RBAnatomical As System.Windows.Forms.RadioButton
	Public WithEvents RBCommon As System.Windows.Forms.RadioButton
	Public WithEvents PBUpTest As System.Windows.Forms.Button
	Public WithEvents PBDownTest As System.Windows.Forms.Button
	Public WithEvents Label3 As System.Windows.Forms.Label
	Public WithEvents Label2 As System.Windows.Forms.Label
	Public WithEvents Label1 As System.Windows.Forms.Label
	Public WithEvents Label4 As System.Windows.Forms.Label
	Public WithEvents Label5 As System.Windows.Forms.Label
	Public WithEvents Label6 As System.Windows.Forms.Label
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	Private Sub InitializeComponent()
		Dim RasterMagnifyGlass1 As Leadtools.WinForms.RasterMagnifyGlass = New Leadtools.WinForms.RasterMagnifyGlass
		Dim _Override1 As Infragistics.Win.UltraWinTree.Override = New Infragistics.Win.UltraWinTree.Override
		Dim _Override2 As Infragistics.Win.UltraWinTree.Override = New Infragistics.Win.UltraWinTree.Override
		Me.PBLeft = New System.Windows.Forms.Button
		Me.PBRight = New System.Windows.Forms.Button
		Me.PBOk = New System.Windows.Forms.Button
		Me.PBCancel = New System.Windows.Forms.Button
		Me.PBHelp = New System.Windows.Forms.Button
		Me.EnGoal = New System.Windows.Forms.TextBox
		Me.PBAlternative = New System.Windows.Forms.Button
		Me.Frame1 = New System.Windows.Forms.GroupBox
		Me.RBAnatomical = New System.Windows.Forms.RadioButton
		Me.RBCommon = New System.Windows.Forms.RadioButton
		Me.PBUpTest = New System.Windows.Forms.Button
		Me.PBDownTest = New System.Windows.Forms.Button
		Me.Label3 = New System.Windows.Forms.Label
		Me.Label2 = New System.Windows.Forms.Label
		Me.Label1 = New System.Windows.Forms.Label
		Me.Label4 = New System.Windows.Forms.Label
		Me.Label5 = New System.Windows.Forms.Label
		Me.ImPic = New Leadtools.WinForms.RasterImageViewer
		Me.TRExercise = New Infragistics.Win.UltraWinTree.UltraTree
		Me.TRSelected = New Infragistics.Win.UltraWinTree.UltraTree
		Me.Label6 = New System.Windows.Forms.Label
		Me.Frame1.SuspendLayout()
		CType(Me.TRExercise, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.TRSelected, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SuspendLayout()
		'
		'PBLeft
		'
		Me.PBLeft.BackColor = System.Drawing.SystemColors.Control
		Me.PBLeft.BackgroundImage = My.Resources.Resources.remove_exercise_E
		Me.PBLeft.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
		Me.PBLeft.Cursor = System.Windows.Forms.Cursors.Default
		Me.PBLeft.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.PBLeft.ForeColor = System.Drawing.SystemColors.ControlText
		Me.PBLeft.Location = New System.Drawing.Point(294, 157)
		Me.PBLeft.Name = "PBLeft"
		Me.PBLeft.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.PBLeft.Size = New System.Drawing.Size(94, 32)
		Me.PBLeft.TabIndex = 4
		Me.PBLeft.TextAlign = System.Drawing.ContentAlignment.BottomCenter
		Me.PBLeft.UseVisualStyleBackColor = False
		'
		'PBRight
		'
		Me.PBRight.BackColor = System.Drawing.SystemColors.Control
		Me.PBRight.BackgroundImage = My.Resources.Resources.select_exercise_E
		Me.PBRight.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
		Me.PBRight.Cursor = System.Windows.Forms.Cursors.Default
		Me.PBRight.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.PBRight.ForeColor = System.Drawing.SystemColors.ControlText
		Me.PBRight.Location = New System.Drawing.Point(294, 114)
		Me.PBRight.Name = "PBRight"
		Me.PBRight.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.PBRight.Size = New System.Drawing.Size(94, 32)
		Me.PBRight.TabIndex = 3
		Me.PBRight.TextAlign = System.Drawing.ContentAlignment.BottomCenter
		Me.PBRight.UseVisualStyleBackColor = False
		'
		'PBOk
		'
		Me.PBOk.BackColor = System.Drawing.SystemColors.Control
		Me.PBOk.BackgroundImage = My.Resources.Resources.ok_A
		Me.PBOk.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
		Me.PBOk.Cursor = System.Windows.Forms.Cursors.Default
		Me.PBOk.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.PBOk.ForeColor = System.Drawing.SystemColors.ControlText
		Me.PBOk.Location = New System.Drawing.Point(410, 422)
		Me.PBOk.Name = "PBOk"
		Me.PBOk.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.PBOk.Size = New System.Drawing.Size(66, 38)
		Me.PBOk.TabIndex = 9
		Me.PBOk.TextAlign = System.Drawing.ContentAlignment.BottomCenter
		Me.PBOk.UseVisualStyleBackColor = False
		'
		'PBCancel
		'
		Me.PBCancel.BackColor = System.Drawing.SystemColors.Control
		Me.PBCancel.BackgroundImage = My.Resources.Resources.cancel_A
		Me.PBCancel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
		Me.PBCancel.Cursor = System.Windows.Forms.Cursors.Default
		Me.PBCancel.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.PBCancel.ForeColor = System.Drawing.SystemColors.ControlText
		Me.PBCancel.Location = New System.Drawing.Point(483, 422)
		Me.PBCancel.Name = "PBCancel"
		Me.PBCancel.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.PBCancel.Size = New System.Drawing.Size(66, 38)
		Me.PBCancel.TabIndex = 10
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
		Me.PBHelp.Location = New System.Drawing.Point(555, 422)
		Me.PBHelp.Name = "PBHelp"
		Me.PBHelp.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.PBHelp.Size = New System.Drawing.Size(66, 38)
		Me.PBHelp.TabIndex = 11
		Me.PBHelp.TextAlign = System.Drawing.ContentAlignment.BottomCenter
		Me.PBHelp.UseVisualStyleBackColor = False
		'
		'EnGoal
		'
		Me.EnGoal.AcceptsReturn = True
		Me.EnGoal.BackColor = System.Drawing.SystemColors.Window
		Me.EnGoal.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.EnGoal.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.EnGoal.ForeColor = System.Drawing.SystemColors.WindowText
		Me.EnGoal.Location = New System.Drawing.Point(76, 34)
		Me.EnGoal.MaxLength = 0
		Me.EnGoal.Name = "EnGoal"
		Me.EnGoal.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.EnGoal.Size = New System.Drawing.Size(483, 20)
		Me.EnGoal.TabIndex = 0
		Me.EnGoal.Tag = "Name of Goal:"
		'
		'PBAlternative
		'
		Me.PBAlternative.BackColor = System.Drawing.SystemColors.Control
		Me.PBAlternative.BackgroundImage = My.Resources.Resources.add_edit_alternatives
		Me.PBAlternative.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
		Me.PBAlternative.Cursor = System.Windows.Forms.Cursors.Default
		Me.PBAlternative.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.PBAlternative.ForeColor = System.Drawing.SystemColors.ControlText
		Me.PBAlternative.Location = New System.Drawing.Point(287, 244)
		Me.PBAlternative.Name = "PBAlternative"
		Me.PBAlternative.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.PBAlternative.Size = New System.Drawing.Size(94, 32)
		Me.PBAlternative.TabIndex = 6
		Me.PBAlternative.TextAlign = System.Drawing.ContentAlignment.BottomCenter
		Me.PBAlternative.UseVisualStyleBackColor = False
		'
		'Frame1
		'
		Me.Frame1.BackColor = System.Drawing.Color.Transparent
		Me.Frame1.Controls.Add(Me.RBAnatomical)
		Me.Frame1.Controls.Add(Me.RBCommon)
		Me.Frame1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Frame1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Frame1.Location = New System.Drawing.Point(428, 334)
		Me.Frame1.Name = "Frame1"
		Me.Frame1.Padding = New System.Windows.Forms.Padding(0)
		Me.Frame1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Frame1.Size = New System.Drawing.Size(156, 61)
		Me.Frame1.TabIndex = 8
		Me.Frame1.TabStop = False
		Me.Frame1.Text = "Exercise Names:"
		'
		'RBAnatomical
		'
		Me.RBAnatomical.BackColor = System.Drawing.Color.Transparent
		Me.RBAnatomical.Cursor = System.Windows.Forms.Cursors.Default
		Me.RBAnatomical.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.RBAnatomical.ForeColor = System.Drawing.SystemColors.ControlText
		Me.RBAnatomical.Location = New System.Drawing.Point(11, 14)
		Me.RBAnatomical.Name = "RBAnatomical"
		Me.RBAnatomical.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.RBAnatomical.Size = New System.Drawing.Size(119, 23)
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
		Me.RBCommon.Location = New System.Drawing.Point(11, 36)
		Me.RBCommon.Name = "RBCommon"
		Me.RBCommon.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.RBCommon.Size = New System.Drawing.Size(115, 18)
		Me.RBCommon.TabIndex = 1
		Me.RBCommon.TabStop = True
		Me.RBCommon.Text = "Common Names"
		Me.RBCommon.UseVisualStyleBackColor = False
		'
		'PBUpTest
		'
		Me.PBUpTest.BackColor = System.Drawing.SystemColors.Control
		Me.PBUpTest.BackgroundImage = My.Resources.Resources.up_arrow
		Me.PBUpTest.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
		Me.PBUpTest.Cursor = System.Windows.Forms.Cursors.Default
		Me.PBUpTest.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.PBUpTest.ForeColor = System.Drawing.SystemColors.ControlText
		Me.PBUpTest.Location = New System.Drawing.Point(362, 76)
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
		Me.PBDownTest.Location = New System.Drawing.Point(362, 200)
		Me.PBDownTest.Name = "PBDownTest"
		Me.PBDownTest.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.PBDownTest.Size = New System.Drawing.Size(26, 27)
		Me.PBDownTest.TabIndex = 5
		Me.PBDownTest.TextAlign = System.Drawing.ContentAlignment.BottomCenter
		Me.PBDownTest.UseVisualStyleBackColor = False
		'
		'Label3
		'
		Me.Label3.BackColor = System.Drawing.Color.Transparent
		Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label3.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label3.Location = New System.Drawing.Point(3, 9)
		Me.Label3.Name = "Label3"
		Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label3.Size = New System.Drawing.Size(552, 18)
		Me.Label3.TabIndex = 31
		Me.Label3.Text = "Associate appropriate exercises with the goal by selecting the exercise and clicking Select Exercise."
		'
		'Label2
		'
		Me.Label2.BackColor = System.Drawing.Color.Transparent
		Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label2.Location = New System.Drawing.Point(396, 57)
		Me.Label2.Name = "Label2"
		Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label2.Size = New System.Drawing.Size(144, 18)
		Me.Label2.TabIndex = 30
		Me.Label2.Text = "Exercises related to goal:"
		'
		'Label1
		'
		Me.Label1.BackColor = System.Drawing.Color.Transparent
		Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label1.Location = New System.Drawing.Point(0, 58)
		Me.Label1.Name = "Label1"
		Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label1.Size = New System.Drawing.Size(152, 18)
		Me.Label1.TabIndex = 29
		Me.Label1.Text = "Complete list of Exercises:"
		'
		'Label4
		'
		Me.Label4.BackColor = System.Drawing.Color.Transparent
		Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label4.Location = New System.Drawing.Point(387, 301)
		Me.Label4.Name = "Label4"
		Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label4.Size = New System.Drawing.Size(32, 18)
		Me.Label4.TabIndex = 28
		Me.Label4.Text = "Bold"
		'
		'Label5
		'
		Me.Label5.BackColor = System.Drawing.Color.Transparent
		Me.Label5.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label5.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label5.Location = New System.Drawing.Point(417, 301)
		Me.Label5.Name = "Label5"
		Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label5.Size = New System.Drawing.Size(216, 30)
		Me.Label5.TabIndex = 27
		Me.Label5.Text = "indicates that the exercise has alternative exercises associated with it."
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
		Me.ImPic.BindingData = Nothing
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
		Me.ImPic.FrameShadowColor = System.Drawing.Color.FromArgb(128, 0, 0, 0)
		Me.ImPic.FrameShadowSize = New System.Drawing.SizeF(0.0!, 0.0!)
		Me.ImPic.FramesIsPartOfImage = True
		Me.ImPic.FrameSize = New System.Drawing.SizeF(0.0!, 0.0!)
		Me.ImPic.HorizontalAlignMode = Leadtools.RasterPaintAlignMode.Near
		Me.ImPic.Image = Nothing
		Me.ImPic.InteractiveMode = Leadtools.WinForms.RasterViewerInteractiveMode.None
		Me.ImPic.InteractiveRegionCombineMode = Leadtools.RasterRegionCombineMode.Set
		Me.ImPic.InteractiveRegionType = Leadtools.WinForms.RasterViewerInteractiveRegionType.Rectangle
		Me.ImPic.Location = New System.Drawing.Point(293, 322)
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
		Me.ImPic.Size = New System.Drawing.Size(100, 100)
		Me.ImPic.SizeMode = Leadtools.RasterPaintSizeMode.FitAlways
		Me.ImPic.SmallScrollChangeRatio = 20
		Me.ImPic.SourceRectangle = New System.Drawing.Rectangle(0, 0, 0, 0)
		Me.ImPic.TabIndex = 61
		Me.ImPic.Text = "RasterImageViewer2"
		Me.ImPic.UseDpi = False
		Me.ImPic.VerticalAlignMode = Leadtools.RasterPaintAlignMode.Near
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
		Me.TRExercise.Location = New System.Drawing.Point(2, 76)
		Me.TRExercise.Name = "TRExercise"
		Me.TRExercise.NodeConnectorColor = System.Drawing.SystemColors.ControlDark
		_Override1.SelectionType = Infragistics.Win.UltraWinTree.SelectType.Single
		Me.TRExercise.Override = _Override1
		Me.TRExercise.Size = New System.Drawing.Size(279, 376)
		Me.TRExercise.TabIndex = 1
		'
		'TRSelected
		'
		Me.TRSelected.AllowDrop = True
		Me.TRSelected.ColumnSettings.AutoFitColumns = Infragistics.Win.UltraWinTree.AutoFitColumns.ResizeAllColumns
		Me.TRSelected.ColumnSettings.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.None
		Me.TRSelected.ColumnSettings.BorderStyleColumnHeader = Infragistics.Win.UIElementBorderStyle.None
		Me.TRSelected.ColumnSettings.LabelPosition = Infragistics.Win.UltraWinTree.NodeLayoutLabelPosition.None
		Me.TRSelected.FullRowSelect = True
		Me.TRSelected.HideSelection = False
		Me.TRSelected.ImageTransparentColor = System.Drawing.Color.Transparent
		Me.TRSelected.Location = New System.Drawing.Point(399, 74)
		Me.TRSelected.Name = "TRSelected"
		Me.TRSelected.NodeConnectorColor = System.Drawing.SystemColors.ControlDark
		_Override2.SelectionType = Infragistics.Win.UltraWinTree.SelectType.Single
		Me.TRSelected.Override = _Override2
		Me.TRSelected.ShowLines = False
		Me.TRSelected.ShowRootLines = False
		Me.TRSelected.Size = New System.Drawing.Size(216, 224)
		Me.TRSelected.TabIndex = 7
		'
		'Label6
		'
		Me.Label6.BackColor = System.Drawing.Color.Transparent
		Me.Label6.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label6.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label6.Location = New System.Drawing.Point(3, 36)
		Me.Label6.Name = "Label6"
		Me.Label6.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label6.Size = New System.Drawing.Size(67, 18)
		Me.Label6.TabIndex = 65
		Me.Label6.Text = "Goal Name:"
		'
		'FmExercises
		'
		Me.AcceptButton = Me.PBOk
		Me.BackColor = System.Drawing.Color.FromArgb(165, 165, 165)
		Me.ClientSize = New System.Drawing.Size(627, 467)
		Me.Controls.Add(Me.Label5)
		Me.Controls.Add(Me.Label6)
		Me.Controls.Add(Me.TRSelected)
		Me.Controls.Add(Me.TRExercise)
		Me.Controls.Add(Me.ImPic)
		Me.Controls.Add(Me.PBLeft)
		Me.Controls.Add(Me.PBRight)
		Me.Controls.Add(Me.PBOk)
		Me.Controls.Add(Me.PBCancel)
		Me.Controls.Add(Me.PBHelp)
		Me.Controls.Add(Me.EnGoal)
		Me.Controls.Add(Me.PBAlternative)
		Me.Controls.Add(Me.Frame1)
		Me.Controls.Add(Me.PBUpTest)
		Me.Controls.Add(Me.PBDownTest)
		Me.Controls.Add(Me.Label3)
		Me.Controls.Add(Me.Label2)
		Me.Controls.Add(Me.Label1)
		Me.Controls.Add(Me.Label4)
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.Name = "FmExercises"
		Me.ShowIcon = False
		Me.ShowInTaskbar = False
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
		Me.Text = "Add Exercises To Goal"
		Me.Frame1.ResumeLayout(False)
		CType(Me.TRExercise, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.TRSelected, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)
		Me.PerformLayout()
	End Sub
#End Region
End Class
