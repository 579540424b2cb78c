<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FmExercise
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
	Public WithEvents Frame1 As System.Windows.Forms.GroupBox
	Public WithEvents PBAddExercise As System.Windows.Forms.Button
	Public WithEvents PBEditExercise As System.Windows.Forms.Button
	Public WithEvents PBDeleteExercise As System.Windows.Forms.Button
	Public WithEvents PBEditAlternative As System.Windows.Forms.Button
	Public WithEvents PBAddAlternative As System.Windows.Forms.Button
	Public WithEvents Frame2 As System.Windows.Forms.GroupBox
	Public WithEvents PBOk As System.Windows.Forms.Button
	Public WithEvents RBCommon As System.Windows.Forms.RadioButton
	Public WithEvents RBAnatomical As System.Windows.Forms.RadioButton
	Public WithEvents PBCancel As System.Windows.Forms.Button
	Public WithEvents PBHelp As System.Windows.Forms.Button
	Public WithEvents Frame3 As System.Windows.Forms.GroupBox
	Friend WithEvents IMPic As Leadtools.WinForms.RasterImageViewer
	Friend WithEvents TRExercise As Infragistics.Win.UltraWinTree.UltraTree
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.  
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> _
	Private Sub InitializeComponent()
		Dim Override1 As Infragistics.Win.UltraWinTree.Override
		Dim VBRasterMagnifyGlass8 As Leadtools.WinForms.RasterMagnifyGlass = New Leadtools.WinForms.RasterMagnifyGlass
		Override1 = New Infragistics.Win.UltraWinTree.Override
		Me.Frame1 = New System.Windows.Forms.GroupBox
		Me.PBAddExercise = New System.Windows.Forms.Button
		Me.PBEditExercise = New System.Windows.Forms.Button
		Me.PBDeleteExercise = New System.Windows.Forms.Button
		Me.PBEditAlternative = New System.Windows.Forms.Button
		Me.PBAddAlternative = New System.Windows.Forms.Button
		Me.Frame2 = New System.Windows.Forms.GroupBox
		Me.PBOk = New System.Windows.Forms.Button
		Me.RBCommon = New System.Windows.Forms.RadioButton
		Me.RBAnatomical = New System.Windows.Forms.RadioButton
		Me.PBCancel = New System.Windows.Forms.Button
		Me.PBHelp = New System.Windows.Forms.Button
		Me.Frame3 = New System.Windows.Forms.GroupBox
		Me.IMPic = New Leadtools.WinForms.RasterImageViewer
		Me.TRExercise = New Infragistics.Win.UltraWinTree.UltraTree
		Me.Frame1.SuspendLayout()
		Me.Frame2.SuspendLayout()
		Me.Frame3.SuspendLayout()
		CType(Me.TRExercise, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SuspendLayout()
		Me.Frame1.BackColor = System.Drawing.Color.Transparent
		Me.Frame1.Controls.Add(Me.PBAddExercise)
		Me.Frame1.Controls.Add(Me.PBEditExercise)
		Me.Frame1.Controls.Add(Me.PBDeleteExercise)
		Me.Frame1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Frame1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Frame1.Location = New System.Drawing.Point(7, 327)
		Me.Frame1.Name = "Frame1"
		Me.Frame1.Padding = New System.Windows.Forms.Padding(0)
		Me.Frame1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Frame1.Size = New System.Drawing.Size(229, 61)
		Me.Frame1.TabIndex = 3
		Me.Frame1.TabStop = False
		Me.Frame1.Text = "Exercises:"
		Me.PBAddExercise.BackColor = System.Drawing.SystemColors.Control
		Me.PBAddExercise.BackgroundImage = My.Resources.Resources.add_A
		Me.PBAddExercise.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
		Me.PBAddExercise.Cursor = System.Windows.Forms.Cursors.Default
		Me.PBAddExercise.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.PBAddExercise.ForeColor = System.Drawing.SystemColors.ControlText
		Me.PBAddExercise.Location = New System.Drawing.Point(8, 15)
		Me.PBAddExercise.Name = "PBAddExercise"
		Me.PBAddExercise.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.PBAddExercise.Size = New System.Drawing.Size(66, 38)
		Me.PBAddExercise.TabIndex = 0
		Me.PBAddExercise.TextAlign = System.Drawing.ContentAlignment.BottomCenter
		Me.PBAddExercise.UseVisualStyleBackColor = False
		Me.PBEditExercise.BackColor = System.Drawing.SystemColors.Control
		Me.PBEditExercise.BackgroundImage = My.Resources.Resources.edit_A
		Me.PBEditExercise.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
		Me.PBEditExercise.Cursor = System.Windows.Forms.Cursors.Default
		Me.PBEditExercise.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.PBEditExercise.ForeColor = System.Drawing.SystemColors.ControlText
		Me.PBEditExercise.Location = New System.Drawing.Point(81, 15)
		Me.PBEditExercise.Name = "PBEditExercise"
		Me.PBEditExercise.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.PBEditExercise.Size = New System.Drawing.Size(66, 38)
		Me.PBEditExercise.TabIndex = 1
		Me.PBEditExercise.TextAlign = System.Drawing.ContentAlignment.BottomCenter
		Me.PBEditExercise.UseVisualStyleBackColor = False
		Me.PBDeleteExercise.BackColor = System.Drawing.SystemColors.Control
		Me.PBDeleteExercise.BackgroundImage = My.Resources.Resources.delete_A
		Me.PBDeleteExercise.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
		Me.PBDeleteExercise.Cursor = System.Windows.Forms.Cursors.Default
		Me.PBDeleteExercise.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.PBDeleteExercise.ForeColor = System.Drawing.SystemColors.ControlText
		Me.PBDeleteExercise.Location = New System.Drawing.Point(155, 15)
		Me.PBDeleteExercise.Name = "PBDeleteExercise"
		Me.PBDeleteExercise.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.PBDeleteExercise.Size = New System.Drawing.Size(66, 38)
		Me.PBDeleteExercise.TabIndex = 2
		Me.PBDeleteExercise.TextAlign = System.Drawing.ContentAlignment.BottomCenter
		Me.PBDeleteExercise.UseVisualStyleBackColor = False
		Me.PBEditAlternative.BackColor = System.Drawing.SystemColors.Control
		Me.PBEditAlternative.BackgroundImage = My.Resources.Resources.edit_A
		Me.PBEditAlternative.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
		Me.PBEditAlternative.Cursor = System.Windows.Forms.Cursors.Default
		Me.PBEditAlternative.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.PBEditAlternative.ForeColor = System.Drawing.SystemColors.ControlText
		Me.PBEditAlternative.Location = New System.Drawing.Point(85, 15)
		Me.PBEditAlternative.Name = "PBEditAlternative"
		Me.PBEditAlternative.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.PBEditAlternative.Size = New System.Drawing.Size(66, 38)
		Me.PBEditAlternative.TabIndex = 1
		Me.PBEditAlternative.TextAlign = System.Drawing.ContentAlignment.BottomCenter
		Me.PBEditAlternative.UseVisualStyleBackColor = False
		Me.PBAddAlternative.BackColor = System.Drawing.SystemColors.Control
		Me.PBAddAlternative.BackgroundImage = My.Resources.Resources.add_A
		Me.PBAddAlternative.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
		Me.PBAddAlternative.Cursor = System.Windows.Forms.Cursors.Default
		Me.PBAddAlternative.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.PBAddAlternative.ForeColor = System.Drawing.SystemColors.ControlText
		Me.PBAddAlternative.Location = New System.Drawing.Point(6, 15)
		Me.PBAddAlternative.Name = "PBAddAlternative"
		Me.PBAddAlternative.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.PBAddAlternative.Size = New System.Drawing.Size(66, 38)
		Me.PBAddAlternative.TabIndex = 0
		Me.PBAddAlternative.TextAlign = System.Drawing.ContentAlignment.BottomCenter
		Me.PBAddAlternative.UseVisualStyleBackColor = False
		Me.Frame2.BackColor = System.Drawing.Color.Transparent
		Me.Frame2.Controls.Add(Me.PBEditAlternative)
		Me.Frame2.Controls.Add(Me.PBAddAlternative)
		Me.Frame2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Frame2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Frame2.Location = New System.Drawing.Point(256, 327)
		Me.Frame2.Name = "Frame2"
		Me.Frame2.Padding = New System.Windows.Forms.Padding(0)
		Me.Frame2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Frame2.Size = New System.Drawing.Size(163, 61)
		Me.Frame2.TabIndex = 4
		Me.Frame2.TabStop = False
		Me.Frame2.Text = "Exercise Alternatives:"
		Me.PBOk.BackColor = System.Drawing.SystemColors.Control
		Me.PBOk.BackgroundImage = My.Resources.Resources.ok_A
		Me.PBOk.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
		Me.PBOk.Cursor = System.Windows.Forms.Cursors.Default
		Me.PBOk.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.PBOk.ForeColor = System.Drawing.SystemColors.ControlText
		Me.PBOk.Location = New System.Drawing.Point(86, 393)
		Me.PBOk.Name = "PBOk"
		Me.PBOk.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.PBOk.Size = New System.Drawing.Size(66, 38)
		Me.PBOk.TabIndex = 5
		Me.PBOk.TextAlign = System.Drawing.ContentAlignment.BottomCenter
		Me.PBOk.UseVisualStyleBackColor = False
		Me.RBCommon.BackColor = System.Drawing.Color.Transparent
		Me.RBCommon.Cursor = System.Windows.Forms.Cursors.Default
		Me.RBCommon.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.RBCommon.ForeColor = System.Drawing.SystemColors.ControlText
		Me.RBCommon.Location = New System.Drawing.Point(11, 32)
		Me.RBCommon.Name = "RBCommon"
		Me.RBCommon.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.RBCommon.Size = New System.Drawing.Size(113, 16)
		Me.RBCommon.TabIndex = 1
		Me.RBCommon.TabStop = True
		Me.RBCommon.Text = "Common Names"
		Me.RBCommon.UseVisualStyleBackColor = False
		Me.RBAnatomical.BackColor = System.Drawing.Color.Transparent
		Me.RBAnatomical.Cursor = System.Windows.Forms.Cursors.Default
		Me.RBAnatomical.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.RBAnatomical.ForeColor = System.Drawing.SystemColors.ControlText
		Me.RBAnatomical.Location = New System.Drawing.Point(11, 13)
		Me.RBAnatomical.Name = "RBAnatomical"
		Me.RBAnatomical.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.RBAnatomical.Size = New System.Drawing.Size(117, 22)
		Me.RBAnatomical.TabIndex = 0
		Me.RBAnatomical.TabStop = True
		Me.RBAnatomical.Text = "Anatomical Names"
		Me.RBAnatomical.UseVisualStyleBackColor = False
		Me.PBCancel.BackColor = System.Drawing.SystemColors.Control
		Me.PBCancel.BackgroundImage = My.Resources.Resources.cancel_A
		Me.PBCancel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
		Me.PBCancel.Cursor = System.Windows.Forms.Cursors.Default
		Me.PBCancel.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.PBCancel.ForeColor = System.Drawing.SystemColors.ControlText
		Me.PBCancel.Location = New System.Drawing.Point(179, 393)
		Me.PBCancel.Name = "PBCancel"
		Me.PBCancel.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.PBCancel.Size = New System.Drawing.Size(66, 38)
		Me.PBCancel.TabIndex = 6
		Me.PBCancel.TextAlign = System.Drawing.ContentAlignment.BottomCenter
		Me.PBCancel.UseVisualStyleBackColor = False
		Me.PBHelp.BackColor = System.Drawing.SystemColors.Control
		Me.PBHelp.BackgroundImage = My.Resources.Resources.help_A
		Me.PBHelp.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
		Me.PBHelp.Cursor = System.Windows.Forms.Cursors.Default
		Me.PBHelp.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.PBHelp.ForeColor = System.Drawing.SystemColors.ControlText
		Me.PBHelp.Location = New System.Drawing.Point(272, 393)
		Me.PBHelp.Name = "PBHelp"
		Me.PBHelp.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.PBHelp.Size = New System.Drawing.Size(66, 38)
		Me.PBHelp.TabIndex = 7
		Me.PBHelp.TextAlign = System.Drawing.ContentAlignment.BottomCenter
		Me.PBHelp.UseVisualStyleBackColor = False
		Me.Frame3.BackColor = System.Drawing.Color.Transparent
		Me.Frame3.Controls.Add(Me.RBCommon)
		Me.Frame3.Controls.Add(Me.RBAnatomical)
		Me.Frame3.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Frame3.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Frame3.Location = New System.Drawing.Point(309, 33)
		Me.Frame3.Name = "Frame3"
		Me.Frame3.Padding = New System.Windows.Forms.Padding(0)
		Me.Frame3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Frame3.Size = New System.Drawing.Size(131, 50)
		Me.Frame3.TabIndex = 1
		Me.Frame3.TabStop = False
		Me.Frame3.Text = "Exercise Names:"
		Me.IMPic.AnimateFloater = True
		Me.IMPic.AnimateRegion = True
		Me.IMPic.AutoDisposeImages = True
		Me.IMPic.AutoResetScaleFactor = True
		Me.IMPic.AutoResetScrollPosition = True
		Me.IMPic.AutoScroll = True
		Me.IMPic.BackColor = System.Drawing.Color.Transparent
		Me.IMPic.BindingData = Nothing
		Me.IMPic.BindingLoadBitsPerPixel = 24
		Me.IMPic.BindingRasterCodecs = Nothing
		Me.IMPic.BindingSaveBitsPerPixel = 24
		Me.IMPic.BindingSaveImageFormat = Leadtools.RasterImageFormat.Jpeg
		Me.IMPic.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.IMPic.DoubleBuffer = True
		Me.IMPic.EnableScrollingInterface = False
		Me.IMPic.EnableTimer = False
		Me.IMPic.FloaterImage = Nothing
		Me.IMPic.FloaterPosition = New System.Drawing.Point(0, 0)
		Me.IMPic.FloaterVisible = True
		Me.IMPic.FrameColor = System.Drawing.Color.Black
		Me.IMPic.FrameShadowColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
		Me.IMPic.FrameShadowSize = New System.Drawing.SizeF(0.0!, 0.0!)
		Me.IMPic.FramesIsPartOfImage = True
		Me.IMPic.FrameSize = New System.Drawing.SizeF(0.0!, 0.0!)
		Me.IMPic.HorizontalAlignMode = Leadtools.RasterPaintAlignMode.Near
		Me.IMPic.Image = Nothing
		Me.IMPic.InteractiveMode = Leadtools.WinForms.RasterViewerInteractiveMode.None
		Me.IMPic.InteractiveRegionCombineMode = Leadtools.RasterRegionCombineMode.Set
		Me.IMPic.InteractiveRegionType = Leadtools.WinForms.RasterViewerInteractiveRegionType.Rectangle
		Me.IMPic.Location = New System.Drawing.Point(302, 126)
		VBRasterMagnifyGlass8.Border3DStyle = System.Windows.Forms.Border3DStyle.Raised
		VBRasterMagnifyGlass8.BorderColor = System.Drawing.Color.Black
		VBRasterMagnifyGlass8.BorderWidth = 1
		VBRasterMagnifyGlass8.Crosshair = Leadtools.WinForms.RasterMagnifyGlassCrosshair.Fine
		VBRasterMagnifyGlass8.CrosshairColor = System.Drawing.Color.Black
		VBRasterMagnifyGlass8.CrosshairWidth = 1
		VBRasterMagnifyGlass8.RoundRectangleEllipseSize = New System.Drawing.Size(20, 20)
		VBRasterMagnifyGlass8.ScaleFactor = 2.0!
		VBRasterMagnifyGlass8.Shape = Leadtools.WinForms.RasterMagnifyGlassShape.RoundRectangle
		VBRasterMagnifyGlass8.Size = New System.Drawing.Size(150, 150)
		Me.IMPic.MagnifyGlass = VBRasterMagnifyGlass8
		Me.IMPic.Name = "IMPic"
		Me.IMPic.ScaleFactor = 1.0R
		Me.IMPic.ScrollPosition = New System.Drawing.Point(0, 0)
		Me.IMPic.Size = New System.Drawing.Size(140, 140)
		Me.IMPic.SizeMode = Leadtools.RasterPaintSizeMode.FitAlways
		Me.IMPic.SmallScrollChangeRatio = 20
		Me.IMPic.SourceRectangle = New System.Drawing.Rectangle(0, 0, 0, 0)
		Me.IMPic.TabIndex = 2
		Me.IMPic.Text = "RasterImageViewer2"
		Me.IMPic.UseDpi = False
		Me.IMPic.VerticalAlignMode = Leadtools.RasterPaintAlignMode.Near
		Me.TRExercise.AllowDrop = True
		Me.TRExercise.ColumnSettings.AutoFitColumns = Infragistics.Win.UltraWinTree.AutoFitColumns.ResizeAllColumns
		Me.TRExercise.ColumnSettings.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.None
		Me.TRExercise.ColumnSettings.BorderStyleColumnHeader = Infragistics.Win.UIElementBorderStyle.None
		Me.TRExercise.ColumnSettings.LabelPosition = Infragistics.Win.UltraWinTree.NodeLayoutLabelPosition.None
		Me.TRExercise.FullRowSelect = True
		Me.TRExercise.HideSelection = False
		Me.TRExercise.ImageTransparentColor = System.Drawing.Color.Transparent
		Me.TRExercise.Location = New System.Drawing.Point(7, 9)
		Me.TRExercise.Name = "TRExercise"
		Me.TRExercise.NodeConnectorColor = System.Drawing.SystemColors.ControlDark
		Override1.SelectionType = Infragistics.Win.UltraWinTree.SelectType.None
		Me.TRExercise.Override = Override1
		Me.TRExercise.Size = New System.Drawing.Size(286, 312)
		Me.TRExercise.TabIndex = 0
		Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(165, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(165, Byte), Integer))
		Me.ClientSize = New System.Drawing.Size(445, 440)
		Me.Controls.Add(Me.TRExercise)
		Me.Controls.Add(Me.IMPic)
		Me.Controls.Add(Me.Frame1)
		Me.Controls.Add(Me.Frame2)
		Me.Controls.Add(Me.PBOk)
		Me.Controls.Add(Me.PBCancel)
		Me.Controls.Add(Me.PBHelp)
		Me.Controls.Add(Me.Frame3)
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
		Me.Name = "FmExercise"
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
		Me.Text = "Add/Edit Exercises"
		Me.Frame1.ResumeLayout(False)
		Me.Frame2.ResumeLayout(False)
		Me.Frame3.ResumeLayout(False)
		CType(Me.TRExercise, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)

	End Sub
#End Region 
End Class
