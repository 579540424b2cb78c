' Stand-in for DataDynamics.ActiveReports.ChartControl: draws its series (bars side by side or stacked,
' across or down, lines, pie and doughnut) with titles, legend, axes, wall ranges, annotations and point
' labels into a picture that the report places on its page.
Imports System.Drawing.Drawing2D
Imports DataDynamics.ActiveReports.Chart
Imports DataDynamics.ActiveReports.Document
Imports CG = DataDynamics.ActiveReports.Chart.Graphics

Namespace DataDynamics.ActiveReports
    Public Class ChartControl
        Inherits ARControl
        Private ReadOnly _areas As New ChartAreaCollection
        Private ReadOnly _series As New SeriesCollection
        Private ReadOnly _legends As New LegendCollection
        Private ReadOnly _titles As New TitleCollection
        Public Property AutoRefresh As Boolean
        Public Property Backdrop As CG.Backdrop = New CG.Backdrop(Color.White)
        Public Property ChartBorder As Chart.Border = New Chart.Border
        Public Property UIOptions As UIOptions
        Public Property ColorPalette As ColorPalette
        Public Property GridLayout As GridLayout

        Public ReadOnly Property ChartAreas As ChartAreaCollection
            Get
                Return _areas
            End Get
        End Property

        Public ReadOnly Property Series As SeriesCollection
            Get
                Return _series
            End Get
        End Property

        Public ReadOnly Property Legends As LegendCollection
            Get
                Return _legends
            End Get
        End Property

        Public ReadOnly Property Titles As TitleCollection
            Get
                Return _titles
            End Get
        End Property

        Friend Overrides Function Layout(ByVal ctx As LayoutContext, ByRef height As Single) As List(Of PageItem)
            height = Height
            Const Dpi = 150.0F
            Dim bmp As New Bitmap(Math.Max(1, CInt(Width * Dpi)), Math.Max(1, CInt(Height * Dpi)))
            bmp.SetResolution(Dpi, Dpi)
            Using g = System.Drawing.Graphics.FromImage(bmp)
                g.SmoothingMode = SmoothingMode.AntiAlias
                g.TextRenderingHint = Drawing.Text.TextRenderingHint.AntiAlias
                Draw(g, New RectangleF(0, 0, bmp.Width, bmp.Height), Dpi / 96.0F)
            End Using
            Return Framed(New List(Of PageItem) From {New ImageItem With {.Img = bmp, .X = Left, .Y = Top, .W = Width, .H = Height}}, height)
        End Function

        ' ---- drawing; k turns designer pixels (at 96 per inch) into device pixels ----
        Private Shared ReadOnly Palettes As Color()() = {
            New Color() {Color.SteelBlue, Color.IndianRed, Color.SeaGreen, Color.Goldenrod, Color.MediumPurple, Color.Chocolate, Color.CadetBlue, Color.OliveDrab},
            New Color() {Color.SteelBlue, Color.LightSkyBlue, Color.MediumAquamarine, Color.SlateBlue, Color.PowderBlue, Color.Teal},
            New Color() {Color.Gold, Color.DarkGoldenrod, Color.Khaki, Color.Orange, Color.SaddleBrown, Color.Wheat},
            New Color() {Color.Firebrick, Color.ForestGreen, Color.RoyalBlue, Color.DarkOrange, Color.DarkViolet, Color.DimGray}}

        Private Function PaletteColor(ByVal s As Series, ByVal i As Integer) As Color
            Dim p = Palettes(Math.Max(0, Math.Min(Palettes.Length - 1, CInt(If(s IsNot Nothing AndAlso s.ColorPalette <> Chart.ColorPalette.Default, s.ColorPalette, ColorPalette)))))
            Return p(i Mod p.Length)
        End Function

        Private Shared Function Solid(ByVal b As CG.Backdrop, ByVal fallback As Color) As Color
            If b Is Nothing OrElse b.Style = CG.BackdropStyle.Transparent OrElse b.Style = CG.BackdropStyle.NotSet Then Return fallback
            Return b.Color
        End Function

        Private Function SeriesColor(ByVal s As Series, ByVal i As Integer) As Color
            Return Solid(s.Backdrop, PaletteColor(s, i))
        End Function

        Private Shared Function IsRound(ByVal t As ChartType) As Boolean
            Return t = ChartType.Pie OrElse t = ChartType.Doughnut OrElse t = ChartType.Doughnut2D
        End Function

        Private Shared Function IsLine(ByVal t As ChartType) As Boolean
            Return t = ChartType.Line OrElse t = ChartType.LineAnnotation OrElse t = ChartType.Point
        End Function

        Private Shared Function Txt(ByVal g As System.Drawing.Graphics, ByVal s As String, ByVal f As FontInfo, ByVal x As Single, ByVal y As Single, ByVal align As StringAlignment, ByVal valign As StringAlignment) As SizeF
            If String.IsNullOrEmpty(s) Then Return SizeF.Empty
            Dim fi = If(f, New FontInfo)
            Using br As New SolidBrush(fi.Color), sf As New StringFormat With {.Alignment = align, .LineAlignment = valign}
                Dim sz = g.MeasureString(s, fi.Font)
                If fi.Angle = 0 Then
                    g.DrawString(s, fi.Font, br, x, y, sf)
                    Return sz
                End If
                Dim st = g.Save()
                g.TranslateTransform(x, y)
                g.RotateTransform(-fi.Angle)
                g.DrawString(s, fi.Font, br, 0, 0, sf)
                g.Restore(st)
                Return If(Math.Abs(fi.Angle) = 90, New SizeF(sz.Height, sz.Width), sz)
            End Using
        End Function

        Friend Sub Draw(ByVal g As System.Drawing.Graphics, ByVal r As RectangleF, ByVal k As Single)
            If Backdrop IsNot Nothing Then Backdrop.Fill(g, r)
            If ChartBorder IsNot Nothing Then ChartBorder.Draw(g, RectangleF.Inflate(r, -1, -1), k)
            Dim plot = RectangleF.Inflate(r, -6 * k, -6 * k)
            For Each t In _titles
                If Not t.Visible OrElse String.IsNullOrEmpty(t.Text) Then Continue For
                Dim h = g.MeasureString(t.Text, t.Font.Font, CInt(plot.Width)).Height + 4 * k
                Dim box = If(t.Docking = DockType.Bottom, New RectangleF(plot.X, plot.Bottom - h, plot.Width, h), New RectangleF(plot.X, plot.Y, plot.Width, h))
                If t.Backdrop IsNot Nothing Then t.Backdrop.Fill(g, box)
                Using br As New SolidBrush(t.Font.Color), sf As New StringFormat With {.Alignment = StringAlignment.Center, .LineAlignment = StringAlignment.Center}
                    g.DrawString(t.Text, t.Font.Font, br, box, sf)
                End Using
                If t.Docking = DockType.Bottom Then plot.Height -= h Else plot.Y += h : plot.Height -= h
            Next
            plot = DrawLegend(g, plot, k)
            ' Only the first chart area is drawn, or a default one when there is none.
            ' ActiveReports draws each area in ChartAreas.
            Dim area = If(_areas.Count > 0, _areas(0), New ChartArea)
            If area.Backdrop IsNot Nothing Then area.Backdrop.Fill(g, plot)
            Dim shown = _series.Where(Function(s) s.Points.Count > 0).ToList()
            Dim round = shown.FirstOrDefault(Function(s) IsRound(s.Type))
            If round IsNot Nothing Then
                DrawPie(g, round, plot, k)
            ElseIf shown.Count > 0 OrElse area.WallRanges.Count > 0 Then
                DrawBars(g, area, shown, plot, k)
            End If
        End Sub

        Private Class Entry
            Friend Text As String, Color As Color, IsLine As Boolean, Line As CG.Line
        End Class

        Private Function DrawLegend(ByVal g As System.Drawing.Graphics, ByVal plot As RectangleF, ByVal k As Single) As RectangleF
            ' Only the first legend is drawn, and only when it is visible. ActiveReports draws
            ' each legend in Legends.
            If _legends.Count = 0 OrElse Not _legends(0).Visible Then Return plot
            Dim lg = _legends(0)
            Dim entries As New List(Of Entry)
            Dim si = 0
            For Each s In _series
                If s.Points.Count = 0 Then Continue For
                If Not String.IsNullOrEmpty(s.LegendText) Then
                    entries.Add(New Entry With {.Text = s.LegendText, .Color = SeriesColor(s, si), .IsLine = IsLine(s.Type), .Line = s.Line})
                Else
                    For pi = 0 To s.Points.Count - 1
                        Dim p = s.Points(pi)
                        If Not String.IsNullOrEmpty(p.LegendText) AndAlso p.DisplayInLegend Then entries.Add(New Entry With {.Text = p.LegendText, .Color = Solid(p.Backdrop, If(IsRound(s.Type) OrElse s.Type = ChartType.StackedBar, PaletteColor(s, pi), SeriesColor(s, si)))})
                    Next
                End If
                si += 1
            Next
            For Each it In lg.LegendItems
                entries.Add(New Entry With {.Text = it.Text, .IsLine = it.Style = StdLegendMarker.Line, .Line = it.Line, .Color = If(it.Style = StdLegendMarker.Line AndAlso it.Line IsNot Nothing, it.Line.Color, Solid(it.Backdrop, Color.Gray))})
            Next
            If entries.Count = 0 Then Return plot
            Dim f = lg.LabelsFont.Font
            Dim lh = g.MeasureString("Ag", f).Height
            Dim mw = 16 * k
            Dim w = entries.Max(Function(e) g.MeasureString(e.Text, f).Width) + mw + 10 * k
            w = Math.Min(w, plot.Width / 2)
            Dim h = entries.Count * lh + 6 * k
            Dim bottom = lg.Alignment = Chart.Alignment.Bottom OrElse lg.Alignment = Chart.Alignment.BottomLeft OrElse lg.Alignment = Chart.Alignment.BottomRight OrElse lg.Alignment = Chart.Alignment.FarBottom
            Dim box As RectangleF
            If bottom Then
                box = New RectangleF(plot.X + (plot.Width - w) / 2, plot.Bottom - h, w, h)
                plot.Height -= h + 4 * k
            ElseIf lg.Alignment = Chart.Alignment.Left OrElse lg.Alignment = Chart.Alignment.TopLeft Then
                box = New RectangleF(plot.X, plot.Y, w, Math.Min(h, plot.Height))
                plot.X += w + 4 * k : plot.Width -= w + 4 * k
            Else
                box = New RectangleF(plot.Right - w, If(lg.Alignment = Chart.Alignment.Center OrElse lg.Alignment = Chart.Alignment.Right, plot.Y + Math.Max(0, (plot.Height - h) / 2), plot.Y), w, Math.Min(h, plot.Height))
                plot.Width -= w + 4 * k
            End If
            If lg.Backdrop IsNot Nothing Then lg.Backdrop.Fill(g, box)
            If lg.Border IsNot Nothing Then lg.Border.Draw(g, box, k)
            Dim y = box.Y + 3 * k
            Using br As New SolidBrush(lg.LabelsFont.Color)
                For Each e In entries
                    If e.IsLine Then
                        Using p = If(e.Line IsNot Nothing AndAlso e.Line.Shown, e.Line.Pen(k), New Pen(e.Color, 2 * k))
                            g.DrawLine(p, box.X + 3 * k, y + lh / 2, box.X + mw, y + lh / 2)
                        End Using
                    Else
                        Using b As New SolidBrush(e.Color)
                            g.FillRectangle(b, box.X + 4 * k, y + lh * 0.2F, mw - 6 * k, lh * 0.6F)
                        End Using
                    End If
                    g.DrawString(e.Text, f, br, box.X + mw + 4 * k, y)
                    y += lh
                Next
            End Using
            Return plot
        End Function

        Private Shared Function Label(ByVal m As Marker, ByVal p As DataPoint) As String
            If m Is Nothing OrElse m.Label Is Nothing OrElse String.IsNullOrEmpty(m.Label.Format) OrElse Not m.Label.Visible Then Return Nothing
            Return m.Label.Format.Replace("{Value}", p.Y.ToString("0.##")).Replace("{Name}", If(p.LegendText, ""))
        End Function

        Private Sub DrawPie(ByVal g As System.Drawing.Graphics, ByVal s As Series, ByVal plot As RectangleF, ByVal k As Single)
            Dim total = s.Points.Sum(Function(p) Math.Abs(p.Y))
            Dim d = Math.Min(plot.Width, plot.Height) - 8 * k
            If d <= 0 Then Return
            Dim r As New RectangleF(plot.X + (plot.Width - d) / 2, plot.Y + (plot.Height - d) / 2, d, d)
            Dim start = -90.0F
            Dim labels As New List(Of Tuple(Of String, PointF))
            For i = 0 To s.Points.Count - 1
                Dim p = s.Points(i)
                Dim sweep = If(total = 0, 0, CSng(Math.Abs(p.Y) / total * 360))
                If sweep >= 360 Then sweep = 359.99F
                Using b As New SolidBrush(Solid(p.Backdrop, If(s.Points.Count = 1, SeriesColor(s, 0), PaletteColor(s, i))))
                    If sweep > 0 Then g.FillPie(b, r.X, r.Y, r.Width, r.Height, start, sweep)
                End Using
                Dim text = If(Label(p.Marker, p), Label(s.Marker, p))
                If text IsNot Nothing Then
                    Dim a = (start + sweep / 2) * Math.PI / 180
                    labels.Add(Tuple.Create(text, New PointF(CSng(r.X + d / 2 + Math.Cos(a) * d * 0.35), CSng(r.Y + d / 2 + Math.Sin(a) * d * 0.35))))
                End If
                start += sweep
            Next
            If total = 0 Then g.DrawEllipse(Pens.Gray, r)
            If s.Type <> ChartType.Pie Then
                Dim hole = 0.5
                Dim hv = If(s.Properties("HoleSize"), If(s.Points.Count > 0, s.Points(0).Properties("HoleSize"), Nothing))
                If hv IsNot Nothing Then hole = CDbl(hv)
                Dim hd = CSng(d * hole)
                Using b As New SolidBrush(Solid(Backdrop, Color.White))
                    g.FillEllipse(b, r.X + (d - hd) / 2, r.Y + (d - hd) / 2, hd, hd)
                End Using
            End If
            Dim lf = New FontInfo(Color.Black, New Font("Arial", 8, FontStyle.Bold))
            For Each l In labels : Txt(g, l.Item1, lf, l.Item2.X, l.Item2.Y, StringAlignment.Center, StringAlignment.Center) : Next
        End Sub

        ' Bars, stacked bars and lines over categories (the points' X values), values on the value axis.
        Private Sub DrawBars(ByVal g As System.Drawing.Graphics, ByVal area As ChartArea, ByVal shown As List(Of Series), ByVal plot As RectangleF, ByVal k As Single)
            Dim xAxis = If(area.Axes.Count > 0, area.Axes(0), New AxisBase)
            Dim yAxis = If(area.Axes.Count > 2, area.Axes(2), If(area.Axes.Count > 1, area.Axes(1), New AxisBase))
            If shown.Count > 0 AndAlso shown(0).AxisY IsNot Nothing Then yAxis = shown(0).AxisY
            If shown.Count > 0 AndAlso shown(0).AxisX IsNot Nothing Then xAxis = shown(0).AxisX
            Dim across = area.SwapAxesDirection OrElse shown.Any(Function(s) s.Type = ChartType.BarY)
            Dim cats As New List(Of String)
            For Each s In shown
                For Each p In s.Points
                    Dim c = If(p.XValue Is Nothing, "", p.XValue.ToString())
                    If Not cats.Contains(c) Then cats.Add(c)
                Next
            Next
            If cats.Count = 0 Then cats.Add("")
            ' Slots: one per bar of a category (each plain bar point, one per stacked series).
            Dim slot As New Dictionary(Of DataPoint, Integer), used(cats.Count - 1) As Integer
            Dim stackBase As New Dictionary(Of DataPoint, Double)
            Dim lo = Double.MaxValue, hi = Double.MinValue
            For Each s In shown
                Dim lineType = IsLine(s.Type), stacked = s.Type = ChartType.StackedBar
                Dim stackSlot(cats.Count - 1) As Integer, sums(cats.Count - 1) As Double
                For ci = 0 To cats.Count - 1 : stackSlot(ci) = -1 : Next
                For Each p In s.Points
                    Dim ci = cats.IndexOf(If(p.XValue Is Nothing, "", p.XValue.ToString()))
                    If stacked Then
                        If stackSlot(ci) < 0 Then stackSlot(ci) = used(ci) : used(ci) += 1
                        slot(p) = stackSlot(ci)
                        stackBase(p) = sums(ci)
                        sums(ci) += p.Y
                        lo = Math.Min(lo, Math.Min(sums(ci), 0)) : hi = Math.Max(hi, sums(ci))
                    Else
                        If Not lineType Then slot(p) = used(ci) : used(ci) += 1
                        lo = Math.Min(lo, p.Y) : hi = Math.Max(hi, p.Y)
                    End If
                Next
            Next
            For Each w In area.WallRanges.Where(Function(x) x.Visible)
                lo = Math.Min(lo, Math.Min(w.StartValue, w.EndValue)) : hi = Math.Max(hi, Math.Max(w.StartValue, w.EndValue))
            Next
            If shown.Any(Function(s) Not IsLine(s.Type)) Then lo = Math.Min(lo, 0) : hi = Math.Max(hi, 0)
            If lo > hi Then lo = 0 : hi = 1
            If hi - lo < 0.000001 Then hi = lo + 1
            Dim pad = (hi - lo) * 0.05
            If Not Double.IsNaN(yAxis.Min) Then lo = yAxis.Min Else If lo < 0 Then lo -= pad
            If Not Double.IsNaN(yAxis.Max) AndAlso yAxis.Max > lo Then hi = yAxis.Max Else hi += pad
            Dim stp = If(yAxis.Labels.Count > 0 OrElse (yAxis.MajorTick IsNot Nothing AndAlso yAxis.MajorTick.Step > 0 AndAlso Not yAxis.SmartLabels), Math.Max(If(yAxis.MajorTick Is Nothing, 1, yAxis.MajorTick.Step), 1), NiceStep((hi - lo) / 5))
            ' Value labels.
            Dim vals As New List(Of Tuple(Of Double, String))
            If yAxis.Labels.Count > 0 Then
                For i = 0 To yAxis.Labels.Count - 1 : vals.Add(Tuple.Create(lo + i * stp, yAxis.Labels(i))) : Next
            Else
                Dim tv = Math.Ceiling(lo / stp) * stp
                Do While tv <= hi + stp * 0.001
                    vals.Add(Tuple.Create(tv, Math.Round(tv, 6).ToString("0.##")))
                    tv += stp
                Loop
            End If
            Dim lf = yAxis.LabelFont, xf = xAxis.LabelFont
            Dim valLabelSize = If(yAxis.LabelsVisible AndAlso yAxis.Visible, vals.Select(Function(t) g.MeasureString(t.Item2, lf.Font)).Aggregate(SizeF.Empty, Function(a, b) New SizeF(Math.Max(a.Width, b.Width), Math.Max(a.Height, b.Height))), SizeF.Empty)
            Dim catLabelSize = If(xAxis.LabelsVisible AndAlso xAxis.Visible, cats.Select(Function(c) g.MeasureString(c, xf.Font)).Aggregate(SizeF.Empty, Function(a, b) New SizeF(Math.Max(a.Width, b.Width), Math.Max(a.Height, b.Height))), SizeF.Empty)
            ' Axis titles.
            Dim yTitle = If(yAxis.Visible OrElse yAxis.Title <> "", yAxis.Title, ""), xTitle = If(xAxis.Visible OrElse xAxis.Title <> "", xAxis.Title, "")
            Dim inner = plot
            If Not String.IsNullOrEmpty(yTitle) Then
                Dim sz = g.MeasureString(yTitle, yAxis.TitleFont.Font)
                Dim t = If(across, sz.Height, If(yAxis.TitleFont.Angle = 0, sz.Width, sz.Height)) + 4 * k
                If across Then
                    Txt(g, yTitle, New FontInfo(yAxis.TitleFont.Color, yAxis.TitleFont.Font), inner.X + inner.Width / 2, inner.Bottom - t / 2, StringAlignment.Center, StringAlignment.Center)
                    inner.Height -= t
                Else
                    Txt(g, yTitle, yAxis.TitleFont, inner.X + t / 2, inner.Y + inner.Height / 2, StringAlignment.Center, StringAlignment.Center)
                    inner.X += t : inner.Width -= t
                End If
            End If
            If Not String.IsNullOrEmpty(xTitle) Then
                Dim sz = g.MeasureString(xTitle, xAxis.TitleFont.Font)
                If across Then
                    Txt(g, xTitle, xAxis.TitleFont, inner.X + sz.Height / 2 + 2 * k, inner.Y + inner.Height / 2, StringAlignment.Center, StringAlignment.Center)
                    inner.X += sz.Height + 4 * k : inner.Width -= sz.Height + 4 * k
                Else
                    Txt(g, xTitle, New FontInfo(xAxis.TitleFont.Color, xAxis.TitleFont.Font), inner.X + inner.Width / 2, inner.Bottom - sz.Height / 2, StringAlignment.Center, StringAlignment.Center)
                    inner.Height -= sz.Height + 4 * k
                End If
            End If
            If across Then
                inner.X += catLabelSize.Width + 4 * k : inner.Width -= catLabelSize.Width + 4 * k
                inner.Height -= valLabelSize.Height + 4 * k
            Else
                inner.X += valLabelSize.Width + 4 * k : inner.Width -= valLabelSize.Width + 4 * k
                inner.Height -= catLabelSize.Height + 4 * k
            End If
            inner.Y += 4 * k : inner.Height -= 4 * k : inner.Width -= 4 * k
            If inner.Width <= 1 OrElse inner.Height <= 1 Then Return
            Dim vlen = If(across, inner.Width, inner.Height), clen = If(across, inner.Height, inner.Width)
            Dim ValPos As Func(Of Double, Single) = Function(x) CSng((Math.Max(lo, Math.Min(hi, x)) - lo) / (hi - lo) * vlen)
            ' A point at value offset a and category offset c (both from the axes' origin) in pixels.
            Dim At As Func(Of Single, Single, PointF) = Function(a, c) If(across, New PointF(inner.X + a, inner.Y + c), New PointF(inner.X + c, inner.Bottom - a))
            Dim Box As Func(Of Single, Single, Single, Single, RectangleF) =
                Function(a1, a2, c1, c2)
                    Dim p1 = At(Math.Min(a1, a2), c1), p2 = At(Math.Max(a1, a2), c2)
                    Return RectangleF.FromLTRB(Math.Min(p1.X, p2.X), Math.Min(p1.Y, p2.Y), Math.Max(p1.X, p2.X), Math.Max(p1.Y, p2.Y))
                End Function
            Dim cw = clen / cats.Count
            ' Walls, grid, value labels.
            For Each w In area.WallRanges.Where(Function(x) x.Visible)
                Dim rr = Box(ValPos(w.StartValue), ValPos(w.EndValue), 0, clen)
                If Math.Abs(w.EndValue - w.StartValue) > 0.000001 AndAlso w.Backdrop IsNot Nothing Then
                    Using b As New SolidBrush(Color.FromArgb(Math.Min(CInt(Solid(w.Backdrop, Color.LightGray).A), 90), Solid(w.Backdrop, Color.LightGray))) : g.FillRectangle(b, rr) : End Using
                End If
                If w.Border IsNot Nothing AndAlso w.Border.Line IsNot Nothing AndAlso w.Border.Line.Style <> CG.LineStyle.None Then
                    Using pn = w.Border.Line.Pen(k)
                        Dim a1 = At(ValPos(w.StartValue), 0), b1 = At(ValPos(w.StartValue), clen)
                        g.DrawLine(pn, a1, b1)
                        If Math.Abs(w.EndValue - w.StartValue) > 0.000001 Then g.DrawLine(pn, At(ValPos(w.EndValue), 0), At(ValPos(w.EndValue), clen))
                    End Using
                End If
            Next
            Using grid As New Pen(Color.FromArgb(60, Color.Gray), 1)
                For Each t In vals
                    g.DrawLine(grid, At(ValPos(t.Item1), 0), At(ValPos(t.Item1), clen))
                    If valLabelSize.Width > 0 Then
                        Dim q = At(ValPos(t.Item1), 0)
                        If across Then Txt(g, t.Item2, lf, q.X, inner.Bottom + 2 * k, StringAlignment.Center, StringAlignment.Near) Else Txt(g, t.Item2, lf, inner.X - 3 * k, q.Y, StringAlignment.Far, StringAlignment.Center)
                    End If
                Next
            End Using
            ' Bars, stacks and lines.
            Dim baseline = If(xAxis.Position > lo AndAlso xAxis.Position < hi, xAxis.Position, Math.Max(lo, Math.Min(0, hi)))
            Dim si = 0
            Dim labels As New List(Of Tuple(Of String, PointF))
            For Each s In shown
                Dim col = SeriesColor(s, si)
                If IsLine(s.Type) Then
                    Dim pts = s.Points.Select(Function(dp) At(ValPos(dp.Y), (cats.IndexOf(If(dp.XValue Is Nothing, "", dp.XValue.ToString())) + 0.5F) * cw)).ToArray()
                    Using pn = If(s.Line IsNot Nothing AndAlso s.Line.Shown, s.Line.Pen(k), New Pen(col, 2 * k))
                        If pts.Length > 1 Then g.DrawLines(pn, pts)
                    End Using
                    Using b As New SolidBrush(col)
                        For Each q In pts : g.FillEllipse(b, q.X - 3 * k, q.Y - 3 * k, 6 * k, 6 * k) : Next
                    End Using
                Else
                    For pi = 0 To s.Points.Count - 1
                        Dim p = s.Points(pi)
                        Dim ci = cats.IndexOf(If(p.XValue Is Nothing, "", p.XValue.ToString()))
                        Dim n = Math.Max(1, used(ci))
                        Dim bw = cw * 0.7F / n
                        Dim c1 = ci * cw + cw * 0.15F + slot(p) * bw
                        Dim a1 As Single, a2 As Single
                        If s.Type = ChartType.StackedBar Then
                            a1 = ValPos(stackBase(p)) : a2 = ValPos(stackBase(p) + p.Y)
                        Else
                            a1 = ValPos(baseline) : a2 = ValPos(p.Y)
                        End If
                        Dim fillCol = Solid(p.Backdrop, If(s.Type = ChartType.StackedBar, PaletteColor(s, pi), col))
                        Dim rr = Box(a1, a2, c1, c1 + bw)
                        Using b As New SolidBrush(fillCol) : g.FillRectangle(b, rr) : End Using
                        g.DrawRectangle(Pens.DimGray, rr.X, rr.Y, rr.Width, rr.Height)
                        Dim text = If(Label(p.Marker, p), Label(s.Marker, p))
                        If text IsNot Nothing Then labels.Add(Tuple.Create(text, New PointF(rr.X + rr.Width / 2, rr.Y + rr.Height / 2)))
                    Next
                End If
                For Each an In s.Annotations
                    If TypeOf an Is Annotations.AnnotationLine Then
                        Dim al = DirectCast(an, Annotations.AnnotationLine)
                        Using pn = If(al.Line, New CG.Line).Pen(k)
                            g.DrawLine(pn, At(ValPos(al.StartPoint.Y), al.StartPoint.X * clen / cats.Count), At(ValPos(al.EndPoint.Y), al.EndPoint.X * clen / cats.Count))
                        End Using
                    ElseIf TypeOf an Is Annotations.AnnotationTextBar Then
                        Dim tb = DirectCast(an, Annotations.AnnotationTextBar)
                        Dim q = At(ValPos(tb.AnchorPoint.Y), tb.AnchorPoint.X * clen / cats.Count)
                        Txt(g, tb.Text, tb.Font, q.X, q.Y, StringAlignment.Center, StringAlignment.Far)
                    End If
                Next
                si += 1
            Next
            ' Axis lines and category labels.
            If xAxis.Visible AndAlso (xAxis.Line Is Nothing OrElse xAxis.Line.Style <> CG.LineStyle.None) Then g.DrawLine(Pens.Black, At(ValPos(baseline), 0), At(ValPos(baseline), clen))
            If yAxis.Visible AndAlso (yAxis.Line Is Nothing OrElse yAxis.Line.Style <> CG.LineStyle.None) Then g.DrawLine(Pens.Black, At(0, 0), At(vlen, 0))
            If catLabelSize.Width > 0 Then
                For ci = 0 To cats.Count - 1
                    Dim q = At(If(xAxis.LabelsAtBottom, 0, ValPos(baseline)), (ci + 0.5F) * cw)
                    If across Then Txt(g, cats(ci), xf, inner.X - 3 * k, q.Y, StringAlignment.Far, StringAlignment.Center) Else Txt(g, cats(ci), xf, q.X, inner.Bottom + 2 * k, StringAlignment.Center, StringAlignment.Near)
                Next
            End If
            Dim mf = New FontInfo(Color.Black, New Font("Arial", 8, FontStyle.Bold))
            For Each l In labels : Txt(g, l.Item1, mf, l.Item2.X, l.Item2.Y, StringAlignment.Center, StringAlignment.Center) : Next
        End Sub

        Private Shared Function NiceStep(ByVal raw As Double) As Double
            If raw <= 0 OrElse Double.IsNaN(raw) Then Return 1
            Dim e = Math.Pow(10, Math.Floor(Math.Log10(raw)))
            Dim f = raw / e
            Return If(f <= 1, 1, If(f <= 2, 2, If(f <= 5, 5, 10))) * e
        End Function
    End Class
End Namespace
