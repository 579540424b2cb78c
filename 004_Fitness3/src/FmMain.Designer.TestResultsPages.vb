Partial Public Class FmMain
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart8()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FmMain))
        Dim GradientEffect15 As Infragistics.UltraChart.Resources.Appearance.GradientEffect = New Infragistics.UltraChart.Resources.Appearance.GradientEffect
        Dim PaintElement4 As Infragistics.UltraChart.Resources.Appearance.PaintElement = New Infragistics.UltraChart.Resources.Appearance.PaintElement
        Dim GradientEffect16 As Infragistics.UltraChart.Resources.Appearance.GradientEffect = New Infragistics.UltraChart.Resources.Appearance.GradientEffect
        Dim Appearance158 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance159 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance160 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance161 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance162 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance163 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance164 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance165 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance166 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance167 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance168 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance169 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance170 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim PaintElement5 As Infragistics.UltraChart.Resources.Appearance.PaintElement = New Infragistics.UltraChart.Resources.Appearance.PaintElement
        '
        'ChWeight
        '
        Me.ChWeight.Axis.Z2.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.ChWeight.Axis.Z2.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ChWeight.Axis.Z2.MajorGridLines.Visible = True
        Me.ChWeight.Axis.Z2.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.ChWeight.Axis.Z2.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.ChWeight.Axis.Z2.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ChWeight.Axis.Z2.MinorGridLines.Visible = False
        Me.ChWeight.Axis.Z2.TickmarkStyle = Infragistics.UltraChart.Shared.Styles.AxisTickStyle.Smart
        Me.ChWeight.Axis.Z2.Visible = False
        Me.ChWeight.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.ChWeight.ColorModel.AlphaLevel = CType(150, Byte)
        Me.ChWeight.ColorModel.ColorBegin = System.Drawing.Color.Pink
        Me.ChWeight.ColorModel.ColorEnd = System.Drawing.Color.DarkRed
        Me.ChWeight.ColorModel.ModelStyle = Infragistics.UltraChart.Shared.Styles.ColorModels.CustomLinear
        Me.ChWeight.Effects.Effects.Add(GradientEffect15)
        Me.ChWeight.Location = New System.Drawing.Point(3, 3)
        Me.ChWeight.Name = "ChWeight"
        Me.ChWeight.Size = New System.Drawing.Size(746, 411)
        Me.ChWeight.TabIndex = 1
        Me.ChWeight.Tooltips.HighlightFillColor = System.Drawing.Color.DimGray
        Me.ChWeight.Tooltips.HighlightOutlineColor = System.Drawing.Color.DarkGray
        '
        'UltraTabPageControl18
        '
        Me.UltraTabPageControl18.Location = New System.Drawing.Point(2, 21)
        Me.UltraTabPageControl18.Name = "UltraTabPageControl18"
        Me.UltraTabPageControl18.Size = New System.Drawing.Size(450, 0)
        '
        'UltraTabPageControl19
        '
        Me.UltraTabPageControl19.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl19.Name = "UltraTabPageControl19"
        Me.UltraTabPageControl19.Size = New System.Drawing.Size(450, 0)
        '
        'UltraTabPageControl20
        '
        Me.UltraTabPageControl20.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl20.Name = "UltraTabPageControl20"
        Me.UltraTabPageControl20.Size = New System.Drawing.Size(450, 0)
        '
        'UltraTabPageControl21
        '
        Me.UltraTabPageControl21.Location = New System.Drawing.Point(2, 21)
        Me.UltraTabPageControl21.Name = "UltraTabPageControl21"
        Me.UltraTabPageControl21.Size = New System.Drawing.Size(421, 0)
        '
        'UltraTabPageControl22
        '
        Me.UltraTabPageControl22.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl22.Name = "UltraTabPageControl22"
        Me.UltraTabPageControl22.Size = New System.Drawing.Size(421, 0)
        '
        'UltraTabPageControl23
        '
        Me.UltraTabPageControl23.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl23.Name = "UltraTabPageControl23"
        Me.UltraTabPageControl23.Size = New System.Drawing.Size(421, 0)
        '
        'CHNorms
        '
        Me.CHNorms.AutoScroll = True
        Me.CHNorms.Controls.Add(Me.LNorm)
        Me.CHNorms.Controls.Add(Me.ChNorm)
        Me.CHNorms.Location = New System.Drawing.Point(24, 2)
        Me.CHNorms.Name = "CHNorms"
        Me.CHNorms.Size = New System.Drawing.Size(757, 379)
        '
        'LNorm
        '
        Me.LNorm.BackColor = System.Drawing.Color.Transparent
        Me.LNorm.Cursor = System.Windows.Forms.Cursors.Default
        Me.LNorm.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LNorm.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LNorm.Location = New System.Drawing.Point(3, 271)
        Me.LNorm.Name = "LNorm"
        Me.LNorm.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LNorm.Size = New System.Drawing.Size(708, 19)
        Me.LNorm.TabIndex = 25
        Me.LNorm.Text = "Only Tests with normative values will be shown on the above chart.  See below for " & _
            "full test details."
        '
        'ChNorm
        '
        Me.ChNorm.ChartType = Infragistics.UltraChart.Shared.Styles.ChartType.StackBarChart
        Me.ChNorm.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ChNorm.Axis.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(220, Byte), Integer))
        PaintElement4.ElementType = Infragistics.UltraChart.Shared.Styles.PaintElementType.None
        PaintElement4.Fill = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.ChNorm.Axis.PE = PaintElement4
        Me.ChNorm.Axis.X.Labels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.ChNorm.Axis.X.Labels.FontColor = System.Drawing.Color.DimGray
        Me.ChNorm.Axis.X.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ChNorm.Axis.X.Labels.ItemFormatString = "<ITEM_LABEL>"
        Me.ChNorm.Axis.X.Labels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.ChNorm.Axis.X.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.Horizontal
        Me.ChNorm.Axis.X.Labels.SeriesLabels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.ChNorm.Axis.X.Labels.SeriesLabels.FontColor = System.Drawing.Color.DimGray
        Me.ChNorm.Axis.X.Labels.SeriesLabels.FormatString = ""
        Me.ChNorm.Axis.X.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ChNorm.Axis.X.Labels.SeriesLabels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.ChNorm.Axis.X.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.Horizontal
        Me.ChNorm.Axis.X.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ChNorm.Axis.X.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ChNorm.Axis.X.LineThickness = 1
        Me.ChNorm.Axis.X.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.ChNorm.Axis.X.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.ChNorm.Axis.X.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ChNorm.Axis.X.MajorGridLines.Visible = True
        Me.ChNorm.Axis.X.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.ChNorm.Axis.X.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.ChNorm.Axis.X.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ChNorm.Axis.X.MinorGridLines.Visible = False
        Me.ChNorm.Axis.X.TickmarkStyle = Infragistics.UltraChart.Shared.Styles.AxisTickStyle.Smart
        Me.ChNorm.Axis.X.Visible = True
        Me.ChNorm.Axis.X2.Labels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.ChNorm.Axis.X2.Labels.FontColor = System.Drawing.Color.Gray
        Me.ChNorm.Axis.X2.Labels.HorizontalAlign = System.Drawing.StringAlignment.Far
        Me.ChNorm.Axis.X2.Labels.ItemFormatString = "<ITEM_LABEL>"
        Me.ChNorm.Axis.X2.Labels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.ChNorm.Axis.X2.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.Horizontal
        Me.ChNorm.Axis.X2.Labels.SeriesLabels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.ChNorm.Axis.X2.Labels.SeriesLabels.FontColor = System.Drawing.Color.Gray
        Me.ChNorm.Axis.X2.Labels.SeriesLabels.FormatString = ""
        Me.ChNorm.Axis.X2.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Far
        Me.ChNorm.Axis.X2.Labels.SeriesLabels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.ChNorm.Axis.X2.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.Horizontal
        Me.ChNorm.Axis.X2.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ChNorm.Axis.X2.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ChNorm.Axis.X2.Labels.Visible = False
        Me.ChNorm.Axis.X2.LineThickness = 1
        Me.ChNorm.Axis.X2.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.ChNorm.Axis.X2.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.ChNorm.Axis.X2.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ChNorm.Axis.X2.MajorGridLines.Visible = True
        Me.ChNorm.Axis.X2.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.ChNorm.Axis.X2.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.ChNorm.Axis.X2.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ChNorm.Axis.X2.MinorGridLines.Visible = False
        Me.ChNorm.Axis.X2.TickmarkStyle = Infragistics.UltraChart.Shared.Styles.AxisTickStyle.Smart
        Me.ChNorm.Axis.X2.Visible = False
        Me.ChNorm.Axis.Y.Labels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.ChNorm.Axis.Y.Labels.FontColor = System.Drawing.Color.DimGray
        Me.ChNorm.Axis.Y.Labels.HorizontalAlign = System.Drawing.StringAlignment.Far
        Me.ChNorm.Axis.Y.Labels.ItemFormatString = "<DATA_VALUE:00.##>"
        Me.ChNorm.Axis.Y.Labels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.ChNorm.Axis.Y.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.ChNorm.Axis.Y.Labels.SeriesLabels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.ChNorm.Axis.Y.Labels.SeriesLabels.FontColor = System.Drawing.Color.DimGray
        Me.ChNorm.Axis.Y.Labels.SeriesLabels.FormatString = ""
        Me.ChNorm.Axis.Y.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Far
        Me.ChNorm.Axis.Y.Labels.SeriesLabels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.ChNorm.Axis.Y.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.ChNorm.Axis.Y.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ChNorm.Axis.Y.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ChNorm.Axis.Y.LineThickness = 1
        Me.ChNorm.Axis.Y.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.ChNorm.Axis.Y.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.ChNorm.Axis.Y.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ChNorm.Axis.Y.MajorGridLines.Visible = True
        Me.ChNorm.Axis.Y.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.ChNorm.Axis.Y.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.ChNorm.Axis.Y.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ChNorm.Axis.Y.MinorGridLines.Visible = False
        Me.ChNorm.Axis.Y.TickmarkInterval = 10
        Me.ChNorm.Axis.Y.TickmarkStyle = Infragistics.UltraChart.Shared.Styles.AxisTickStyle.Smart
        Me.ChNorm.Axis.Y.Visible = True
        Me.ChNorm.Axis.Y2.Labels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.ChNorm.Axis.Y2.Labels.FontColor = System.Drawing.Color.Gray
        Me.ChNorm.Axis.Y2.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ChNorm.Axis.Y2.Labels.ItemFormatString = "<DATA_VALUE:00.##>"
        Me.ChNorm.Axis.Y2.Labels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.ChNorm.Axis.Y2.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.ChNorm.Axis.Y2.Labels.SeriesLabels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.ChNorm.Axis.Y2.Labels.SeriesLabels.FontColor = System.Drawing.Color.Gray
        Me.ChNorm.Axis.Y2.Labels.SeriesLabels.FormatString = ""
        Me.ChNorm.Axis.Y2.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ChNorm.Axis.Y2.Labels.SeriesLabels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.ChNorm.Axis.Y2.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.ChNorm.Axis.Y2.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ChNorm.Axis.Y2.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ChNorm.Axis.Y2.Labels.Visible = False
        Me.ChNorm.Axis.Y2.LineThickness = 1
        Me.ChNorm.Axis.Y2.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.ChNorm.Axis.Y2.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.ChNorm.Axis.Y2.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ChNorm.Axis.Y2.MajorGridLines.Visible = True
        Me.ChNorm.Axis.Y2.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.ChNorm.Axis.Y2.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.ChNorm.Axis.Y2.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ChNorm.Axis.Y2.MinorGridLines.Visible = False
        Me.ChNorm.Axis.Y2.TickmarkInterval = 10
        Me.ChNorm.Axis.Y2.TickmarkStyle = Infragistics.UltraChart.Shared.Styles.AxisTickStyle.Smart
        Me.ChNorm.Axis.Y2.Visible = False
        Me.ChNorm.Axis.Z.Labels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.ChNorm.Axis.Z.Labels.FontColor = System.Drawing.Color.DimGray
        Me.ChNorm.Axis.Z.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ChNorm.Axis.Z.Labels.ItemFormatString = ""
        Me.ChNorm.Axis.Z.Labels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.ChNorm.Axis.Z.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.ChNorm.Axis.Z.Labels.SeriesLabels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.ChNorm.Axis.Z.Labels.SeriesLabels.FontColor = System.Drawing.Color.DimGray
        Me.ChNorm.Axis.Z.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ChNorm.Axis.Z.Labels.SeriesLabels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.ChNorm.Axis.Z.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.ChNorm.Axis.Z.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ChNorm.Axis.Z.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ChNorm.Axis.Z.LineThickness = 1
        Me.ChNorm.Axis.Z.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.ChNorm.Axis.Z.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.ChNorm.Axis.Z.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ChNorm.Axis.Z.MajorGridLines.Visible = True
        Me.ChNorm.Axis.Z.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.ChNorm.Axis.Z.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.ChNorm.Axis.Z.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ChNorm.Axis.Z.MinorGridLines.Visible = False
        Me.ChNorm.Axis.Z.TickmarkStyle = Infragistics.UltraChart.Shared.Styles.AxisTickStyle.Smart
        Me.ChNorm.Axis.Z.Visible = False
        Me.ChNorm.Axis.Z2.Labels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.ChNorm.Axis.Z2.Labels.FontColor = System.Drawing.Color.Gray
        Me.ChNorm.Axis.Z2.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ChNorm.Axis.Z2.Labels.ItemFormatString = ""
        Me.ChNorm.Axis.Z2.Labels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.ChNorm.Axis.Z2.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.ChNorm.Axis.Z2.Labels.SeriesLabels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.ChNorm.Axis.Z2.Labels.SeriesLabels.FontColor = System.Drawing.Color.Gray
        Me.ChNorm.Axis.Z2.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ChNorm.Axis.Z2.Labels.SeriesLabels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.ChNorm.Axis.Z2.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.ChNorm.Axis.Z2.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ChNorm.Axis.Z2.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ChNorm.Axis.Z2.Labels.Visible = False
        Me.ChNorm.Axis.Z2.LineThickness = 1
        Me.ChNorm.Axis.Z2.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.ChNorm.Axis.Z2.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.ChNorm.Axis.Z2.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ChNorm.Axis.Z2.MajorGridLines.Visible = True
        Me.ChNorm.Axis.Z2.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.ChNorm.Axis.Z2.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.ChNorm.Axis.Z2.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ChNorm.Axis.Z2.MinorGridLines.Visible = False
        Me.ChNorm.Axis.Z2.TickmarkStyle = Infragistics.UltraChart.Shared.Styles.AxisTickStyle.Smart
        Me.ChNorm.Axis.Z2.Visible = False
        Me.ChNorm.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.ChNorm.Border.Thickness = 3
        Me.ChNorm.ColorModel.AlphaLevel = CType(150, Byte)
        Me.ChNorm.ColorModel.ColorBegin = System.Drawing.Color.Pink
        Me.ChNorm.ColorModel.ColorEnd = System.Drawing.Color.DarkRed
        Me.ChNorm.ColorModel.ModelStyle = Infragistics.UltraChart.Shared.Styles.ColorModels.CustomLinear
        Me.ChNorm.Effects.Effects.Add(GradientEffect16)
        Me.ChNorm.Location = New System.Drawing.Point(3, 3)
        Me.ChNorm.Name = "ChNorm"
        Me.ChNorm.Size = New System.Drawing.Size(746, 265)
        Me.ChNorm.TabIndex = 0
        Me.ChNorm.Tooltips.HighlightFillColor = System.Drawing.Color.DimGray
        Me.ChNorm.Tooltips.HighlightOutlineColor = System.Drawing.Color.DarkGray
        '
        'UltraTabPageControl29
        '
        Me.UltraTabPageControl29.Controls.Add(Me.CBTestGroup)
        Me.UltraTabPageControl29.Controls.Add(Me.GRTests)
        Me.UltraTabPageControl29.Controls.Add(Me._Frame_7)
        Me.UltraTabPageControl29.Controls.Add(Me.Picture2)
        Me.UltraTabPageControl29.Controls.Add(Me.Picture1)
        Me.UltraTabPageControl29.Controls.Add(Me._Label_11)
        Me.UltraTabPageControl29.Controls.Add(Me._Label_12)
        Me.UltraTabPageControl29.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl29.Name = "UltraTabPageControl29"
        Me.UltraTabPageControl29.Size = New System.Drawing.Size(757, 379)
        '
        'CBTestGroup
        '
        Me.CBTestGroup.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.CBTestGroup.AutoSize = True
        Me.CBTestGroup.BackColor = System.Drawing.Color.Transparent
        Me.CBTestGroup.Checked = True
        Me.CBTestGroup.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBTestGroup.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CBTestGroup.Location = New System.Drawing.Point(181, 319)
        Me.CBTestGroup.Name = "CBTestGroup"
        Me.CBTestGroup.Size = New System.Drawing.Size(159, 20)
        Me.CBTestGroup.TabIndex = 2
        Me.CBTestGroup.Text = "Group Tests Together"
        Me.CBTestGroup.UseVisualStyleBackColor = False
        '
        'GRTests
        '
        Me.GRTests.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance158.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Appearance158.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Appearance158.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.GRTests.DisplayLayout.Appearance = Appearance158
        Me.GRTests.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.GRTests.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.False
        Appearance159.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance159.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance159.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance159.BorderColor = System.Drawing.SystemColors.Window
        Me.GRTests.DisplayLayout.GroupByBox.Appearance = Appearance159
        Appearance160.ForeColor = System.Drawing.SystemColors.GrayText
        Me.GRTests.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance160
        Me.GRTests.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance161.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance161.BackColor2 = System.Drawing.SystemColors.Control
        Appearance161.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance161.ForeColor = System.Drawing.SystemColors.GrayText
        Me.GRTests.DisplayLayout.GroupByBox.PromptAppearance = Appearance161
        Me.GRTests.DisplayLayout.MaxColScrollRegions = 1
        Me.GRTests.DisplayLayout.MaxRowScrollRegions = 1
        Appearance162.BackColor = System.Drawing.SystemColors.Window
        Appearance162.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GRTests.DisplayLayout.Override.ActiveCellAppearance = Appearance162
        Appearance163.BackColor = System.Drawing.SystemColors.Highlight
        Appearance163.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.GRTests.DisplayLayout.Override.ActiveRowAppearance = Appearance163
        Me.GRTests.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.No
        Me.GRTests.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.False
        Me.GRTests.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.False
        Me.GRTests.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.GRTests.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance164.BackColor = System.Drawing.SystemColors.Window
        Me.GRTests.DisplayLayout.Override.CardAreaAppearance = Appearance164
        Appearance165.BorderColor = System.Drawing.Color.Silver
        Appearance165.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.GRTests.DisplayLayout.Override.CellAppearance = Appearance165
        Me.GRTests.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.GRTests.DisplayLayout.Override.CellPadding = 0
        Appearance166.BackColor = System.Drawing.SystemColors.Control
        Appearance166.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance166.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance166.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance166.BorderColor = System.Drawing.SystemColors.Window
        Me.GRTests.DisplayLayout.Override.GroupByRowAppearance = Appearance166
        Appearance167.BackColor = System.Drawing.Color.FromArgb(CType(CType(209, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(241, Byte), Integer))
        Appearance167.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(209, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(241, Byte), Integer))
        Appearance167.TextHAlignAsString = "Left"
        Me.GRTests.DisplayLayout.Override.HeaderAppearance = Appearance167
        Me.GRTests.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.GRTests.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance168.BackColor = System.Drawing.SystemColors.Window
        Appearance168.BorderColor = System.Drawing.Color.Silver
        Me.GRTests.DisplayLayout.Override.RowAppearance = Appearance168
        Appearance169.BackColor = System.Drawing.Color.FromArgb(CType(CType(209, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(241, Byte), Integer))
        Appearance169.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(209, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.GRTests.DisplayLayout.Override.RowSelectorAppearance = Appearance169
        Me.GRTests.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.True
        Me.GRTests.DisplayLayout.Override.SelectTypeCol = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.GRTests.DisplayLayout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.Single
        Appearance170.BackColor = System.Drawing.SystemColors.ControlLight
        Me.GRTests.DisplayLayout.Override.TemplateAddRowAppearance = Appearance170
        Me.GRTests.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.GRTests.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.GRTests.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GRTests.Location = New System.Drawing.Point(3, 3)
        Me.GRTests.Name = "GRTests"
        Me.GRTests.Size = New System.Drawing.Size(747, 310)
        Me.GRTests.TabIndex = 0
        Me.GRTests.Text = "UltraGrid7"
        '
        '_Frame_7
        '
        Me._Frame_7.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me._Frame_7.BackColor = System.Drawing.Color.Transparent
        Me._Frame_7.Controls.Add(Me.PBViewTest2)
        Me._Frame_7.Controls.Add(Me.PBDeleteTest)
        Me._Frame_7.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Frame_7.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Frame_7.Location = New System.Drawing.Point(7, 319)
        Me._Frame_7.Name = "_Frame_7"
        Me._Frame_7.Padding = New System.Windows.Forms.Padding(0)
        Me._Frame_7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Frame_7.Size = New System.Drawing.Size(168, 58)
        Me._Frame_7.TabIndex = 1
        Me._Frame_7.TabStop = False
        Me._Frame_7.Text = "Test Results:"
        '
        'PBViewTest2
        '
        Me.PBViewTest2.BackColor = System.Drawing.SystemColors.Control
        Me.PBViewTest2.BackgroundImage = My.Resources.Resources.view_edit_results_D
        Me.PBViewTest2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PBViewTest2.Cursor = System.Windows.Forms.Cursors.Default
        Me.PBViewTest2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PBViewTest2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PBViewTest2.Location = New System.Drawing.Point(8, 16)
        Me.PBViewTest2.Name = "PBViewTest2"
        Me.PBViewTest2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PBViewTest2.Size = New System.Drawing.Size(65, 34)
        Me.PBViewTest2.TabIndex = 0
        Me.PBViewTest2.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.PBViewTest2.UseVisualStyleBackColor = False
        '
        'PBDeleteTest
        '
        Me.PBDeleteTest.BackColor = System.Drawing.SystemColors.Control
        Me.PBDeleteTest.BackgroundImage = My.Resources.Resources.delete_results_D
        Me.PBDeleteTest.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PBDeleteTest.Cursor = System.Windows.Forms.Cursors.Default
        Me.PBDeleteTest.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PBDeleteTest.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PBDeleteTest.Location = New System.Drawing.Point(87, 16)
        Me.PBDeleteTest.Name = "PBDeleteTest"
        Me.PBDeleteTest.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PBDeleteTest.Size = New System.Drawing.Size(65, 34)
        Me.PBDeleteTest.TabIndex = 1
        Me.PBDeleteTest.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.PBDeleteTest.UseVisualStyleBackColor = False
        '
        'Picture2
        '
        Me.Picture2.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.Picture2.BackColor = System.Drawing.SystemColors.Control
        Me.Picture2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Picture2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Picture2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Picture2.Image = CType(resources.GetObject("Picture2.Image"), System.Drawing.Image)
        Me.Picture2.Location = New System.Drawing.Point(499, 319)
        Me.Picture2.Name = "Picture2"
        Me.Picture2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Picture2.Size = New System.Drawing.Size(15, 15)
        Me.Picture2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.Picture2.TabIndex = 23
        Me.Picture2.TabStop = False
        '
        'Picture1
        '
        Me.Picture1.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.Picture1.BackColor = System.Drawing.SystemColors.Control
        Me.Picture1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Picture1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Picture1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Picture1.Image = CType(resources.GetObject("Picture1.Image"), System.Drawing.Image)
        Me.Picture1.Location = New System.Drawing.Point(363, 319)
        Me.Picture1.Name = "Picture1"
        Me.Picture1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Picture1.Size = New System.Drawing.Size(15, 15)
        Me.Picture1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.Picture1.TabIndex = 268
        Me.Picture1.TabStop = False
        '
        '_Label_11
        '
        Me._Label_11.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me._Label_11.BackColor = System.Drawing.Color.Transparent
        Me._Label_11.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label_11.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label_11.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label_11.Location = New System.Drawing.Point(381, 316)
        Me._Label_11.Name = "_Label_11"
        Me._Label_11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label_11.Size = New System.Drawing.Size(116, 18)
        Me._Label_11.TabIndex = 271
        Me._Label_11.Text = "Test goal achieved"
        '
        '_Label_12
        '
        Me._Label_12.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me._Label_12.BackColor = System.Drawing.Color.Transparent
        Me._Label_12.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label_12.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label_12.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label_12.Location = New System.Drawing.Point(520, 316)
        Me._Label_12.Name = "_Label_12"
        Me._Label_12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label_12.Size = New System.Drawing.Size(140, 18)
        Me._Label_12.TabIndex = 270
        Me._Label_12.Text = "Test goal not achieved"
        '
        'UltraTabPageControl33
        '
        Me.UltraTabPageControl33.Controls.Add(Me.LPhysioMessage)
        Me.UltraTabPageControl33.Controls.Add(Me.GPhysioReportType)
        Me.UltraTabPageControl33.Controls.Add(Me.PBAnnotatePhysioAge)
        Me.UltraTabPageControl33.Controls.Add(Me.PBViewPhysioAge)
        Me.UltraTabPageControl33.Controls.Add(Me.ChPhysio)
        Me.UltraTabPageControl33.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl33.Name = "UltraTabPageControl33"
        Me.UltraTabPageControl33.Size = New System.Drawing.Size(757, 379)
        '
        'LPhysioMessage
        '
        Me.LPhysioMessage.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.LPhysioMessage.BackColor = System.Drawing.Color.Transparent
        Me.LPhysioMessage.Cursor = System.Windows.Forms.Cursors.Default
        Me.LPhysioMessage.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LPhysioMessage.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LPhysioMessage.Location = New System.Drawing.Point(24, 177)
        Me.LPhysioMessage.Name = "LPhysioMessage"
        Me.LPhysioMessage.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LPhysioMessage.Size = New System.Drawing.Size(708, 35)
        Me.LPhysioMessage.TabIndex = 349
        Me.LPhysioMessage.Text = "Unable to display chart because incomplete data for Physiologic Age tests exists." & _
            "  Perform the tests on the Tests tab to see results."
        '
        'GPhysioReportType
        '
        Me.GPhysioReportType.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.GPhysioReportType.BackColor = System.Drawing.Color.Transparent
        Me.GPhysioReportType.Controls.Add(Me.RBPhysioLine)
        Me.GPhysioReportType.Controls.Add(Me.RBPhysioBar)
        Me.GPhysioReportType.Location = New System.Drawing.Point(16, 342)
        Me.GPhysioReportType.Name = "GPhysioReportType"
        Me.GPhysioReportType.Size = New System.Drawing.Size(173, 33)
        Me.GPhysioReportType.TabIndex = 0
        Me.GPhysioReportType.TabStop = False
        Me.GPhysioReportType.Text = "Report Type:"
        '
        'RBPhysioLine
        '
        Me.RBPhysioLine.Location = New System.Drawing.Point(87, 14)
        Me.RBPhysioLine.Name = "RBPhysioLine"
        Me.RBPhysioLine.Size = New System.Drawing.Size(80, 16)
        Me.RBPhysioLine.TabIndex = 1
        Me.RBPhysioLine.Text = "Line Graph"
        '
        'RBPhysioBar
        '
        Me.RBPhysioBar.Checked = True
        Me.RBPhysioBar.Location = New System.Drawing.Point(8, 14)
        Me.RBPhysioBar.Name = "RBPhysioBar"
        Me.RBPhysioBar.Size = New System.Drawing.Size(82, 16)
        Me.RBPhysioBar.TabIndex = 0
        Me.RBPhysioBar.TabStop = True
        Me.RBPhysioBar.Text = "Bar Graph"
        '
        'PBAnnotatePhysioAge
        '
        Me.PBAnnotatePhysioAge.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.PBAnnotatePhysioAge.BackColor = System.Drawing.SystemColors.Control
        Me.PBAnnotatePhysioAge.BackgroundImage = My.Resources.Resources.annotatechart_60x29
        Me.PBAnnotatePhysioAge.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PBAnnotatePhysioAge.Cursor = System.Windows.Forms.Cursors.Default
        Me.PBAnnotatePhysioAge.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PBAnnotatePhysioAge.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PBAnnotatePhysioAge.Location = New System.Drawing.Point(310, 342)
        Me.PBAnnotatePhysioAge.Name = "PBAnnotatePhysioAge"
        Me.PBAnnotatePhysioAge.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PBAnnotatePhysioAge.Size = New System.Drawing.Size(65, 34)
        Me.PBAnnotatePhysioAge.TabIndex = 1
        Me.PBAnnotatePhysioAge.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.PBAnnotatePhysioAge.UseVisualStyleBackColor = False
        '
        'PBViewPhysioAge
        '
        Me.PBViewPhysioAge.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.PBViewPhysioAge.BackColor = System.Drawing.SystemColors.Control
        Me.PBViewPhysioAge.BackgroundImage = My.Resources.Resources.view_edit_results_D
        Me.PBViewPhysioAge.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PBViewPhysioAge.Cursor = System.Windows.Forms.Cursors.Default
        Me.PBViewPhysioAge.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PBViewPhysioAge.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PBViewPhysioAge.Location = New System.Drawing.Point(381, 342)
        Me.PBViewPhysioAge.Name = "PBViewPhysioAge"
        Me.PBViewPhysioAge.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PBViewPhysioAge.Size = New System.Drawing.Size(65, 34)
        Me.PBViewPhysioAge.TabIndex = 2
        Me.PBViewPhysioAge.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.PBViewPhysioAge.UseVisualStyleBackColor = False
        '
        'ChPhysio
        '
        Me.ChPhysio.ChartType = Infragistics.UltraChart.Shared.Styles.ChartType.StackBarChart
        Me.ChPhysio.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ChPhysio.Axis.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(220, Byte), Integer))
        PaintElement5.ElementType = Infragistics.UltraChart.Shared.Styles.PaintElementType.None
        PaintElement5.Fill = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.ChPhysio.Axis.PE = PaintElement5
        Me.ChPhysio.Axis.X.Labels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.ChPhysio.Axis.X.Labels.FontColor = System.Drawing.Color.DimGray
        Me.ChPhysio.Axis.X.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ChPhysio.Axis.X.Labels.ItemFormatString = "<ITEM_LABEL>"
        Me.ChPhysio.Axis.X.Labels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.ChPhysio.Axis.X.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.Horizontal
        Me.ChPhysio.Axis.X.Labels.SeriesLabels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.ChPhysio.Axis.X.Labels.SeriesLabels.FontColor = System.Drawing.Color.DimGray
        Me.ChPhysio.Axis.X.Labels.SeriesLabels.FormatString = ""
        Me.ChPhysio.Axis.X.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ChPhysio.Axis.X.Labels.SeriesLabels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.ChPhysio.Axis.X.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.Horizontal
        Me.ChPhysio.Axis.X.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ChPhysio.Axis.X.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ChPhysio.Axis.X.LineThickness = 1
        Me.ChPhysio.Axis.X.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.ChPhysio.Axis.X.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.ChPhysio.Axis.X.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ChPhysio.Axis.X.MajorGridLines.Visible = True
        Me.ChPhysio.Axis.X.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.ChPhysio.Axis.X.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.ChPhysio.Axis.X.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ChPhysio.Axis.X.MinorGridLines.Visible = False
        Me.ChPhysio.Axis.X.TickmarkStyle = Infragistics.UltraChart.Shared.Styles.AxisTickStyle.Smart
        Me.ChPhysio.Axis.X.Visible = True
        Me.ChPhysio.Axis.X2.Labels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.ChPhysio.Axis.X2.Labels.FontColor = System.Drawing.Color.Gray
        Me.ChPhysio.Axis.X2.Labels.HorizontalAlign = System.Drawing.StringAlignment.Far
        Me.ChPhysio.Axis.X2.Labels.ItemFormatString = "<ITEM_LABEL>"
        Me.ChPhysio.Axis.X2.Labels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.ChPhysio.Axis.X2.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.Horizontal
        Me.ChPhysio.Axis.X2.Labels.SeriesLabels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.ChPhysio.Axis.X2.Labels.SeriesLabels.FontColor = System.Drawing.Color.Gray
        Me.ChPhysio.Axis.X2.Labels.SeriesLabels.FormatString = ""
        Me.ChPhysio.Axis.X2.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Far
        Me.ChPhysio.Axis.X2.Labels.SeriesLabels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.ChPhysio.Axis.X2.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.Horizontal
        Me.ChPhysio.Axis.X2.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ChPhysio.Axis.X2.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ChPhysio.Axis.X2.Labels.Visible = False
        Me.ChPhysio.Axis.X2.LineThickness = 1
        Me.ChPhysio.Axis.X2.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.ChPhysio.Axis.X2.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.ChPhysio.Axis.X2.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ChPhysio.Axis.X2.MajorGridLines.Visible = True
        Me.ChPhysio.Axis.X2.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.ChPhysio.Axis.X2.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.ChPhysio.Axis.X2.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ChPhysio.Axis.X2.MinorGridLines.Visible = False
        Me.ChPhysio.Axis.X2.TickmarkStyle = Infragistics.UltraChart.Shared.Styles.AxisTickStyle.Smart
        Me.ChPhysio.Axis.X2.Visible = False
        Me.ChPhysio.Axis.Y.Labels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.ChPhysio.Axis.Y.Labels.FontColor = System.Drawing.Color.DimGray
        Me.ChPhysio.Axis.Y.Labels.HorizontalAlign = System.Drawing.StringAlignment.Far
        Me.ChPhysio.Axis.Y.Labels.ItemFormatString = "<DATA_VALUE:00.##>"
        Me.ChPhysio.Axis.Y.Labels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.ChPhysio.Axis.Y.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.ChPhysio.Axis.Y.Labels.SeriesLabels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.ChPhysio.Axis.Y.Labels.SeriesLabels.FontColor = System.Drawing.Color.DimGray
        Me.ChPhysio.Axis.Y.Labels.SeriesLabels.FormatString = ""
    End Sub

End Class
