Partial Class FmMain
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart9()
        Dim appearance137 As New Infragistics.UltraChart.Resources.Appearance.GradientEffect
        '
        'ChPhysio.Axis.Y.Labels.SeriesLabels
        '
        Me.ChPhysio.Axis.Y.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Far
        Me.ChPhysio.Axis.Y.Labels.SeriesLabels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.ChPhysio.Axis.Y.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.ChPhysio.Axis.Y.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ChPhysio.Axis.Y.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ChPhysio.Axis.Y.LineThickness = 1
        Me.ChPhysio.Axis.Y.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.ChPhysio.Axis.Y.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.ChPhysio.Axis.Y.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ChPhysio.Axis.Y.MajorGridLines.Visible = True
        Me.ChPhysio.Axis.Y.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.ChPhysio.Axis.Y.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.ChPhysio.Axis.Y.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ChPhysio.Axis.Y.MinorGridLines.Visible = False
        Me.ChPhysio.Axis.Y.TickmarkInterval = 20
        Me.ChPhysio.Axis.Y.TickmarkStyle = Infragistics.UltraChart.Shared.Styles.AxisTickStyle.Smart
        Me.ChPhysio.Axis.Y.Visible = True
        '
        'ChPhysio.Axis.Y2.Labels
        '
        Me.ChPhysio.Axis.Y2.Labels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.ChPhysio.Axis.Y2.Labels.FontColor = System.Drawing.Color.Gray
        Me.ChPhysio.Axis.Y2.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ChPhysio.Axis.Y2.Labels.ItemFormatString = "<DATA_VALUE:00.##>"
        Me.ChPhysio.Axis.Y2.Labels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.ChPhysio.Axis.Y2.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        '
        'ChPhysio.Axis.Y2.Labels.SeriesLabels
        '
        Me.ChPhysio.Axis.Y2.Labels.SeriesLabels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.ChPhysio.Axis.Y2.Labels.SeriesLabels.FontColor = System.Drawing.Color.Gray
        Me.ChPhysio.Axis.Y2.Labels.SeriesLabels.FormatString = ""
        Me.ChPhysio.Axis.Y2.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ChPhysio.Axis.Y2.Labels.SeriesLabels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.ChPhysio.Axis.Y2.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.ChPhysio.Axis.Y2.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ChPhysio.Axis.Y2.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ChPhysio.Axis.Y2.Labels.Visible = False
        Me.ChPhysio.Axis.Y2.LineThickness = 1
        Me.ChPhysio.Axis.Y2.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.ChPhysio.Axis.Y2.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.ChPhysio.Axis.Y2.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ChPhysio.Axis.Y2.MajorGridLines.Visible = True
        Me.ChPhysio.Axis.Y2.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.ChPhysio.Axis.Y2.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.ChPhysio.Axis.Y2.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ChPhysio.Axis.Y2.MinorGridLines.Visible = False
        Me.ChPhysio.Axis.Y2.TickmarkInterval = 20
        Me.ChPhysio.Axis.Y2.TickmarkStyle = Infragistics.UltraChart.Shared.Styles.AxisTickStyle.Smart
        Me.ChPhysio.Axis.Y2.Visible = False
        '
        'ChPhysio.Axis.Z.Labels
        '
        Me.ChPhysio.Axis.Z.Labels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.ChPhysio.Axis.Z.Labels.FontColor = System.Drawing.Color.DimGray
        Me.ChPhysio.Axis.Z.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ChPhysio.Axis.Z.Labels.ItemFormatString = ""
        Me.ChPhysio.Axis.Z.Labels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.ChPhysio.Axis.Z.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        '
        'ChPhysio.Axis.Z.Labels.SeriesLabels
        '
        Me.ChPhysio.Axis.Z.Labels.SeriesLabels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.ChPhysio.Axis.Z.Labels.SeriesLabels.FontColor = System.Drawing.Color.DimGray
        Me.ChPhysio.Axis.Z.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ChPhysio.Axis.Z.Labels.SeriesLabels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.ChPhysio.Axis.Z.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.ChPhysio.Axis.Z.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ChPhysio.Axis.Z.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ChPhysio.Axis.Z.LineThickness = 1
        Me.ChPhysio.Axis.Z.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.ChPhysio.Axis.Z.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.ChPhysio.Axis.Z.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ChPhysio.Axis.Z.MajorGridLines.Visible = True
        Me.ChPhysio.Axis.Z.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.ChPhysio.Axis.Z.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.ChPhysio.Axis.Z.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ChPhysio.Axis.Z.MinorGridLines.Visible = False
        Me.ChPhysio.Axis.Z.TickmarkStyle = Infragistics.UltraChart.Shared.Styles.AxisTickStyle.Smart
        Me.ChPhysio.Axis.Z.Visible = False
        '
        'ChPhysio.Axis.Z2.Labels
        '
        Me.ChPhysio.Axis.Z2.Labels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.ChPhysio.Axis.Z2.Labels.FontColor = System.Drawing.Color.Gray
        Me.ChPhysio.Axis.Z2.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ChPhysio.Axis.Z2.Labels.ItemFormatString = ""
        Me.ChPhysio.Axis.Z2.Labels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.ChPhysio.Axis.Z2.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        '
        'ChPhysio.Axis.Z2.Labels.SeriesLabels
        '
        Me.ChPhysio.Axis.Z2.Labels.SeriesLabels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.ChPhysio.Axis.Z2.Labels.SeriesLabels.FontColor = System.Drawing.Color.Gray
        Me.ChPhysio.Axis.Z2.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ChPhysio.Axis.Z2.Labels.SeriesLabels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.ChPhysio.Axis.Z2.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.ChPhysio.Axis.Z2.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ChPhysio.Axis.Z2.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ChPhysio.Axis.Z2.Labels.Visible = False
        Me.ChPhysio.Axis.Z2.LineThickness = 1
        Me.ChPhysio.Axis.Z2.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.ChPhysio.Axis.Z2.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.ChPhysio.Axis.Z2.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ChPhysio.Axis.Z2.MajorGridLines.Visible = True
        Me.ChPhysio.Axis.Z2.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.ChPhysio.Axis.Z2.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.ChPhysio.Axis.Z2.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ChPhysio.Axis.Z2.MinorGridLines.Visible = False
        Me.ChPhysio.Axis.Z2.TickmarkStyle = Infragistics.UltraChart.Shared.Styles.AxisTickStyle.Smart
        Me.ChPhysio.Axis.Z2.Visible = False
        Me.ChPhysio.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        '
        'ChPhysio.ColorModel
        '
        Me.ChPhysio.ColorModel.AlphaLevel = CType(150, Byte)
        Me.ChPhysio.ColorModel.ColorBegin = System.Drawing.Color.Pink
        Me.ChPhysio.ColorModel.ColorEnd = System.Drawing.Color.DarkRed
        Me.ChPhysio.ColorModel.ModelStyle = Infragistics.UltraChart.Shared.Styles.ColorModels.CustomLinear
        Me.ChPhysio.Effects.Effects.Add(appearance137)
        Me.ChPhysio.Location = New System.Drawing.Point(12, 3)
        Me.ChPhysio.Name = "ChPhysio"
        Me.ChPhysio.Size = New System.Drawing.Size(737, 333)
        Me.ChPhysio.TabIndex = 1
        Me.ChPhysio.Tooltips.HighlightFillColor = System.Drawing.Color.DimGray
        Me.ChPhysio.Tooltips.HighlightOutlineColor = System.Drawing.Color.DarkGray
        '
        'TPGeneralReports
        '
        Me.TPGeneralReports.Controls.Add(Me.LTestProtocols)
        Me.TPGeneralReports.Controls.Add(Me.LBProtocolReports)
        Me.TPGeneralReports.Controls.Add(Me.GGeneralReports)
        Me.TPGeneralReports.Controls.Add(Me.GFitnessReports)
        Me.TPGeneralReports.Controls.Add(Me.GBookReports)
        Me.TPGeneralReports.Location = New System.Drawing.Point(24, 2)
        Me.TPGeneralReports.Name = "TPGeneralReports"
        Me.TPGeneralReports.Size = New System.Drawing.Size(757, 383)
        '
        'LTestProtocols
        '
        Me.LTestProtocols.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.LTestProtocols.AutoSize = True
        Me.LTestProtocols.BackColor = System.Drawing.Color.Transparent
        Me.LTestProtocols.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LTestProtocols.Location = New System.Drawing.Point(8, 138)
        Me.LTestProtocols.Name = "LTestProtocols"
        Me.LTestProtocols.Size = New System.Drawing.Size(202, 16)
        Me.LTestProtocols.TabIndex = 283
        Me.LTestProtocols.Text = "Test Protocol Summary Reports:"
        '
        'LBProtocolReports
        '
        Me.LBProtocolReports.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.LBProtocolReports.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.LBProtocolReports.CheckOnClick = True
        Me.LBProtocolReports.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LBProtocolReports.FormattingEnabled = True
        Me.LBProtocolReports.Location = New System.Drawing.Point(10, 157)
        Me.LBProtocolReports.Name = "LBProtocolReports"
        Me.LBProtocolReports.Size = New System.Drawing.Size(272, 208)
        Me.LBProtocolReports.TabIndex = 2
        '
        'GGeneralReports
        '
        Me.GGeneralReports.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.GGeneralReports.BackColor = System.Drawing.Color.Transparent
        Me.GGeneralReports.Controls.Add(Me.CBCoverReport)
        Me.GGeneralReports.Controls.Add(Me.CBHealthReport)
        Me.GGeneralReports.Controls.Add(Me.CBClientReport)
        Me.GGeneralReports.Controls.Add(Me.CBGoalReport)
        Me.GGeneralReports.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GGeneralReports.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GGeneralReports.Location = New System.Drawing.Point(10, 3)
        Me.GGeneralReports.Name = "GGeneralReports"
        Me.GGeneralReports.Padding = New System.Windows.Forms.Padding(0)
        Me.GGeneralReports.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.GGeneralReports.Size = New System.Drawing.Size(750, 47)
        Me.GGeneralReports.TabIndex = 0
        Me.GGeneralReports.TabStop = False
        Me.GGeneralReports.Text = "General Reports:"
        '
        'CBCoverReport
        '
        Me.CBCoverReport.BackColor = System.Drawing.Color.Transparent
        Me.CBCoverReport.Cursor = System.Windows.Forms.Cursors.Default
        Me.CBCoverReport.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CBCoverReport.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CBCoverReport.Location = New System.Drawing.Point(10, 18)
        Me.CBCoverReport.Name = "CBCoverReport"
        Me.CBCoverReport.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CBCoverReport.Size = New System.Drawing.Size(107, 20)
        Me.CBCoverReport.TabIndex = 0
        Me.CBCoverReport.Tag = "RPCover"
        Me.CBCoverReport.Text = "Cover Page"
        Me.CBCoverReport.UseVisualStyleBackColor = False
        '
        'CBHealthReport
        '
        Me.CBHealthReport.BackColor = System.Drawing.Color.Transparent
        Me.CBHealthReport.Cursor = System.Windows.Forms.Cursors.Default
        Me.CBHealthReport.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CBHealthReport.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CBHealthReport.Location = New System.Drawing.Point(364, 18)
        Me.CBHealthReport.Name = "CBHealthReport"
        Me.CBHealthReport.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CBHealthReport.Size = New System.Drawing.Size(126, 20)
        Me.CBHealthReport.TabIndex = 1
        Me.CBHealthReport.Tag = "RPHealthRisk"
        Me.CBHealthReport.Text = "Health Risk"
        Me.CBHealthReport.UseVisualStyleBackColor = False
        '
        'CBClientReport
        '
        Me.CBClientReport.BackColor = System.Drawing.Color.Transparent
        Me.CBClientReport.Cursor = System.Windows.Forms.Cursors.Default
        Me.CBClientReport.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CBClientReport.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CBClientReport.Location = New System.Drawing.Point(206, 18)
        Me.CBClientReport.Name = "CBClientReport"
        Me.CBClientReport.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CBClientReport.Size = New System.Drawing.Size(151, 20)
        Me.CBClientReport.TabIndex = 2
        Me.CBClientReport.Tag = "RPClientDemo"
        Me.CBClientReport.Text = "Client Demographics"
        Me.CBClientReport.UseVisualStyleBackColor = False
        '
        'CBGoalReport
        '
        Me.CBGoalReport.BackColor = System.Drawing.Color.Transparent
        Me.CBGoalReport.Cursor = System.Windows.Forms.Cursors.Default
        Me.CBGoalReport.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CBGoalReport.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CBGoalReport.Location = New System.Drawing.Point(529, 18)
        Me.CBGoalReport.Name = "CBGoalReport"
        Me.CBGoalReport.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CBGoalReport.Size = New System.Drawing.Size(128, 20)
        Me.CBGoalReport.TabIndex = 3
        Me.CBGoalReport.Tag = "RPClientGoals"
        Me.CBGoalReport.Text = "Client Goals"
        Me.CBGoalReport.UseVisualStyleBackColor = False
        '
        'GFitnessReports
        '
        Me.GFitnessReports.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.GFitnessReports.BackColor = System.Drawing.Color.Transparent
        Me.GFitnessReports.Controls.Add(Me.CBTestsSummary)
        Me.GFitnessReports.Controls.Add(Me.CBReportsTestsRawData)
        Me.GFitnessReports.Controls.Add(Me.CBWorkoutReport)
        Me.GFitnessReports.Controls.Add(Me.CBTestsReport)
        Me.GFitnessReports.Controls.Add(Me.CBFitnessReport)
        Me.GFitnessReports.Controls.Add(Me.CBWorkoutBlankReport)
        Me.GFitnessReports.Controls.Add(Me.CBBarReport)
        Me.GFitnessReports.Controls.Add(Me.CBLineReport)
        Me.GFitnessReports.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GFitnessReports.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GFitnessReports.Location = New System.Drawing.Point(10, 56)
        Me.GFitnessReports.Name = "GFitnessReports"
        Me.GFitnessReports.Padding = New System.Windows.Forms.Padding(0)
        Me.GFitnessReports.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.GFitnessReports.Size = New System.Drawing.Size(740, 79)
        Me.GFitnessReports.TabIndex = 1
        Me.GFitnessReports.TabStop = False
        Me.GFitnessReports.Text = "Fitness Reports:"
        '
        'CBTestsSummary
        '
        Me.CBTestsSummary.BackColor = System.Drawing.Color.Transparent
        Me.CBTestsSummary.Cursor = System.Windows.Forms.Cursors.Default
        Me.CBTestsSummary.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CBTestsSummary.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CBTestsSummary.Location = New System.Drawing.Point(206, 18)
        Me.CBTestsSummary.Name = "CBTestsSummary"
        Me.CBTestsSummary.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CBTestsSummary.Size = New System.Drawing.Size(157, 20)
        Me.CBTestsSummary.TabIndex = 1
        Me.CBTestsSummary.Tag = "RPTest"
        Me.CBTestsSummary.Text = "Client Test Summary"
        Me.CBTestsSummary.UseVisualStyleBackColor = False
        '
        'CBReportsTestsRawData
        '
        Me.CBReportsTestsRawData.BackColor = System.Drawing.Color.Transparent
        Me.CBReportsTestsRawData.Cursor = System.Windows.Forms.Cursors.Default
        Me.CBReportsTestsRawData.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CBReportsTestsRawData.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CBReportsTestsRawData.Location = New System.Drawing.Point(529, 18)
        Me.CBReportsTestsRawData.Name = "CBReportsTestsRawData"
        Me.CBReportsTestsRawData.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CBReportsTestsRawData.Size = New System.Drawing.Size(176, 20)
        Me.CBReportsTestsRawData.TabIndex = 3
        Me.CBReportsTestsRawData.Tag = "RPExercisesL"
        Me.CBReportsTestsRawData.Text = "Client Tests Raw Data"
        Me.CBReportsTestsRawData.UseVisualStyleBackColor = False
        '
        'CBWorkoutReport
        '
        Me.CBWorkoutReport.BackColor = System.Drawing.Color.Transparent
        Me.CBWorkoutReport.Cursor = System.Windows.Forms.Cursors.Default
        Me.CBWorkoutReport.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CBWorkoutReport.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CBWorkoutReport.Location = New System.Drawing.Point(10, 44)
        Me.CBWorkoutReport.Name = "CBWorkoutReport"
        Me.CBWorkoutReport.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CBWorkoutReport.Size = New System.Drawing.Size(190, 20)
        Me.CBWorkoutReport.TabIndex = 4
        Me.CBWorkoutReport.Tag = "RPExerciseGrid"
        Me.CBWorkoutReport.Text = "Workout Grid (Most Recent)"
        Me.CBWorkoutReport.UseVisualStyleBackColor = False
        '
        'CBTestsReport
        '
        Me.CBTestsReport.BackColor = System.Drawing.Color.Transparent
        Me.CBTestsReport.Cursor = System.Windows.Forms.Cursors.Default
        Me.CBTestsReport.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CBTestsReport.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CBTestsReport.Location = New System.Drawing.Point(364, 18)
        Me.CBTestsReport.Name = "CBTestsReport"
        Me.CBTestsReport.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CBTestsReport.Size = New System.Drawing.Size(119, 20)
        Me.CBTestsReport.TabIndex = 2
        Me.CBTestsReport.Tag = "RPTest"
        Me.CBTestsReport.Text = "Client Tests"
        Me.CBTestsReport.UseVisualStyleBackColor = False
        '
        'CBFitnessReport
        '
        Me.CBFitnessReport.BackColor = System.Drawing.Color.Transparent
        Me.CBFitnessReport.Cursor = System.Windows.Forms.Cursors.Default
        Me.CBFitnessReport.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CBFitnessReport.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CBFitnessReport.Location = New System.Drawing.Point(10, 18)
        Me.CBFitnessReport.Name = "CBFitnessReport"
        Me.CBFitnessReport.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CBFitnessReport.Size = New System.Drawing.Size(178, 20)
        Me.CBFitnessReport.TabIndex = 0
        Me.CBFitnessReport.Tag = "RPSummary"
        Me.CBFitnessReport.Text = "Client Fitness Summary"
        Me.CBFitnessReport.UseVisualStyleBackColor = False
        '
        'CBWorkoutBlankReport
        '
        Me.CBWorkoutBlankReport.BackColor = System.Drawing.Color.Transparent
        Me.CBWorkoutBlankReport.Cursor = System.Windows.Forms.Cursors.Default
        Me.CBWorkoutBlankReport.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CBWorkoutBlankReport.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CBWorkoutBlankReport.Location = New System.Drawing.Point(206, 44)
        Me.CBWorkoutBlankReport.Name = "CBWorkoutBlankReport"
        Me.CBWorkoutBlankReport.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CBWorkoutBlankReport.Size = New System.Drawing.Size(152, 20)
        Me.CBWorkoutBlankReport.TabIndex = 5
        Me.CBWorkoutBlankReport.Tag = "RPExerciseGridBlank"
        Me.CBWorkoutBlankReport.Text = "Workout Grid (Blank)"
        Me.CBWorkoutBlankReport.UseVisualStyleBackColor = False
        '
        'CBBarReport
        '
        Me.CBBarReport.BackColor = System.Drawing.Color.Transparent
        Me.CBBarReport.Cursor = System.Windows.Forms.Cursors.Default
        Me.CBBarReport.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CBBarReport.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CBBarReport.Location = New System.Drawing.Point(364, 44)
        Me.CBBarReport.Name = "CBBarReport"
        Me.CBBarReport.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CBBarReport.Size = New System.Drawing.Size(159, 20)
        Me.CBBarReport.TabIndex = 6
        Me.CBBarReport.Tag = "RPExercisesB"
        Me.CBBarReport.Text = "Exercise Results (Bar)"
        Me.CBBarReport.UseVisualStyleBackColor = False
        '
        'CBLineReport
        '
        Me.CBLineReport.BackColor = System.Drawing.Color.Transparent
        Me.CBLineReport.Cursor = System.Windows.Forms.Cursors.Default
        Me.CBLineReport.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CBLineReport.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CBLineReport.Location = New System.Drawing.Point(529, 44)
        Me.CBLineReport.Name = "CBLineReport"
        Me.CBLineReport.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CBLineReport.Size = New System.Drawing.Size(176, 20)
        Me.CBLineReport.TabIndex = 7
        Me.CBLineReport.Tag = "RPExercisesL"
        Me.CBLineReport.Text = "Exercise Results (Line)"
        Me.CBLineReport.UseVisualStyleBackColor = False
        '
        'GBookReports
        '
        Me.GBookReports.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.GBookReports.BackColor = System.Drawing.Color.Transparent
        Me.GBookReports.Controls.Add(Me.CBNutritionalSummaryReport)
        Me.GBookReports.Controls.Add(Me.CBPhysiologicReport)
        Me.GBookReports.Controls.Add(Me.CBSummaryReport)
        Me.GBookReports.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GBookReports.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GBookReports.Location = New System.Drawing.Point(300, 157)
        Me.GBookReports.Name = "GBookReports"
        Me.GBookReports.Padding = New System.Windows.Forms.Padding(0)
        Me.GBookReports.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.GBookReports.Size = New System.Drawing.Size(205, 101)
        Me.GBookReports.TabIndex = 3
        Me.GBookReports.TabStop = False
        Me.GBookReports.Text = "Booklets:"
        '
        'CBNutritionalSummaryReport
        '
        Me.CBNutritionalSummaryReport.BackColor = System.Drawing.Color.Transparent
        Me.CBNutritionalSummaryReport.Cursor = System.Windows.Forms.Cursors.Default
        Me.CBNutritionalSummaryReport.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CBNutritionalSummaryReport.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CBNutritionalSummaryReport.Location = New System.Drawing.Point(10, 71)
        Me.CBNutritionalSummaryReport.Name = "CBNutritionalSummaryReport"
        Me.CBNutritionalSummaryReport.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CBNutritionalSummaryReport.Size = New System.Drawing.Size(173, 20)
        Me.CBNutritionalSummaryReport.TabIndex = 2
        Me.CBNutritionalSummaryReport.Tag = "NutritionSummary"
        Me.CBNutritionalSummaryReport.Text = "Nutritional Summary"
        Me.CBNutritionalSummaryReport.UseVisualStyleBackColor = False
        '
        'CBPhysiologicReport
        '
        Me.CBPhysiologicReport.BackColor = System.Drawing.Color.Transparent
        Me.CBPhysiologicReport.Cursor = System.Windows.Forms.Cursors.Default
        Me.CBPhysiologicReport.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CBPhysiologicReport.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CBPhysiologicReport.Location = New System.Drawing.Point(10, 44)
        Me.CBPhysiologicReport.Name = "CBPhysiologicReport"
        Me.CBPhysiologicReport.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CBPhysiologicReport.Size = New System.Drawing.Size(159, 20)
        Me.CBPhysiologicReport.TabIndex = 1
        Me.CBPhysiologicReport.Tag = "PhysioSummary"
        Me.CBPhysiologicReport.Text = "Physiologic Summary"
        Me.CBPhysiologicReport.UseVisualStyleBackColor = False
        '
        'CBSummaryReport
        '
        Me.CBSummaryReport.BackColor = System.Drawing.Color.Transparent
        Me.CBSummaryReport.Cursor = System.Windows.Forms.Cursors.Default
        Me.CBSummaryReport.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CBSummaryReport.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CBSummaryReport.Location = New System.Drawing.Point(10, 18)
        Me.CBSummaryReport.Name = "CBSummaryReport"
        Me.CBSummaryReport.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CBSummaryReport.Size = New System.Drawing.Size(152, 20)
        Me.CBSummaryReport.TabIndex = 0
        Me.CBSummaryReport.Tag = "FitnessSummary"
        Me.CBSummaryReport.Text = "Fitness Summary"
        Me.CBSummaryReport.UseVisualStyleBackColor = False
        '
        'TPNutritionReports
        '
        Me.TPNutritionReports.Controls.Add(Me.GHistoryReport)
        Me.TPNutritionReports.Controls.Add(Me.GMPReports)
        Me.TPNutritionReports.Controls.Add(Me.GNutrReport)
        Me.TPNutritionReports.Location = New System.Drawing.Point(-10000, -10000)
        Me.TPNutritionReports.Name = "TPNutritionReports"
        Me.TPNutritionReports.Size = New System.Drawing.Size(757, 383)
        '
        'GHistoryReport
        '
        Me.GHistoryReport.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.GHistoryReport.BackColor = System.Drawing.Color.Transparent
        Me.GHistoryReport.Controls.Add(Me.CBHistoryMPMicro)
        Me.GHistoryReport.Controls.Add(Me.CBHistoryExcessesReport)
        Me.GHistoryReport.Controls.Add(Me.CBHistoryDeficienciesReport)
        Me.GHistoryReport.Controls.Add(Me.CBHistoryDetailReport)
        Me.GHistoryReport.Controls.Add(Me.CBHistoryMPReport)
        Me.GHistoryReport.Controls.Add(Me.CBHistoryMPInfoReport)
        Me.GHistoryReport.Controls.Add(Me.CBHistoryRecipesReport)
        Me.GHistoryReport.Controls.Add(Me.CBHistoryShoppingReport)
        Me.GHistoryReport.Controls.Add(Me.CBHistoryMPSummaryReport)
        Me.GHistoryReport.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GHistoryReport.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GHistoryReport.Location = New System.Drawing.Point(7, 52)
        Me.GHistoryReport.Name = "GHistoryReport"
        Me.GHistoryReport.Padding = New System.Windows.Forms.Padding(0)
        Me.GHistoryReport.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.GHistoryReport.Size = New System.Drawing.Size(738, 101)
        Me.GHistoryReport.TabIndex = 1
        Me.GHistoryReport.TabStop = False
        Me.GHistoryReport.Text = "Nutrition Reports - Diet History (Most Recent):"
        '
        'CBHistoryMPMicro
        '
        Me.CBHistoryMPMicro.BackColor = System.Drawing.Color.Transparent
        Me.CBHistoryMPMicro.Cursor = System.Windows.Forms.Cursors.Default
        Me.CBHistoryMPMicro.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CBHistoryMPMicro.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CBHistoryMPMicro.Location = New System.Drawing.Point(486, 16)
        Me.CBHistoryMPMicro.Name = "CBHistoryMPMicro"
        Me.CBHistoryMPMicro.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CBHistoryMPMicro.Size = New System.Drawing.Size(249, 20)
        Me.CBHistoryMPMicro.TabIndex = 3
        Me.CBHistoryMPMicro.Tag = "RPNutPlanDetail"
        Me.CBHistoryMPMicro.Text = "Meal Plan w/ Micro Nutrient Detail"
        Me.CBHistoryMPMicro.UseVisualStyleBackColor = False
        '
        'CBHistoryExcessesReport
        '
        Me.CBHistoryExcessesReport.BackColor = System.Drawing.Color.Transparent
        Me.CBHistoryExcessesReport.Cursor = System.Windows.Forms.Cursors.Default
        Me.CBHistoryExcessesReport.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CBHistoryExcessesReport.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CBHistoryExcessesReport.Location = New System.Drawing.Point(486, 42)
        Me.CBHistoryExcessesReport.Name = "CBHistoryExcessesReport"
        Me.CBHistoryExcessesReport.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CBHistoryExcessesReport.Size = New System.Drawing.Size(162, 20)
        Me.CBHistoryExcessesReport.TabIndex = 7
        Me.CBHistoryExcessesReport.Tag = "RPNutExcess"
        Me.CBHistoryExcessesReport.Text = "Nutritional Excesses"
        Me.CBHistoryExcessesReport.UseVisualStyleBackColor = False
        '
        'CBHistoryDeficienciesReport
        '
        Me.CBHistoryDeficienciesReport.BackColor = System.Drawing.Color.Transparent
        Me.CBHistoryDeficienciesReport.Cursor = System.Windows.Forms.Cursors.Default
        Me.CBHistoryDeficienciesReport.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CBHistoryDeficienciesReport.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CBHistoryDeficienciesReport.Location = New System.Drawing.Point(10, 70)
        Me.CBHistoryDeficienciesReport.Name = "CBHistoryDeficienciesReport"
        Me.CBHistoryDeficienciesReport.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CBHistoryDeficienciesReport.Size = New System.Drawing.Size(163, 20)
        Me.CBHistoryDeficienciesReport.TabIndex = 8
        Me.CBHistoryDeficienciesReport.Tag = "RPNutDef"
        Me.CBHistoryDeficienciesReport.Text = "Nutritional Deficiencies"
        Me.CBHistoryDeficienciesReport.UseVisualStyleBackColor = False
        '
        'CBHistoryDetailReport
        '
        Me.CBHistoryDetailReport.BackColor = System.Drawing.Color.Transparent
        Me.CBHistoryDetailReport.Cursor = System.Windows.Forms.Cursors.Default
        Me.CBHistoryDetailReport.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CBHistoryDetailReport.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CBHistoryDetailReport.Location = New System.Drawing.Point(300, 42)
        Me.CBHistoryDetailReport.Name = "CBHistoryDetailReport"
        Me.CBHistoryDetailReport.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CBHistoryDetailReport.Size = New System.Drawing.Size(126, 20)
        Me.CBHistoryDetailReport.TabIndex = 6
        Me.CBHistoryDetailReport.Tag = "RPNutDetail"
        Me.CBHistoryDetailReport.Text = "Nutritional Detail"
        Me.CBHistoryDetailReport.UseVisualStyleBackColor = False
        '
        'CBHistoryMPReport
        '
        Me.CBHistoryMPReport.BackColor = System.Drawing.Color.Transparent
        Me.CBHistoryMPReport.Cursor = System.Windows.Forms.Cursors.Default
        Me.CBHistoryMPReport.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CBHistoryMPReport.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CBHistoryMPReport.Location = New System.Drawing.Point(178, 18)
        Me.CBHistoryMPReport.Name = "CBHistoryMPReport"
        Me.CBHistoryMPReport.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CBHistoryMPReport.Size = New System.Drawing.Size(95, 20)
        Me.CBHistoryMPReport.TabIndex = 1
        Me.CBHistoryMPReport.Tag = "RPNutPlan"
        Me.CBHistoryMPReport.Text = "Meal Plan"
        Me.CBHistoryMPReport.UseVisualStyleBackColor = False
        '
        'CBHistoryMPInfoReport
        '
        Me.CBHistoryMPInfoReport.BackColor = System.Drawing.Color.Transparent
        Me.CBHistoryMPInfoReport.Cursor = System.Windows.Forms.Cursors.Default
        Me.CBHistoryMPInfoReport.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CBHistoryMPInfoReport.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CBHistoryMPInfoReport.Location = New System.Drawing.Point(300, 16)
        Me.CBHistoryMPInfoReport.Name = "CBHistoryMPInfoReport"
        Me.CBHistoryMPInfoReport.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CBHistoryMPInfoReport.Size = New System.Drawing.Size(186, 20)
        Me.CBHistoryMPInfoReport.TabIndex = 2
        Me.CBHistoryMPInfoReport.Tag = "RPNutPlanDetail"
        Me.CBHistoryMPInfoReport.Text = "Meal Plan w/ Nutrient Info."
        Me.CBHistoryMPInfoReport.UseVisualStyleBackColor = False
        '
        'CBHistoryRecipesReport
        '
        Me.CBHistoryRecipesReport.BackColor = System.Drawing.Color.Transparent
        Me.CBHistoryRecipesReport.Cursor = System.Windows.Forms.Cursors.Default
        Me.CBHistoryRecipesReport.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CBHistoryRecipesReport.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CBHistoryRecipesReport.Location = New System.Drawing.Point(10, 44)
        Me.CBHistoryRecipesReport.Name = "CBHistoryRecipesReport"
        Me.CBHistoryRecipesReport.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CBHistoryRecipesReport.Size = New System.Drawing.Size(119, 20)
        Me.CBHistoryRecipesReport.TabIndex = 4
        Me.CBHistoryRecipesReport.Tag = "RPNutEntree"
        Me.CBHistoryRecipesReport.Text = "Recipes"
        Me.CBHistoryRecipesReport.UseVisualStyleBackColor = False
        '
        'CBHistoryShoppingReport
        '
        Me.CBHistoryShoppingReport.BackColor = System.Drawing.Color.Transparent
        Me.CBHistoryShoppingReport.Cursor = System.Windows.Forms.Cursors.Default
        Me.CBHistoryShoppingReport.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CBHistoryShoppingReport.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CBHistoryShoppingReport.Location = New System.Drawing.Point(178, 44)
        Me.CBHistoryShoppingReport.Name = "CBHistoryShoppingReport"
        Me.CBHistoryShoppingReport.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CBHistoryShoppingReport.Size = New System.Drawing.Size(106, 20)
        Me.CBHistoryShoppingReport.TabIndex = 5
        Me.CBHistoryShoppingReport.Tag = "RPNutList"
        Me.CBHistoryShoppingReport.Text = "Shopping List"
        Me.CBHistoryShoppingReport.UseVisualStyleBackColor = False
        '
        'CBHistoryMPSummaryReport
        '
        Me.CBHistoryMPSummaryReport.BackColor = System.Drawing.Color.Transparent
        Me.CBHistoryMPSummaryReport.Cursor = System.Windows.Forms.Cursors.Default
        Me.CBHistoryMPSummaryReport.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CBHistoryMPSummaryReport.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CBHistoryMPSummaryReport.Location = New System.Drawing.Point(10, 18)
        Me.CBHistoryMPSummaryReport.Name = "CBHistoryMPSummaryReport"
        Me.CBHistoryMPSummaryReport.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CBHistoryMPSummaryReport.Size = New System.Drawing.Size(152, 20)
        Me.CBHistoryMPSummaryReport.TabIndex = 0
        Me.CBHistoryMPSummaryReport.Tag = "RPNutPlanSummary"
        Me.CBHistoryMPSummaryReport.Text = "Meal Plan Summary"
        Me.CBHistoryMPSummaryReport.UseVisualStyleBackColor = False
        '
        'GMPReports
        '
        Me.GMPReports.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.GMPReports.BackColor = System.Drawing.Color.Transparent
        Me.GMPReports.Controls.Add(Me.CBMPMicroNutr)
        Me.GMPReports.Controls.Add(Me.CBDeficienciesReport)
        Me.GMPReports.Controls.Add(Me.CBShoppingReport)
        Me.GMPReports.Controls.Add(Me.CBRecipesReport)
        Me.GMPReports.Controls.Add(Me.CBMPNutrReport)
        Me.GMPReports.Controls.Add(Me.CBMPReport)
        Me.GMPReports.Controls.Add(Me.CBNutrReport)
        Me.GMPReports.Controls.Add(Me.CBExcessesReport)
        Me.GMPReports.Controls.Add(Me.CBMPSummaryReport)
        Me.GMPReports.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GMPReports.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GMPReports.Location = New System.Drawing.Point(7, 159)
        Me.GMPReports.Name = "GMPReports"
        Me.GMPReports.Padding = New System.Windows.Forms.Padding(0)
        Me.GMPReports.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.GMPReports.Size = New System.Drawing.Size(738, 101)
        Me.GMPReports.TabIndex = 2
        Me.GMPReports.TabStop = False
        Me.GMPReports.Text = "Nutrition Reports - Meal Plan (Most Recent):"
        '
        'CBMPMicroNutr
        '
        Me.CBMPMicroNutr.BackColor = System.Drawing.Color.Transparent
        Me.CBMPMicroNutr.Cursor = System.Windows.Forms.Cursors.Default
        Me.CBMPMicroNutr.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CBMPMicroNutr.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CBMPMicroNutr.Location = New System.Drawing.Point(486, 18)
        Me.CBMPMicroNutr.Name = "CBMPMicroNutr"
        Me.CBMPMicroNutr.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CBMPMicroNutr.Size = New System.Drawing.Size(236, 20)
        Me.CBMPMicroNutr.TabIndex = 3
        Me.CBMPMicroNutr.Tag = "RPNutPlanDetail"
        Me.CBMPMicroNutr.Text = "Meal Plan w/ Micro Nutrient Detail"
        Me.CBMPMicroNutr.UseVisualStyleBackColor = False
        '
        'CBDeficienciesReport
        '
        Me.CBDeficienciesReport.BackColor = System.Drawing.Color.Transparent
        Me.CBDeficienciesReport.Cursor = System.Windows.Forms.Cursors.Default
        Me.CBDeficienciesReport.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CBDeficienciesReport.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CBDeficienciesReport.Location = New System.Drawing.Point(10, 70)
        Me.CBDeficienciesReport.Name = "CBDeficienciesReport"
        Me.CBDeficienciesReport.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CBDeficienciesReport.Size = New System.Drawing.Size(166, 20)
        Me.CBDeficienciesReport.TabIndex = 8
        Me.CBDeficienciesReport.Tag = "RPNutDef"
        Me.CBDeficienciesReport.Text = "Nutritional Deficiencies"
        Me.CBDeficienciesReport.UseVisualStyleBackColor = False
        '
        'CBShoppingReport
        '
        Me.CBShoppingReport.BackColor = System.Drawing.Color.Transparent
        Me.CBShoppingReport.Cursor = System.Windows.Forms.Cursors.Default
        Me.CBShoppingReport.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CBShoppingReport.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CBShoppingReport.Location = New System.Drawing.Point(178, 44)
        Me.CBShoppingReport.Name = "CBShoppingReport"
        Me.CBShoppingReport.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CBShoppingReport.Size = New System.Drawing.Size(114, 20)
        Me.CBShoppingReport.TabIndex = 5
        Me.CBShoppingReport.Tag = "RPNutList"
        Me.CBShoppingReport.Text = "Shopping List"
        Me.CBShoppingReport.UseVisualStyleBackColor = False
        '
        'CBRecipesReport
        '
        Me.CBRecipesReport.BackColor = System.Drawing.Color.Transparent
        Me.CBRecipesReport.Cursor = System.Windows.Forms.Cursors.Default
        Me.CBRecipesReport.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CBRecipesReport.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CBRecipesReport.Location = New System.Drawing.Point(10, 44)
        Me.CBRecipesReport.Name = "CBRecipesReport"
        Me.CBRecipesReport.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CBRecipesReport.Size = New System.Drawing.Size(117, 20)
        Me.CBRecipesReport.TabIndex = 4
        Me.CBRecipesReport.Tag = "RPNutEntree"
        Me.CBRecipesReport.Text = "Recipes"
        Me.CBRecipesReport.UseVisualStyleBackColor = False
        '
        'CBMPNutrReport
        '
        Me.CBMPNutrReport.BackColor = System.Drawing.Color.Transparent
        Me.CBMPNutrReport.Cursor = System.Windows.Forms.Cursors.Default
        Me.CBMPNutrReport.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CBMPNutrReport.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CBMPNutrReport.Location = New System.Drawing.Point(300, 18)
        Me.CBMPNutrReport.Name = "CBMPNutrReport"
        Me.CBMPNutrReport.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CBMPNutrReport.Size = New System.Drawing.Size(185, 20)
        Me.CBMPNutrReport.TabIndex = 2
        Me.CBMPNutrReport.Tag = "RPNutPlanDetail"
        Me.CBMPNutrReport.Text = "Meal Plan w/ Nutrient Info."
        Me.CBMPNutrReport.UseVisualStyleBackColor = False
        '
        'CBMPReport
        '
        Me.CBMPReport.BackColor = System.Drawing.Color.Transparent
        Me.CBMPReport.Cursor = System.Windows.Forms.Cursors.Default
        Me.CBMPReport.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CBMPReport.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CBMPReport.Location = New System.Drawing.Point(178, 18)
        Me.CBMPReport.Name = "CBMPReport"
        Me.CBMPReport.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CBMPReport.Size = New System.Drawing.Size(94, 20)
        Me.CBMPReport.TabIndex = 1
        Me.CBMPReport.Tag = "RPNutPlan"
        Me.CBMPReport.Text = "Meal Plan"
        Me.CBMPReport.UseVisualStyleBackColor = False
        '
        'CBNutrReport
        '
        Me.CBNutrReport.BackColor = System.Drawing.Color.Transparent
        Me.CBNutrReport.Cursor = System.Windows.Forms.Cursors.Default
        Me.CBNutrReport.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CBNutrReport.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CBNutrReport.Location = New System.Drawing.Point(300, 44)
        Me.CBNutrReport.Name = "CBNutrReport"
        Me.CBNutrReport.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CBNutrReport.Size = New System.Drawing.Size(131, 20)
        Me.CBNutrReport.TabIndex = 6
        Me.CBNutrReport.Tag = "RPNutDetail"
        Me.CBNutrReport.Text = "Nutritional Detail"
        Me.CBNutrReport.UseVisualStyleBackColor = False
        '
        'CBExcessesReport
        '
        Me.CBExcessesReport.BackColor = System.Drawing.Color.Transparent
        Me.CBExcessesReport.Cursor = System.Windows.Forms.Cursors.Default
        Me.CBExcessesReport.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CBExcessesReport.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CBExcessesReport.Location = New System.Drawing.Point(486, 44)
        Me.CBExcessesReport.Name = "CBExcessesReport"
        Me.CBExcessesReport.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CBExcessesReport.Size = New System.Drawing.Size(172, 20)
        Me.CBExcessesReport.TabIndex = 7
        Me.CBExcessesReport.Tag = "RPNutExcess"
        Me.CBExcessesReport.Text = "Nutritional Excesses"
        Me.CBExcessesReport.UseVisualStyleBackColor = False
        '
        'CBMPSummaryReport
        '
        Me.CBMPSummaryReport.BackColor = System.Drawing.Color.Transparent
        Me.CBMPSummaryReport.Cursor = System.Windows.Forms.Cursors.Default
        Me.CBMPSummaryReport.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CBMPSummaryReport.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CBMPSummaryReport.Location = New System.Drawing.Point(10, 18)
        Me.CBMPSummaryReport.Name = "CBMPSummaryReport"
        Me.CBMPSummaryReport.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CBMPSummaryReport.Size = New System.Drawing.Size(152, 20)
        Me.CBMPSummaryReport.TabIndex = 0
        Me.CBMPSummaryReport.Tag = "RPNutPlanSummary"
        Me.CBMPSummaryReport.Text = "Meal Plan Summary"
        Me.CBMPSummaryReport.UseVisualStyleBackColor = False
        '
        'GNutrReport
        '
        Me.GNutrReport.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.GNutrReport.BackColor = System.Drawing.Color.Transparent
        Me.GNutrReport.Controls.Add(Me.CBClientActivity)
        Me.GNutrReport.Controls.Add(Me.CBNutrSummaryReport)
        Me.GNutrReport.Controls.Add(Me.CBCaloriesReport)
        Me.GNutrReport.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GNutrReport.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GNutrReport.Location = New System.Drawing.Point(7, 3)
        Me.GNutrReport.Name = "GNutrReport"
        Me.GNutrReport.Padding = New System.Windows.Forms.Padding(0)
        Me.GNutrReport.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.GNutrReport.Size = New System.Drawing.Size(738, 43)
        Me.GNutrReport.TabIndex = 0
        Me.GNutrReport.TabStop = False
        Me.GNutrReport.Text = "Nutrition Reports:"
        '
        'CBClientActivity
        '
        Me.CBClientActivity.BackColor = System.Drawing.Color.Transparent
        Me.CBClientActivity.Cursor = System.Windows.Forms.Cursors.Default
    End Sub
End Class
