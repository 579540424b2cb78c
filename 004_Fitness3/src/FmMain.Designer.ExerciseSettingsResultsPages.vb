#Region " Options "

Option Strict Off
Option Explicit On

#End Region

#Region " Imports "

Imports System
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win.UltraWinTree
#End Region

Partial Class FmMain
    Inherits System.Windows.Forms.Form
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart15()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FmMain))
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Override1 As Infragistics.Win.UltraWinTree.Override = New Infragistics.Win.UltraWinTree.Override
        Dim RasterMagnifyGlass1 As Leadtools.WinForms.RasterMagnifyGlass = New Leadtools.WinForms.RasterMagnifyGlass
        '
        'PBSelectCoolDown
        '
        Me.PBSelectCoolDown.BackgroundImage = Global.Fitness3.My.Resources.Resources.select_exercise_E
        Me.PBSelectCoolDown.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PBSelectCoolDown.Cursor = System.Windows.Forms.Cursors.Default
        Me.PBSelectCoolDown.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PBSelectCoolDown.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PBSelectCoolDown.Location = New System.Drawing.Point(309, 226)
        Me.PBSelectCoolDown.Name = "PBSelectCoolDown"
        Me.PBSelectCoolDown.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PBSelectCoolDown.Size = New System.Drawing.Size(95, 33)
        Me.PBSelectCoolDown.TabIndex = 8
        Me.PBSelectCoolDown.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.PBSelectCoolDown.UseVisualStyleBackColor = False
        '
        'PBRemoveCoolDown
        '
        Me.PBRemoveCoolDown.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.PBRemoveCoolDown.BackColor = System.Drawing.SystemColors.Control
        Me.PBRemoveCoolDown.BackgroundImage = Global.Fitness3.My.Resources.Resources.remove_exercise_E
        Me.PBRemoveCoolDown.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PBRemoveCoolDown.Cursor = System.Windows.Forms.Cursors.Default
        Me.PBRemoveCoolDown.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PBRemoveCoolDown.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PBRemoveCoolDown.Location = New System.Drawing.Point(309, 262)
        Me.PBRemoveCoolDown.Name = "PBRemoveCoolDown"
        Me.PBRemoveCoolDown.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PBRemoveCoolDown.Size = New System.Drawing.Size(95, 33)
        Me.PBRemoveCoolDown.TabIndex = 9
        Me.PBRemoveCoolDown.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.PBRemoveCoolDown.UseVisualStyleBackColor = False
        '
        'PBDownWorkout
        '
        Me.PBDownWorkout.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.PBDownWorkout.BackColor = System.Drawing.SystemColors.Control
        Me.PBDownWorkout.BackgroundImage = CType(resources.GetObject("PBDownWorkout.BackgroundImage"), System.Drawing.Image)
        Me.PBDownWorkout.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PBDownWorkout.Cursor = System.Windows.Forms.Cursors.Default
        Me.PBDownWorkout.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PBDownWorkout.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PBDownWorkout.Location = New System.Drawing.Point(743, 174)
        Me.PBDownWorkout.Name = "PBDownWorkout"
        Me.PBDownWorkout.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PBDownWorkout.Size = New System.Drawing.Size(27, 28)
        Me.PBDownWorkout.TabIndex = 15
        Me.PBDownWorkout.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.PBDownWorkout.UseVisualStyleBackColor = False
        '
        'PBUpWorkout
        '
        Me.PBUpWorkout.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.PBUpWorkout.BackColor = System.Drawing.SystemColors.Control
        Me.PBUpWorkout.BackgroundImage = CType(resources.GetObject("PBUpWorkout.BackgroundImage"), System.Drawing.Image)
        Me.PBUpWorkout.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PBUpWorkout.Cursor = System.Windows.Forms.Cursors.Default
        Me.PBUpWorkout.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PBUpWorkout.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PBUpWorkout.Location = New System.Drawing.Point(743, 143)
        Me.PBUpWorkout.Name = "PBUpWorkout"
        Me.PBUpWorkout.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PBUpWorkout.Size = New System.Drawing.Size(27, 28)
        Me.PBUpWorkout.TabIndex = 14
        Me.PBUpWorkout.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.PBUpWorkout.UseVisualStyleBackColor = False
        '
        'PBDownCoolDown
        '
        Me.PBDownCoolDown.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.PBDownCoolDown.BackColor = System.Drawing.SystemColors.Control
        Me.PBDownCoolDown.BackgroundImage = CType(resources.GetObject("PBDownCoolDown.BackgroundImage"), System.Drawing.Image)
        Me.PBDownCoolDown.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PBDownCoolDown.Cursor = System.Windows.Forms.Cursors.Default
        Me.PBDownCoolDown.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PBDownCoolDown.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PBDownCoolDown.Location = New System.Drawing.Point(743, 262)
        Me.PBDownCoolDown.Name = "PBDownCoolDown"
        Me.PBDownCoolDown.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PBDownCoolDown.Size = New System.Drawing.Size(27, 28)
        Me.PBDownCoolDown.TabIndex = 18
        Me.PBDownCoolDown.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.PBDownCoolDown.UseVisualStyleBackColor = False
        '
        'PBUpCoolDown
        '
        Me.PBUpCoolDown.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.PBUpCoolDown.BackColor = System.Drawing.SystemColors.Control
        Me.PBUpCoolDown.BackgroundImage = CType(resources.GetObject("PBUpCoolDown.BackgroundImage"), System.Drawing.Image)
        Me.PBUpCoolDown.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PBUpCoolDown.Cursor = System.Windows.Forms.Cursors.Default
        Me.PBUpCoolDown.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PBUpCoolDown.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PBUpCoolDown.Location = New System.Drawing.Point(743, 231)
        Me.PBUpCoolDown.Name = "PBUpCoolDown"
        Me.PBUpCoolDown.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PBUpCoolDown.Size = New System.Drawing.Size(27, 28)
        Me.PBUpCoolDown.TabIndex = 17
        Me.PBUpCoolDown.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.PBUpCoolDown.UseVisualStyleBackColor = False
        '
        'PBCopy
        '
        Me.PBCopy.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.PBCopy.BackColor = System.Drawing.SystemColors.Control
        Me.PBCopy.BackgroundImage = Global.Fitness3.My.Resources.Resources.copy_program
        Me.PBCopy.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PBCopy.Cursor = System.Windows.Forms.Cursors.Default
        Me.PBCopy.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PBCopy.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PBCopy.Location = New System.Drawing.Point(309, 3)
        Me.PBCopy.Name = "PBCopy"
        Me.PBCopy.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PBCopy.Size = New System.Drawing.Size(91, 34)
        Me.PBCopy.TabIndex = 3
        Me.PBCopy.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.PBCopy.UseVisualStyleBackColor = False
        '
        'PBNext
        '
        Me.PBNext.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.PBNext.BackColor = System.Drawing.SystemColors.Control
        Me.PBNext.BackgroundImage = Global.Fitness3.My.Resources.Resources.next_A
        Me.PBNext.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PBNext.Cursor = System.Windows.Forms.Cursors.Default
        Me.PBNext.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PBNext.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PBNext.Location = New System.Drawing.Point(705, 332)
        Me.PBNext.Name = "PBNext"
        Me.PBNext.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PBNext.Size = New System.Drawing.Size(67, 39)
        Me.PBNext.TabIndex = 20
        Me.PBNext.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.PBNext.UseVisualStyleBackColor = False
        '
        'LExerciseTitle
        '
        Me.LExerciseTitle.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.LExerciseTitle.BackColor = System.Drawing.Color.Transparent
        Me.LExerciseTitle.Cursor = System.Windows.Forms.Cursors.Default
        Me.LExerciseTitle.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LExerciseTitle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LExerciseTitle.Location = New System.Drawing.Point(7, 34)
        Me.LExerciseTitle.Name = "LExerciseTitle"
        Me.LExerciseTitle.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LExerciseTitle.Size = New System.Drawing.Size(234, 16)
        Me.LExerciseTitle.TabIndex = 50
        Me.LExerciseTitle.Text = "Exercises:"
        '
        '_Label_9
        '
        Me._Label_9.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me._Label_9.BackColor = System.Drawing.Color.Transparent
        Me._Label_9.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label_9.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label_9.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label_9.Location = New System.Drawing.Point(10, 10)
        Me._Label_9.Name = "_Label_9"
        Me._Label_9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label_9.Size = New System.Drawing.Size(156, 17)
        Me._Label_9.TabIndex = 49
        Me._Label_9.Text = "Exercise Search Type:"
        '
        '_Label_78
        '
        Me._Label_78.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me._Label_78.BackColor = System.Drawing.Color.Transparent
        Me._Label_78.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label_78.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label_78.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label_78.Location = New System.Drawing.Point(420, 119)
        Me._Label_78.Name = "_Label_78"
        Me._Label_78.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label_78.Size = New System.Drawing.Size(111, 16)
        Me._Label_78.TabIndex = 48
        Me._Label_78.Text = "Workout:"
        '
        '_Label_79
        '
        Me._Label_79.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me._Label_79.BackColor = System.Drawing.Color.Transparent
        Me._Label_79.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label_79.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label_79.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label_79.Location = New System.Drawing.Point(420, 210)
        Me._Label_79.Name = "_Label_79"
        Me._Label_79.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label_79.Size = New System.Drawing.Size(111, 16)
        Me._Label_79.TabIndex = 47
        Me._Label_79.Text = "Cool Down:"
        '
        'UltraTabPageControl11
        '
        Me.UltraTabPageControl11.Controls.Add(Me.GRExercises)
        Me.UltraTabPageControl11.Controls.Add(Me.PBHelpSettings)
        Me.UltraTabPageControl11.Controls.Add(Me.PBSave)
        Me.UltraTabPageControl11.Controls.Add(Me.PBPyramid)
        Me.UltraTabPageControl11.Controls.Add(Me.PBPrintExercise)
        Me.UltraTabPageControl11.Controls.Add(Me.PBViewExercise)
        Me.UltraTabPageControl11.Controls.Add(Me._Label_17)
        Me.UltraTabPageControl11.Controls.Add(Me._Label_16)
        Me.UltraTabPageControl11.Controls.Add(Me._Label_48)
        Me.UltraTabPageControl11.Controls.Add(Me._Label_47)
        Me.UltraTabPageControl11.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl11.Name = "UltraTabPageControl11"
        Me.UltraTabPageControl11.Size = New System.Drawing.Size(783, 426)
        '
        'GRExercises
        '
        Me.GRExercises.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance1.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.GRExercises.DisplayLayout.Appearance = Appearance1
        Me.GRExercises.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.GRExercises.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance2.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance2.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance2.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance2.BorderColor = System.Drawing.SystemColors.Window
        Me.GRExercises.DisplayLayout.GroupByBox.Appearance = Appearance2
        Appearance3.ForeColor = System.Drawing.SystemColors.GrayText
        Me.GRExercises.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance3
        Me.GRExercises.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance4.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance4.BackColor2 = System.Drawing.SystemColors.Control
        Appearance4.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance4.ForeColor = System.Drawing.SystemColors.GrayText
        Me.GRExercises.DisplayLayout.GroupByBox.PromptAppearance = Appearance4
        Me.GRExercises.DisplayLayout.MaxColScrollRegions = 1
        Me.GRExercises.DisplayLayout.MaxRowScrollRegions = 1
        Appearance5.BackColor = System.Drawing.SystemColors.Window
        Appearance5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GRExercises.DisplayLayout.Override.ActiveCellAppearance = Appearance5
        Appearance6.BackColor = System.Drawing.SystemColors.Highlight
        Appearance6.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.GRExercises.DisplayLayout.Override.ActiveRowAppearance = Appearance6
        Me.GRExercises.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.GRExercises.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance7.BackColor = System.Drawing.SystemColors.Window
        Me.GRExercises.DisplayLayout.Override.CardAreaAppearance = Appearance7
        Appearance8.BorderColor = System.Drawing.Color.Silver
        Appearance8.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.GRExercises.DisplayLayout.Override.CellAppearance = Appearance8
        Me.GRExercises.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.GRExercises.DisplayLayout.Override.CellPadding = 0
        Appearance9.BackColor = System.Drawing.SystemColors.Control
        Appearance9.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance9.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance9.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance9.BorderColor = System.Drawing.SystemColors.Window
        Me.GRExercises.DisplayLayout.Override.GroupByRowAppearance = Appearance9
        Appearance10.TextHAlignAsString = "Left"
        Me.GRExercises.DisplayLayout.Override.HeaderAppearance = Appearance10
        Me.GRExercises.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.GRExercises.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.XPThemed
        Appearance11.BackColor = System.Drawing.SystemColors.Window
        Appearance11.BorderColor = System.Drawing.Color.Silver
        Me.GRExercises.DisplayLayout.Override.RowAppearance = Appearance11
        Me.GRExercises.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance12.BackColor = System.Drawing.SystemColors.ControlLight
        Me.GRExercises.DisplayLayout.Override.TemplateAddRowAppearance = Appearance12
        Me.GRExercises.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.GRExercises.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.GRExercises.Location = New System.Drawing.Point(7, 3)
        Me.GRExercises.Name = "GRExercises"
        Me.GRExercises.Size = New System.Drawing.Size(767, 368)
        Me.GRExercises.TabIndex = 0
        Me.GRExercises.Text = "UltraGrid8"
        '
        'PBHelpSettings
        '
        Me.PBHelpSettings.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.PBHelpSettings.BackColor = System.Drawing.SystemColors.Control
        Me.PBHelpSettings.BackgroundImage = Global.Fitness3.My.Resources.Resources.help_D
        Me.PBHelpSettings.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PBHelpSettings.Cursor = System.Windows.Forms.Cursors.Default
        Me.PBHelpSettings.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PBHelpSettings.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PBHelpSettings.Location = New System.Drawing.Point(703, 386)
        Me.PBHelpSettings.Name = "PBHelpSettings"
        Me.PBHelpSettings.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PBHelpSettings.Size = New System.Drawing.Size(65, 34)
        Me.PBHelpSettings.TabIndex = 5
        Me.PBHelpSettings.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.PBHelpSettings.UseVisualStyleBackColor = False
        '
        'PBSave
        '
        Me.PBSave.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.PBSave.BackColor = System.Drawing.SystemColors.Control
        Me.PBSave.BackgroundImage = Global.Fitness3.My.Resources.Resources.save_program_custom
        Me.PBSave.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PBSave.Cursor = System.Windows.Forms.Cursors.Default
        Me.PBSave.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PBSave.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PBSave.Location = New System.Drawing.Point(7, 377)
        Me.PBSave.Name = "PBSave"
        Me.PBSave.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PBSave.Size = New System.Drawing.Size(79, 39)
        Me.PBSave.TabIndex = 1
        Me.PBSave.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.PBSave.UseVisualStyleBackColor = False
        '
        'PBPyramid
        '
        Me.PBPyramid.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.PBPyramid.BackColor = System.Drawing.SystemColors.Control
        Me.PBPyramid.BackgroundImage = Global.Fitness3.My.Resources.Resources.set_pyramids
        Me.PBPyramid.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PBPyramid.Cursor = System.Windows.Forms.Cursors.Default
        Me.PBPyramid.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PBPyramid.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PBPyramid.Location = New System.Drawing.Point(357, 384)
        Me.PBPyramid.Name = "PBPyramid"
        Me.PBPyramid.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PBPyramid.Size = New System.Drawing.Size(81, 33)
        Me.PBPyramid.TabIndex = 2
        Me.PBPyramid.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolTip1.SetToolTip(Me.PBPyramid, "Allows Pyramid settings to be specified for an exericse in the Workout group.")
        Me.PBPyramid.UseVisualStyleBackColor = False
        '
        'PBPrintExercise
        '
        Me.PBPrintExercise.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.PBPrintExercise.BackColor = System.Drawing.SystemColors.Control
        Me.PBPrintExercise.BackgroundImage = Global.Fitness3.My.Resources.Resources.print_D
        Me.PBPrintExercise.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PBPrintExercise.Cursor = System.Windows.Forms.Cursors.Default
        Me.PBPrintExercise.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PBPrintExercise.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PBPrintExercise.Location = New System.Drawing.Point(566, 386)
        Me.PBPrintExercise.Name = "PBPrintExercise"
        Me.PBPrintExercise.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PBPrintExercise.Size = New System.Drawing.Size(65, 34)
        Me.PBPrintExercise.TabIndex = 3
        Me.PBPrintExercise.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.PBPrintExercise.UseVisualStyleBackColor = False
        '
        'PBViewExercise
        '
        Me.PBViewExercise.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.PBViewExercise.BackColor = System.Drawing.SystemColors.Control
        Me.PBViewExercise.BackgroundImage = Global.Fitness3.My.Resources.Resources.view_D
        Me.PBViewExercise.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PBViewExercise.Cursor = System.Windows.Forms.Cursors.Default
        Me.PBViewExercise.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PBViewExercise.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PBViewExercise.Location = New System.Drawing.Point(636, 386)
        Me.PBViewExercise.Name = "PBViewExercise"
        Me.PBViewExercise.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PBViewExercise.Size = New System.Drawing.Size(65, 34)
        Me.PBViewExercise.TabIndex = 4
        Me.PBViewExercise.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.PBViewExercise.UseVisualStyleBackColor = False
        '
        '_Label_17
        '
        Me._Label_17.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me._Label_17.BackColor = System.Drawing.Color.Transparent
        Me._Label_17.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label_17.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label_17.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label_17.Location = New System.Drawing.Point(137, 376)
        Me._Label_17.Name = "_Label_17"
        Me._Label_17.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label_17.Size = New System.Drawing.Size(214, 49)
        Me._Label_17.TabIndex = 24
        Me._Label_17.Text = "Indicates the Exercise has variants. Right- click on the Exercise to choose varia" & _
            "nt."
        '
        '_Label_16
        '
        Me._Label_16.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me._Label_16.BackColor = System.Drawing.Color.Transparent
        Me._Label_16.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label_16.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label_16.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label_16.Location = New System.Drawing.Point(95, 377)
        Me._Label_16.Name = "_Label_16"
        Me._Label_16.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label_16.Size = New System.Drawing.Size(44, 15)
        Me._Label_16.TabIndex = 23
        Me._Label_16.Text = "Bold"
        Me._Label_16.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        '_Label_48
        '
        Me._Label_48.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me._Label_48.BackColor = System.Drawing.Color.Transparent
        Me._Label_48.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label_48.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label_48.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label_48.Location = New System.Drawing.Point(485, 386)
        Me._Label_48.Name = "_Label_48"
        Me._Label_48.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label_48.Size = New System.Drawing.Size(75, 24)
        Me._Label_48.TabIndex = 19
        Me._Label_48.Text = "= pyramid"
        '
        '_Label_47
        '
        Me._Label_47.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me._Label_47.BackColor = System.Drawing.Color.Transparent
        Me._Label_47.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label_47.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label_47.ForeColor = System.Drawing.Color.Blue
        Me._Label_47.Location = New System.Drawing.Point(447, 386)
        Me._Label_47.Name = "_Label_47"
        Me._Label_47.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label_47.Size = New System.Drawing.Size(40, 15)
        Me._Label_47.TabIndex = 20
        Me._Label_47.Text = "PYR"
        Me._Label_47.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'UltraTabPageControl12
        '
        Me.UltraTabPageControl12.Controls.Add(Me.PBExerciseAddNote)
        Me.UltraTabPageControl12.Controls.Add(Me.Label52)
        Me.UltraTabPageControl12.Controls.Add(Me.EnExerciseNotes)
        Me.UltraTabPageControl12.Controls.Add(Me.TRRExercise)
        Me.UltraTabPageControl12.Controls.Add(Me.IMRExercise)
        Me.UltraTabPageControl12.Controls.Add(Me.EnReps)
        Me.UltraTabPageControl12.Controls.Add(Me.EnSets)
        Me.UltraTabPageControl12.Controls.Add(Me.Label44)
        Me.UltraTabPageControl12.Controls.Add(Me.PBRemoveExercise)
        Me.UltraTabPageControl12.Controls.Add(Me.CMTimes)
        Me.UltraTabPageControl12.Controls.Add(Me.CMRepetitions)
        Me.UltraTabPageControl12.Controls.Add(Me.EnUse)
        Me.UltraTabPageControl12.Controls.Add(Me.CmWeight)
        Me.UltraTabPageControl12.Controls.Add(Me.PBSaveResults)
        Me.UltraTabPageControl12.Controls.Add(Me._Frame_9)
        Me.UltraTabPageControl12.Controls.Add(Me.PBHelpExerResults)
        Me.UltraTabPageControl12.Controls.Add(Me.PBResultPyramid)
        Me.UltraTabPageControl12.Controls.Add(Me.PBPrintExerciseResults)
        Me.UltraTabPageControl12.Controls.Add(Me.PBViewExerciseResults)
        Me.UltraTabPageControl12.Controls.Add(Me._Label_84)
        Me.UltraTabPageControl12.Controls.Add(Me._Label_27)
        Me.UltraTabPageControl12.Controls.Add(Me.LSets)
        Me.UltraTabPageControl12.Controls.Add(Me._Label_26)
        Me.UltraTabPageControl12.Controls.Add(Me._Label_25)
        Me.UltraTabPageControl12.Controls.Add(Me.LUse)
        Me.UltraTabPageControl12.Controls.Add(Me._Label_24)
        Me.UltraTabPageControl12.Controls.Add(Me._Label_23)
        Me.UltraTabPageControl12.Controls.Add(Me._Label_21)
        Me.UltraTabPageControl12.Controls.Add(Me._Label_18)
        Me.UltraTabPageControl12.Controls.Add(Me._Label_22)
        Me.UltraTabPageControl12.Controls.Add(Me.LEName)
        Me.UltraTabPageControl12.Controls.Add(Me._Label_19)
        Me.UltraTabPageControl12.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl12.Name = "UltraTabPageControl12"
        Me.UltraTabPageControl12.Size = New System.Drawing.Size(783, 426)
        '
        'PBExerciseAddNote
        '
        Me.PBExerciseAddNote.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PBExerciseAddNote.BackColor = System.Drawing.Color.Transparent
        Me.PBExerciseAddNote.BackgroundImage = Global.Fitness3.My.Resources.Resources.add_note_D
        Me.PBExerciseAddNote.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PBExerciseAddNote.Location = New System.Drawing.Point(710, 226)
        Me.PBExerciseAddNote.Name = "PBExerciseAddNote"
        Me.PBExerciseAddNote.Size = New System.Drawing.Size(65, 34)
        Me.PBExerciseAddNote.TabIndex = 13
        Me.PBExerciseAddNote.UseVisualStyleBackColor = False
        '
        'Label52
        '
        Me.Label52.BackColor = System.Drawing.Color.Transparent
        Me.Label52.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label52.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label52.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label52.Location = New System.Drawing.Point(450, 24)
        Me.Label52.Name = "Label52"
        Me.Label52.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label52.Size = New System.Drawing.Size(173, 16)
        Me.Label52.TabIndex = 63
        Me.Label52.Text = "Exercise Notes:"
        '
        'EnExerciseNotes
        '
        Me.EnExerciseNotes.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.EnExerciseNotes.Location = New System.Drawing.Point(450, 41)
        Me.EnExerciseNotes.Multiline = True
        Me.EnExerciseNotes.Name = "EnExerciseNotes"
        Me.EnExerciseNotes.Size = New System.Drawing.Size(325, 182)
        Me.EnExerciseNotes.TabIndex = 12
        '
        'TRRExercise
        '
        Me.TRRExercise.AllowDrop = True
        Me.TRRExercise.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TRRExercise.ColumnSettings.AutoFitColumns = Infragistics.Win.UltraWinTree.AutoFitColumns.ResizeAllColumns
        Me.TRRExercise.ColumnSettings.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.None
        Me.TRRExercise.ColumnSettings.BorderStyleColumnHeader = Infragistics.Win.UIElementBorderStyle.None
        Me.TRRExercise.ColumnSettings.LabelPosition = Infragistics.Win.UltraWinTree.NodeLayoutLabelPosition.None
        Me.TRRExercise.FullRowSelect = True
        Me.TRRExercise.HideSelection = False
        Me.TRRExercise.ImageTransparentColor = System.Drawing.Color.Transparent
        Me.TRRExercise.Location = New System.Drawing.Point(8, 41)
        Me.TRRExercise.Name = "TRRExercise"
        Me.TRRExercise.NodeConnectorColor = System.Drawing.SystemColors.ControlDark
        Override1.SelectionType = Infragistics.Win.UltraWinTree.SelectType.None
        Me.TRRExercise.Override = Override1
        Me.TRRExercise.Size = New System.Drawing.Size(420, 182)
        Me.TRRExercise.TabIndex = 0
        '
        'IMRExercise
        '
        Me.IMRExercise.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.IMRExercise.AnimateFloater = True
        Me.IMRExercise.AnimateRegion = True
        Me.IMRExercise.AutoDisposeImages = True
        Me.IMRExercise.AutoResetScaleFactor = True
        Me.IMRExercise.AutoResetScrollPosition = True
        Me.IMRExercise.AutoScroll = True
        Me.IMRExercise.BackColor = System.Drawing.Color.Transparent
        Me.IMRExercise.BindingData = Nothing
        Me.IMRExercise.BindingLoadBitsPerPixel = 24
        Me.IMRExercise.BindingRasterCodecs = Nothing
        Me.IMRExercise.BindingSaveBitsPerPixel = 24
        Me.IMRExercise.BindingSaveImageFormat = Leadtools.RasterImageFormat.Jpeg
        Me.IMRExercise.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.IMRExercise.DoubleBuffer = True
        Me.IMRExercise.EnableScrollingInterface = False
        Me.IMRExercise.EnableTimer = False
        Me.IMRExercise.FloaterImage = Nothing
        Me.IMRExercise.FloaterPosition = New System.Drawing.Point(0, 0)
        Me.IMRExercise.FloaterVisible = True
        Me.IMRExercise.FrameColor = System.Drawing.Color.Black
        Me.IMRExercise.FrameShadowColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.IMRExercise.FrameShadowSize = New System.Drawing.SizeF(0.0!, 0.0!)
        Me.IMRExercise.FramesIsPartOfImage = True
        Me.IMRExercise.FrameSize = New System.Drawing.SizeF(0.0!, 0.0!)
        Me.IMRExercise.HorizontalAlignMode = Leadtools.RasterPaintAlignMode.Near
        Me.IMRExercise.Image = Nothing
        Me.IMRExercise.InteractiveMode = Leadtools.WinForms.RasterViewerInteractiveMode.None
        Me.IMRExercise.InteractiveRegionCombineMode = Leadtools.RasterRegionCombineMode.Set
        Me.IMRExercise.InteractiveRegionType = Leadtools.WinForms.RasterViewerInteractiveRegionType.Rectangle
        Me.IMRExercise.Location = New System.Drawing.Point(423, 235)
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
        Me.IMRExercise.MagnifyGlass = RasterMagnifyGlass1
        Me.IMRExercise.Name = "IMRExercise"
        Me.IMRExercise.ScaleFactor = 1.0R
        Me.IMRExercise.ScrollPosition = New System.Drawing.Point(0, 0)
        Me.IMRExercise.Size = New System.Drawing.Size(100, 100)
        Me.IMRExercise.SizeMode = Leadtools.RasterPaintSizeMode.FitAlways
        Me.IMRExercise.SmallScrollChangeRatio = 20
        Me.IMRExercise.SourceRectangle = New System.Drawing.Rectangle(0, 0, 0, 0)
        Me.IMRExercise.TabIndex = 60
        Me.IMRExercise.Text = "RasterImageViewer2"
        Me.IMRExercise.UseDpi = False
        Me.IMRExercise.VerticalAlignMode = Leadtools.RasterPaintAlignMode.Near
        '
        'EnReps
        '
        Me.EnReps.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.EnReps.Location = New System.Drawing.Point(224, 345)
        Me.EnReps.Name = "EnReps"
        Me.EnReps.Size = New System.Drawing.Size(52, 20)
        Me.EnReps.TabIndex = 6
        '
        'EnSets
        '
        Me.EnSets.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.EnSets.Location = New System.Drawing.Point(107, 345)
        Me.EnSets.Name = "EnSets"
        Me.EnSets.Size = New System.Drawing.Size(50, 20)
        Me.EnSets.TabIndex = 4
        '
        'Label44
        '
        Me.Label44.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label44.BackColor = System.Drawing.Color.Transparent
        Me.Label44.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label44.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label44.ForeColor = System.Drawing.Color.Red
        Me.Label44.Location = New System.Drawing.Point(26, 226)
        Me.Label44.Name = "Label44"
        Me.Label44.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label44.Size = New System.Drawing.Size(26, 14)
        Me.Label44.TabIndex = 57
        Me.Label44.Text = "Red"
        Me.Label44.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'PBRemoveExercise
        '
        Me.PBRemoveExercise.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.PBRemoveExercise.BackColor = System.Drawing.SystemColors.Control
        Me.PBRemoveExercise.BackgroundImage = Global.Fitness3.My.Resources.Resources.remove_exercise_A
        Me.PBRemoveExercise.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PBRemoveExercise.Cursor = System.Windows.Forms.Cursors.Default
        Me.PBRemoveExercise.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PBRemoveExercise.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PBRemoveExercise.Location = New System.Drawing.Point(6, 377)
        Me.PBRemoveExercise.Name = "PBRemoveExercise"
        Me.PBRemoveExercise.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PBRemoveExercise.Size = New System.Drawing.Size(67, 39)
        Me.PBRemoveExercise.TabIndex = 9
        Me.PBRemoveExercise.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.PBRemoveExercise.UseVisualStyleBackColor = False
        '
        'CMTimes
        '
        Me.CMTimes.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.CMTimes.BackColor = System.Drawing.Color.White
        Me.CMTimes.Cursor = System.Windows.Forms.Cursors.Default
        Me.CMTimes.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CMTimes.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CMTimes.ForeColor = System.Drawing.SystemColors.WindowText
        Me.CMTimes.Location = New System.Drawing.Point(396, 344)
        Me.CMTimes.Name = "CMTimes"
        Me.CMTimes.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CMTimes.Size = New System.Drawing.Size(153, 22)
        Me.CMTimes.TabIndex = 8
        '
        'CMRepetitions
        '
        Me.CMRepetitions.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.CMRepetitions.BackColor = System.Drawing.Color.White
        Me.CMRepetitions.Cursor = System.Windows.Forms.Cursors.Default
        Me.CMRepetitions.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CMRepetitions.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CMRepetitions.ForeColor = System.Drawing.SystemColors.WindowText
        Me.CMRepetitions.Location = New System.Drawing.Point(282, 344)
        Me.CMRepetitions.Name = "CMRepetitions"
        Me.CMRepetitions.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CMRepetitions.Size = New System.Drawing.Size(108, 22)
        Me.CMRepetitions.TabIndex = 7
        '
        'EnUse
        '
        Me.EnUse.AcceptsReturn = True
        Me.EnUse.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.EnUse.BackColor = System.Drawing.SystemColors.Window
        Me.EnUse.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.EnUse.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EnUse.ForeColor = System.Drawing.SystemColors.WindowText
        Me.EnUse.Location = New System.Drawing.Point(107, 289)
        Me.EnUse.MaxLength = 0
        Me.EnUse.Name = "EnUse"
        Me.EnUse.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EnUse.Size = New System.Drawing.Size(103, 20)
        Me.EnUse.TabIndex = 1
        '
        'CmWeight
        '
        Me.CmWeight.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.CmWeight.BackColor = System.Drawing.Color.White
        Me.CmWeight.Cursor = System.Windows.Forms.Cursors.Default
        Me.CmWeight.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmWeight.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmWeight.ForeColor = System.Drawing.SystemColors.WindowText
        Me.CmWeight.Location = New System.Drawing.Point(216, 289)
        Me.CmWeight.Name = "CmWeight"
        Me.CmWeight.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CmWeight.Size = New System.Drawing.Size(161, 22)
        Me.CmWeight.TabIndex = 2
        '
        'PBSaveResults
        '
        Me.PBSaveResults.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.PBSaveResults.BackColor = System.Drawing.SystemColors.Control
        Me.PBSaveResults.BackgroundImage = Global.Fitness3.My.Resources.Resources.save_results_custom
        Me.PBSaveResults.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PBSaveResults.Cursor = System.Windows.Forms.Cursors.Default
        Me.PBSaveResults.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PBSaveResults.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PBSaveResults.Location = New System.Drawing.Point(83, 377)
        Me.PBSaveResults.Name = "PBSaveResults"
        Me.PBSaveResults.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PBSaveResults.Size = New System.Drawing.Size(79, 39)
        Me.PBSaveResults.TabIndex = 10
        Me.PBSaveResults.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolTip1.SetToolTip(Me.PBSaveResults, "Saves the results. The results need to be saved for each individual exercise.")
        Me.PBSaveResults.UseVisualStyleBackColor = False
        '
        '_Frame_9
        '
        Me._Frame_9.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me._Frame_9.BackColor = System.Drawing.Color.Transparent
        Me._Frame_9.Controls.Add(Me.RBRCommon)
        Me._Frame_9.Controls.Add(Me.RBRAnatomical)
        Me._Frame_9.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Frame_9.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Frame_9.Location = New System.Drawing.Point(199, 377)
        Me._Frame_9.Name = "_Frame_9"
        Me._Frame_9.Padding = New System.Windows.Forms.Padding(0)
        Me._Frame_9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Frame_9.Size = New System.Drawing.Size(306, 44)
        Me._Frame_9.TabIndex = 11
        Me._Frame_9.TabStop = False
        Me._Frame_9.Text = "Exercise Names:"
        '
        'RBRCommon
        '
        Me.RBRCommon.BackColor = System.Drawing.Color.Transparent
        Me.RBRCommon.Cursor = System.Windows.Forms.Cursors.Default
        Me.RBRCommon.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RBRCommon.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RBRCommon.Location = New System.Drawing.Point(156, 17)
        Me.RBRCommon.Name = "RBRCommon"
        Me.RBRCommon.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RBRCommon.Size = New System.Drawing.Size(138, 21)
        Me.RBRCommon.TabIndex = 1
        Me.RBRCommon.TabStop = True
        Me.RBRCommon.Text = "Common Names"
        Me.RBRCommon.UseVisualStyleBackColor = False
        '
        'RBRAnatomical
        '
        Me.RBRAnatomical.BackColor = System.Drawing.Color.Transparent
        Me.RBRAnatomical.Cursor = System.Windows.Forms.Cursors.Default
        Me.RBRAnatomical.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RBRAnatomical.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RBRAnatomical.Location = New System.Drawing.Point(11, 18)
        Me.RBRAnatomical.Name = "RBRAnatomical"
        Me.RBRAnatomical.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RBRAnatomical.Size = New System.Drawing.Size(149, 24)
        Me.RBRAnatomical.TabIndex = 0
        Me.RBRAnatomical.TabStop = True
        Me.RBRAnatomical.Text = "Anatomical Names"
        Me.RBRAnatomical.UseVisualStyleBackColor = False
        '
        'PBHelpExerResults
        '
        Me.PBHelpExerResults.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PBHelpExerResults.BackColor = System.Drawing.SystemColors.Control
        Me.PBHelpExerResults.BackgroundImage = Global.Fitness3.My.Resources.Resources.help_D
        Me.PBHelpExerResults.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PBHelpExerResults.Cursor = System.Windows.Forms.Cursors.Default
        Me.PBHelpExerResults.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PBHelpExerResults.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PBHelpExerResults.Location = New System.Drawing.Point(710, 387)
        Me.PBHelpExerResults.Name = "PBHelpExerResults"
        Me.PBHelpExerResults.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PBHelpExerResults.Size = New System.Drawing.Size(65, 34)
        Me.PBHelpExerResults.TabIndex = 17
        Me.PBHelpExerResults.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.PBHelpExerResults.UseVisualStyleBackColor = False
        '
        'PBResultPyramid
        '
        Me.PBResultPyramid.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.PBResultPyramid.BackColor = System.Drawing.SystemColors.Control
        Me.PBResultPyramid.BackgroundImage = Global.Fitness3.My.Resources.Resources.pyramid_results
        Me.PBResultPyramid.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PBResultPyramid.Cursor = System.Windows.Forms.Cursors.Default
        Me.PBResultPyramid.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PBResultPyramid.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PBResultPyramid.Location = New System.Drawing.Point(558, 344)
        Me.PBResultPyramid.Name = "PBResultPyramid"
        Me.PBResultPyramid.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PBResultPyramid.Size = New System.Drawing.Size(81, 33)
        Me.PBResultPyramid.TabIndex = 14
        Me.PBResultPyramid.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolTip1.SetToolTip(Me.PBResultPyramid, "Used to record the results for a pyramid set.")
        Me.PBResultPyramid.UseVisualStyleBackColor = False
        '
        'PBPrintExerciseResults
        '
        Me.PBPrintExerciseResults.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PBPrintExerciseResults.BackColor = System.Drawing.SystemColors.Control
        Me.PBPrintExerciseResults.BackgroundImage = Global.Fitness3.My.Resources.Resources.print_D
        Me.PBPrintExerciseResults.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PBPrintExerciseResults.Cursor = System.Windows.Forms.Cursors.Default
        Me.PBPrintExerciseResults.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PBPrintExerciseResults.ForeColor = System.Drawing.SystemColors.ControlText
    End Sub
End Class
