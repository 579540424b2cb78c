' Stand-in for the Infragistics UltraChart control (Infragistics.Win.UltraWinChart.UltraChart) as
' 004_Fitness3 uses it: it reads a DataTable or a bound list (numeric columns are values, the first
' text or date column labels the rows), draws column, bar, stacked, line, spline and pie charts with
' axes, tick labels, titles and a legend, then raises FillSceneGraph so the code can add its own
' primitives (lines, boxes, text) mapped through the axes. Designer-only settings are stored.
Imports System.ComponentModel
Imports System.Drawing.Drawing2D
Imports Infragistics.UltraChart.Shared.Styles
Imports Infragistics.UltraChart.Resources.Appearance
Imports Infragistics.UltraChart.Core
Imports Infragistics.UltraChart.Core.Primitives
Imports Infragistics.UltraChart.Core.Layers
Imports Infragistics.UltraChart.Shared.Events

Namespace Infragistics.Win.UltraWinChart

    Public Class UltraChart
        Inherits Control
        Implements ISupportInitialize

        Private _source As Object

        Public Property ChartType As ChartType = ChartType.ColumnChart
        Public ReadOnly Property Axis As New AxisAppearance()
        Public ReadOnly Property Border As New BorderAppearance()
        Public ReadOnly Property ColorModel As New ColorAppearance()
        Public ReadOnly Property Data As New DataAppearance()
        Public ReadOnly Property Effects As New EffectsAppearance()
        Public ReadOnly Property Legend As New LegendAppearance()
        Public ReadOnly Property TitleTop As New TitleAppearance() With {.Visible = True}
        Public ReadOnly Property TitleLeft As New TitleAppearance() With {.Orientation = TextOrientation.VerticalLeftFacing}
        Public ReadOnly Property Tooltips As New TooltipsAppearance()
        ''' <summary>Renderers (IRenderLabel) for the &lt;KEY&gt; parts of label format strings.</summary>
        Public Property LabelHash As Hashtable

        Public Event FillSceneGraph As FillSceneGraphEventHandler

        Public Sub New()
            SetStyle(ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.ResizeRedraw Or ControlStyles.UserPaint, True)
            BackColor = Color.White
            Size = New Size(400, 250)
            Data.Owner = Me
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub

        Public Property DataSource As Object
            Get
                Return _source
            End Get
            Set(ByVal value As Object)
                _source = value
                Invalidate()
            End Set
        End Property

        ''' <summary>Draws the chart again (after its data or annotations changed).</summary>
        Public Sub InvalidateLayers()
            Invalidate()
        End Sub

        ' ---- the data as a table of values ----

        Friend Class Table
            Public ColumnLabels As New List(Of String)()
            Public RowLabels As New List(Of Object)()
            Public Values As New List(Of Double?())()
        End Class

        Friend Function ReadTable() As Table
            Dim t As New Table()
            Dim props As PropertyDescriptorCollection = Nothing
            Dim items As New List(Of Object)()
            Dim list As IList = Nothing
            If TypeOf _source Is DataTable Then
                list = CType(_source, DataTable).DefaultView
            ElseIf TypeOf _source Is DataView Then
                list = CType(_source, DataView)
            ElseIf TypeOf _source Is IListSource Then
                list = CType(_source, IListSource).GetList()
            ElseIf TypeOf _source Is IList Then
                list = CType(_source, IList)
            End If
            If list Is Nothing Then Return t
            For Each o As Object In list
                items.Add(o)
            Next
            If TypeOf list Is ITypedList Then
                props = CType(list, ITypedList).GetItemProperties(Nothing)
            ElseIf items.Count > 0 Then
                props = TypeDescriptor.GetProperties(items(0))
            End If
            If props Is Nothing Then Return t
            ' included columns, in order; numeric ones carry values, the first other one labels rows
            Dim included As New List(Of PropertyDescriptor)()
            For Each p As PropertyDescriptor In props
                If p IsNot Nothing AndAlso Data.IsIncluded(p.Name) Then included.Add(p)
            Next
            Dim numeric As New List(Of PropertyDescriptor)()
            Dim labelProp As PropertyDescriptor = Nothing
            For i As Integer = 0 To included.Count - 1
                Dim p As PropertyDescriptor = included(i)
                Dim isNum As Boolean = IsNumericType(p.PropertyType)
                If p.PropertyType Is GetType(Object) AndAlso items.Count > 0 Then
                    Dim v As Object = p.GetValue(items(0))
                    isNum = v IsNot Nothing AndAlso Not TypeOf v Is DBNull AndAlso IsNumericType(v.GetType())
                End If
                Dim label As String = If(numeric.Count < Data.ColumnLabels.Count, Data.ColumnLabels(numeric.Count), p.Name)
                If isNum Then
                    numeric.Add(p)
                    t.ColumnLabels.Add(label)
                ElseIf labelProp Is Nothing Then
                    labelProp = p
                End If
            Next
            For Each o As Object In items
                Dim row(numeric.Count - 1) As Double?
                For c As Integer = 0 To numeric.Count - 1
                    Dim v As Object = numeric(c).GetValue(o)
                    If v IsNot Nothing AndAlso Not TypeOf v Is DBNull Then row(c) = Convert.ToDouble(v)
                Next
                t.Values.Add(row)
                t.RowLabels.Add(If(labelProp Is Nothing, CObj(t.Values.Count.ToString()), labelProp.GetValue(o)))
            Next
            Return t
        End Function

        Private Shared Function IsNumericType(ByVal t As Type) As Boolean
            t = If(Nullable.GetUnderlyingType(t), t)
            Return t Is GetType(Double) OrElse t Is GetType(Single) OrElse t Is GetType(Decimal) OrElse t Is GetType(Integer) OrElse
                   t Is GetType(Long) OrElse t Is GetType(Short) OrElse t Is GetType(Byte)
        End Function

        ''' <summary>Series (lines, column colours) and categories (x positions) for the chart type.</summary>
        Private Sub Arrange(ByVal t As Table, ByRef series As List(Of String), ByRef categories As List(Of String), ByRef values As Double?(,))
            Dim lineLike As Boolean = ChartType = ChartType.LineChart OrElse ChartType = ChartType.SplineChart
            Dim rowsAreSeries As Boolean = lineLike Xor Data.SwapRowsAndColumns
            Dim rowText As New List(Of String)()
            For Each o As Object In t.RowLabels
                rowText.Add(FormatItem(o))
            Next
            If rowsAreSeries Then
                series = rowText : categories = New List(Of String)(t.ColumnLabels)
                ReDim values(series.Count - 1, categories.Count - 1)
                For s As Integer = 0 To series.Count - 1
                    For c As Integer = 0 To categories.Count - 1
                        values(s, c) = t.Values(s)(c)
                    Next
                Next
            Else
                series = New List(Of String)(t.ColumnLabels) : categories = rowText
                ReDim values(series.Count - 1, categories.Count - 1)
                For s As Integer = 0 To series.Count - 1
                    For c As Integer = 0 To categories.Count - 1
                        values(s, c) = t.Values(c)(s)
                    Next
                Next
            End If
        End Sub

        ''' <summary>A row label through the X axis item format (&lt;ITEM_LABEL:format&gt;).</summary>
        Private Function FormatItem(ByVal o As Object) As String
            Dim fmt As String = If(Axis.X.Labels.ItemFormatString, "")
            Dim ctx As New Hashtable()
            ctx("ITEM_LABEL") = o
            Return ApplyFormat(If(fmt = "" OrElse Axis.X.Labels.ItemFormat <> AxisItemLabelFormat.Custom AndAlso Not fmt.Contains("ITEM_LABEL"), "<ITEM_LABEL>", fmt), ctx)
        End Function

        ''' <summary>Fills &lt;NAME&gt; and &lt;NAME:format&gt; parts from the context or a LabelHash renderer.</summary>
        Friend Function ApplyFormat(ByVal fmt As String, ByVal ctx As Hashtable) As String
            Dim sb As New System.Text.StringBuilder()
            Dim i As Integer = 0
            While i < fmt.Length
                Dim a As Integer = fmt.IndexOf("<"c, i)
                Dim b As Integer = If(a < 0, -1, fmt.IndexOf(">"c, a))
                If a < 0 OrElse b < 0 Then sb.Append(fmt.Substring(i)) : Exit While
                sb.Append(fmt.Substring(i, a - i))
                Dim token As String = fmt.Substring(a + 1, b - a - 1)
                Dim name As String = token, f As String = Nothing
                Dim colon As Integer = token.IndexOf(":"c)
                If colon > 0 Then name = token.Substring(0, colon) : f = token.Substring(colon + 1)
                If LabelHash IsNot Nothing AndAlso LabelHash.ContainsKey(name) AndAlso TypeOf LabelHash(name) Is Infragistics.UltraChart.Resources.IRenderLabel Then
                    sb.Append(CType(LabelHash(name), Infragistics.UltraChart.Resources.IRenderLabel).ToString(ctx))
                ElseIf ctx.ContainsKey(name) Then
                    Dim v As Object = ctx(name)
                    If v Is Nothing OrElse TypeOf v Is DBNull Then
                    ElseIf f IsNot Nothing AndAlso TypeOf v Is IFormattable Then
                        sb.Append(CType(v, IFormattable).ToString(f, Nothing))
                    ElseIf f IsNot Nothing AndAlso TypeOf v Is String AndAlso IsDate(v) Then
                        sb.Append(CDate(v).ToString(f))
                    Else
                        sb.Append(v.ToString())
                    End If
                Else
                    sb.Append(fmt.Substring(a, b - a + 1))
                End If
                i = b + 1
            End While
            Return sb.ToString()
        End Function

        ' ---- painting ----

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            Try
                Draw(e.Graphics, ClientRectangle)
            Catch ex As Exception
                TextRenderer.DrawText(e.Graphics, ex.Message, Font, ClientRectangle, Color.Red)
            End Try
        End Sub

        Friend Sub Draw(ByVal g As Graphics, ByVal bounds As Rectangle)
            g.SmoothingMode = SmoothingMode.AntiAlias
            Dim r As Rectangle = bounds
            If Border.Thickness > 0 Then
                Using p As New Pen(Border.Color, Border.Thickness)
                    g.DrawRectangle(p, r.X + Border.Thickness \ 2, r.Y + Border.Thickness \ 2, r.Width - Border.Thickness, r.Height - Border.Thickness)
                End Using
                r.Inflate(-Border.Thickness - 2, -Border.Thickness - 2)
            End If
            ' titles
            If TitleTop.Visible AndAlso Not String.IsNullOrEmpty(TitleTop.Text) Then
                Dim h As Integer = CInt(g.MeasureString(TitleTop.Text, TitleTop.Font, r.Width).Height) + 4
                DrawText(g, TitleTop.Text, TitleTop.Font, TitleTop.FontColor, New Rectangle(r.X, r.Y, r.Width, h), TitleTop.HorizontalAlign, StringAlignment.Center, TextOrientation.Horizontal)
                r = New Rectangle(r.X, r.Y + h, r.Width, r.Height - h)
            End If
            Dim t As Table = ReadTable()
            Dim series As List(Of String) = Nothing, categories As List(Of String) = Nothing
            Dim values As Double?(,) = Nothing
            Arrange(t, series, categories, values)
            ' legend
            If Legend.Visible AndAlso series.Count > 0 Then r = DrawLegend(g, r, If(ChartType = ChartType.PieChart, categories, series))
            If TitleLeft.Visible AndAlso Not String.IsNullOrEmpty(TitleLeft.Text) Then
                Dim w As Integer
                If TitleLeft.Orientation = TextOrientation.Horizontal Then w = Math.Min(r.Width \ 4, CInt(g.MeasureString(TitleLeft.Text, TitleLeft.Font).Width) + 6) Else w = TitleLeft.Font.Height + 6
                DrawText(g, TitleLeft.Text, TitleLeft.Font, TitleLeft.FontColor, New Rectangle(r.X, r.Y, w, r.Height), StringAlignment.Center, StringAlignment.Center, TitleLeft.Orientation)
                r = New Rectangle(r.X + w, r.Y, r.Width - w, r.Height)
            End If
            If ChartType = ChartType.PieChart Then
                DrawPie(g, r, categories, values)
                RaiseFill(g, Nothing, Nothing)
                Return
            End If
            ' Any chart type other than bar, stacked bar, stacked column, line, spline and pie
            ' falls through to the grouped-column drawing below in this stub, unlike the
            ' Infragistics control, which draws each of its chart types in its own way.
            Dim horizontal As Boolean = ChartType = ChartType.BarChart OrElse ChartType = ChartType.StackBarChart
            Dim stacked As Boolean = ChartType = ChartType.StackBarChart OrElse ChartType = ChartType.StackColumnChart
            ' value range
            Dim vmin As Double = 0, vmax As Double = 0, any As Boolean = False
            For c As Integer = 0 To categories.Count - 1
                Dim pos As Double = 0, neg As Double = 0
                For s As Integer = 0 To series.Count - 1
                    If Not values(s, c).HasValue Then Continue For
                    Dim v As Double = values(s, c).Value
                    If stacked Then
                        If v >= 0 Then pos += v Else neg += v
                    Else
                        If Not any Then vmin = v : vmax = v
                        vmin = Math.Min(vmin, v) : vmax = Math.Max(vmax, v)
                    End If
                    any = True
                Next
                If stacked Then vmin = Math.Min(vmin, neg) : vmax = Math.Max(vmax, pos)
            Next
            Dim valueAxis As AxisItem = If(horizontal, Axis.X, Axis.Y), catAxis As AxisItem = If(horizontal, Axis.Y, Axis.X)
            If valueAxis.RangeType = AxisRangeType.Custom AndAlso valueAxis.RangeMax > valueAxis.RangeMin Then
                vmin = valueAxis.RangeMin : vmax = valueAxis.RangeMax
            Else
                If ChartType <> ChartType.LineChart AndAlso ChartType <> ChartType.SplineChart OrElse Data.ZeroAligned Then vmin = Math.Min(0, vmin) : vmax = Math.Max(0, vmax)
                If vmax = vmin Then vmax = vmin + 1
                Dim stp As Double = NiceStep(vmax - vmin)
                vmin = Math.Floor(vmin / stp) * stp : vmax = Math.Ceiling(vmax / stp) * stp
            End If
            ' plot area: room for the value labels and the category labels
            Dim xExtent As Integer = If(Axis.X.Labels.Visible AndAlso Axis.X.Visible, Math.Max(Axis.X.Extent, 20), 8)
            Dim yExtent As Integer = If(Axis.Y.Labels.Visible AndAlso Axis.Y.Visible, Math.Max(Axis.Y.Extent, 40), 8)
            Dim plot As New Rectangle(r.X + yExtent, r.Y + 6, Math.Max(10, r.Width - yExtent - 12), Math.Max(10, r.Height - xExtent - 6))
            Dim back As Color = If(Axis.PE IsNot Nothing AndAlso Not Axis.PE.Fill.IsEmpty, Axis.PE.Fill, Axis.BackColor)
            If Not back.IsEmpty Then
                Using b As New SolidBrush(back)
                    g.FillRectangle(b, plot)
                End Using
            End If
            Dim valMap As New AxisMap(vmin, vmax, If(horizontal, plot.Left, plot.Bottom), If(horizontal, plot.Right, plot.Top))
            Dim catMap As New AxisMap(0, Math.Max(1, categories.Count), If(horizontal, plot.Bottom, plot.Left), If(horizontal, plot.Top, plot.Right))
            ' value ticks, grid lines and labels
            Dim stepV As Double = If(valueAxis.TickmarkStyle = AxisTickStyle.DataInterval AndAlso valueAxis.TickmarkInterval > 0, valueAxis.TickmarkInterval, NiceStep(vmax - vmin))
            Dim tick As Double = Math.Ceiling(vmin / stepV) * stepV
            Dim guard As Integer = 0
            While tick <= vmax + stepV * 0.001 AndAlso guard < 200
                Dim pxv As Single = CSng(valMap.Map(tick))
                If valueAxis.MajorGridLines.Visible Then
                    Using p As New Pen(valueAxis.MajorGridLines.Color) With {.DashStyle = If(valueAxis.MajorGridLines.DrawStyle = LineDrawStyle.Dot, DashStyle.Dot, DashStyle.Solid)}
                        If horizontal Then g.DrawLine(p, pxv, plot.Top, pxv, plot.Bottom) Else g.DrawLine(p, plot.Left, pxv, plot.Right, pxv)
                    End Using
                End If
                If valueAxis.Labels.Visible AndAlso valueAxis.Visible Then
                    Dim ctx As New Hashtable()
                    ctx("DATA_VALUE") = tick
                    Dim fmt As String = If(String.IsNullOrEmpty(valueAxis.Labels.ItemFormatString), "<DATA_VALUE:0.##>", valueAxis.Labels.ItemFormatString)
                    Dim text As String = ApplyFormat(fmt, ctx)
                    If horizontal Then
                        DrawText(g, text, valueAxis.Labels.Font, valueAxis.Labels.FontColor, New Rectangle(CInt(pxv) - 30, plot.Bottom + 2, 60, 16), StringAlignment.Center, StringAlignment.Near, TextOrientation.Horizontal)
                    Else
                        DrawText(g, text, valueAxis.Labels.Font, valueAxis.Labels.FontColor, New Rectangle(r.X, CInt(pxv) - 8, yExtent - 4, 16), StringAlignment.Far, StringAlignment.Center, TextOrientation.Horizontal)
                    End If
                End If
                tick += stepV
                guard += 1
            End While
            ' category labels
            If catAxis.Labels.Visible AndAlso catAxis.Visible Then
                For c As Integer = 0 To categories.Count - 1
                    Dim a As Double = catMap.Map(c), b As Double = catMap.Map(c + 1)
                    If horizontal Then
                        DrawText(g, categories(c), catAxis.Labels.Font, catAxis.Labels.FontColor, New Rectangle(r.X, CInt(Math.Min(a, b)), yExtent - 4, CInt(Math.Abs(b - a))), StringAlignment.Far, StringAlignment.Center, TextOrientation.Horizontal)
                    Else
                        Dim vertical As Boolean = (b - a) < g.MeasureString(categories(c), catAxis.Labels.Font).Width
                        DrawText(g, categories(c), catAxis.Labels.Font, catAxis.Labels.FontColor, New Rectangle(CInt(a), plot.Bottom + 2, CInt(b - a), xExtent - 2), StringAlignment.Center, StringAlignment.Near,
                                 If(vertical, TextOrientation.VerticalLeftFacing, TextOrientation.Horizontal))
                    End If
                Next
            End If
            ' the data
            Dim zero As Double = valMap.Map(Math.Max(vmin, Math.Min(vmax, 0)))
            If ChartType = ChartType.LineChart OrElse ChartType = ChartType.SplineChart Then
                For s As Integer = 0 To series.Count - 1
                    Dim pts As New List(Of PointF)()
                    For c As Integer = 0 To categories.Count - 1
                        If values(s, c).HasValue Then pts.Add(New PointF(CSng((catMap.Map(c) + catMap.Map(c + 1)) / 2), CSng(valMap.Map(values(s, c).Value))))
                    Next
                    Using p As New Pen(SeriesColor(s, series.Count), 2)
                        If pts.Count > 1 Then
                            If ChartType = ChartType.SplineChart Then g.DrawCurve(p, pts.ToArray()) Else g.DrawLines(p, pts.ToArray())
                        End If
                        For Each pt As PointF In pts
                            g.FillEllipse(p.Brush, pt.X - 3, pt.Y - 3, 6, 6)
                        Next
                    End Using
                Next
            Else
                For c As Integer = 0 To categories.Count - 1
                    Dim a As Double = catMap.Map(c), b As Double = catMap.Map(c + 1)
                    Dim gap As Double = (b - a) * 0.15
                    Dim width As Double = (b - a - 2 * gap) / If(stacked, 1, Math.Max(1, series.Count))
                    Dim pos As Double = 0, neg As Double = 0
                    For s As Integer = 0 To series.Count - 1
                        If Not values(s, c).HasValue Then Continue For
                        Dim v As Double = values(s, c).Value
                        Dim v0 As Double, v1 As Double
                        If stacked Then
                            If v >= 0 Then v0 = pos : pos += v : v1 = pos Else v0 = neg : neg += v : v1 = neg
                        Else
                            v0 = Math.Max(vmin, Math.Min(vmax, 0)) : v1 = v
                        End If
                        Dim p0 As Double = If(stacked AndAlso v0 = 0, zero, valMap.Map(v0)), p1 As Double = valMap.Map(Math.Max(vmin, Math.Min(vmax, v1)))
                        Dim c0 As Double = a + gap + If(stacked, 0, s * width)
                        Dim rect As RectangleF
                        If horizontal Then
                            rect = New RectangleF(CSng(Math.Min(p0, p1)), CSng(Math.Min(c0, c0 + width)), CSng(Math.Abs(p1 - p0)), CSng(Math.Abs(width)))
                        Else
                            rect = New RectangleF(CSng(c0), CSng(Math.Min(p0, p1)), CSng(width), CSng(Math.Abs(p1 - p0)))
                        End If
                        Using br As New SolidBrush(SeriesColor(s, series.Count))
                            g.FillRectangle(br, rect)
                        End Using
                        g.DrawRectangle(Pens.DimGray, rect.X, rect.Y, rect.Width, rect.Height)
                    Next
                Next
            End If
            ' axis lines
            Using p As New Pen(Color.Black, Math.Max(1, Axis.Y.LineThickness))
                g.DrawLine(p, plot.Left, plot.Top, plot.Left, plot.Bottom)
                g.DrawLine(p, plot.Left, plot.Bottom, plot.Right, plot.Bottom)
            End Using
            Dim xAxis As New ChartAxis(If(horizontal, valMap, catMap)), yAxis As New ChartAxis(If(horizontal, catMap, valMap))
            RaiseFill(g, xAxis, yAxis)
        End Sub

        Private Sub RaiseFill(ByVal g As Graphics, ByVal x As IAdvanceAxis, ByVal y As IAdvanceAxis)
            Dim grid As New Hashtable()
            If x IsNot Nothing Then grid("X") = x
            If y IsNot Nothing Then grid("Y") = y
            ' In this stub the scene graph passed to FillSceneGraph starts empty, so handlers see
            ' only the primitives they add themselves, and those are drawn over the already
            ' painted chart. In the Infragistics control, the scene graph already holds the
            ' chart's own primitives, which handlers can inspect or change.
            Dim scene As New SceneGraph()
            RaiseEvent FillSceneGraph(Me, New FillSceneGraphEventArgs(scene, grid))
            For Each p As Primitive In scene
                p.Render(g)
            Next
        End Sub

        Private Sub DrawPie(ByVal g As Graphics, ByVal r As Rectangle, ByVal categories As List(Of String), ByVal values As Double?(,))
            Dim total As Double = 0
            For c As Integer = 0 To categories.Count - 1
                If values.GetLength(0) > 0 AndAlso values(0, c).HasValue Then total += Math.Abs(values(0, c).Value)
            Next
            If total <= 0 Then Return
            Dim d As Integer = Math.Min(r.Width, r.Height) - 10
            Dim pie As New Rectangle(r.X + (r.Width - d) \ 2, r.Y + (r.Height - d) \ 2, d, d)
            Dim angle As Single = -90
            For c As Integer = 0 To categories.Count - 1
                If Not values(0, c).HasValue Then Continue For
                Dim sweep As Single = CSng(Math.Abs(values(0, c).Value) / total * 360)
                Using br As New SolidBrush(SeriesColor(c, categories.Count))
                    g.FillPie(br, pie, angle, sweep)
                End Using
                g.DrawPie(Pens.White, pie, angle, sweep)
                angle += sweep
            Next
        End Sub

        Private Function DrawLegend(ByVal g As Graphics, ByVal r As Rectangle, ByVal names As List(Of String)) As Rectangle
            Dim f As Font = Legend.Font
            Dim lineH As Integer = f.Height + 4
            Dim items As New List(Of Rectangle)()
            Dim area As Rectangle
            Select Case Legend.Location
                Case LegendLocation.Top, LegendLocation.Bottom
                    ' items flow in rows across the width
                    Dim x As Integer = 0, rows As Integer = 1
                    For Each n As String In names
                        Dim w As Integer = CInt(g.MeasureString(n, f).Width) + 22
                        If x + w > r.Width AndAlso x > 0 Then x = 0 : rows += 1
                        items.Add(New Rectangle(x, (rows - 1) * lineH, w, lineH))
                        x += w
                    Next
                    Dim h As Integer = rows * lineH + Legend.Margins.Top + Legend.Margins.Bottom + 4
                    If Legend.Location = LegendLocation.Top Then
                        area = New Rectangle(r.X, r.Y, r.Width, h) : r = New Rectangle(r.X, r.Y + h, r.Width, r.Height - h)
                    Else
                        area = New Rectangle(r.X, r.Bottom - h, r.Width, h) : r = New Rectangle(r.X, r.Y, r.Width, r.Height - h)
                    End If
                Case Else
                    Dim w As Integer = Math.Max(60, r.Width * Math.Max(10, Math.Min(50, Legend.SpanPercentage)) \ 100)
                    For i As Integer = 0 To names.Count - 1
                        items.Add(New Rectangle(0, i * lineH, w, lineH))
                    Next
                    If Legend.Location = LegendLocation.Left Then
                        area = New Rectangle(r.X, r.Y, w, r.Height) : r = New Rectangle(r.X + w, r.Y, r.Width - w, r.Height)
                    Else
                        area = New Rectangle(r.Right - w, r.Y, w, r.Height) : r = New Rectangle(r.X, r.Y, r.Width - w, r.Height)
                    End If
            End Select
            For i As Integer = 0 To names.Count - 1
                Dim it As Rectangle = items(i)
                it.Offset(area.X + 2, area.Y + Legend.Margins.Top + 2)
                Using br As New SolidBrush(SeriesColor(i, names.Count))
                    g.FillRectangle(br, it.X, it.Y + (it.Height - 10) \ 2, 12, 10)
                End Using
                DrawText(g, names(i), f, Legend.FontColor, New Rectangle(it.X + 16, it.Y, it.Width - 16, it.Height), StringAlignment.Near, StringAlignment.Center, TextOrientation.Horizontal)
            Next
            Return r
        End Function

        Friend Function SeriesColor(ByVal i As Integer, ByVal count As Integer) As Color
            Dim pal As Color() = ColorModel.CustomPalette
            Dim c As Color
            If pal IsNot Nothing AndAlso pal.Length > 0 Then
                c = pal(i Mod pal.Length)
            ElseIf count > 1 Then
                Dim f As Double = i / (count - 1)
                Dim a As Color = ColorModel.ColorBegin, b As Color = ColorModel.ColorEnd
                c = Color.FromArgb(CInt(a.R + (CInt(b.R) - a.R) * f), CInt(a.G + (CInt(b.G) - a.G) * f), CInt(a.B + (CInt(b.B) - a.B) * f))
            Else
                c = ColorModel.ColorBegin
            End If
            Return Color.FromArgb(If(ColorModel.AlphaLevel = 0, 255, CInt(ColorModel.AlphaLevel)), c)
        End Function

        Friend Shared Sub DrawText(ByVal g As Graphics, ByVal text As String, ByVal f As Font, ByVal color As Color, ByVal r As Rectangle,
                                   ByVal h As StringAlignment, ByVal v As StringAlignment, ByVal orientation As TextOrientation)
            If String.IsNullOrEmpty(text) OrElse r.Width <= 0 OrElse r.Height <= 0 Then Return
            Using br As New SolidBrush(If(color.IsEmpty, Drawing.Color.Black, color)), sf As New StringFormat With {.Alignment = h, .LineAlignment = v, .Trimming = StringTrimming.EllipsisCharacter}
                If orientation = TextOrientation.Horizontal Then
                    g.DrawString(text, f, br, r, sf)
                Else
                    Dim state As GraphicsState = g.Save()
                    g.TranslateTransform(r.X + r.Width / 2.0F, r.Y + r.Height / 2.0F)
                    g.RotateTransform(-90)
                    g.DrawString(text, f, br, New RectangleF(-r.Height / 2.0F, -r.Width / 2.0F, r.Height, r.Width), sf)
                    g.Restore(state)
                End If
            End Using
        End Sub

        Private Shared Function NiceStep(ByVal span As Double) As Double
            If span <= 0 Then Return 1
            Dim raw As Double = span / 8
            Dim mag As Double = Math.Pow(10, Math.Floor(Math.Log10(raw)))
            For Each m As Double In {1, 2, 2.5, 5, 10}
                If raw <= m * mag Then Return m * mag
            Next
            Return 10 * mag
        End Function
    End Class

    ''' <summary>Maps values of one axis to pixels.</summary>
    Friend Class AxisMap
        Public ReadOnly Min As Double, Max As Double, P0 As Double, P1 As Double
        Public Sub New(ByVal min As Double, ByVal max As Double, ByVal p0 As Double, ByVal p1 As Double)
            Me.Min = min : Me.Max = max : Me.P0 = p0 : Me.P1 = p1
        End Sub
        Public Function Map(ByVal v As Double) As Double
            If Max = Min Then Return P0
            Return P0 + (v - Min) / (Max - Min) * (P1 - P0)
        End Function
    End Class

    Friend Class ChartAxis
        Implements IAdvanceAxis
        Private ReadOnly _m As AxisMap
        Public Sub New(ByVal m As AxisMap)
            _m = m
        End Sub
        Public Function Map(ByVal value As Object) As Double Implements IAdvanceAxis.Map
            Return _m.Map(Convert.ToDouble(value))
        End Function
        Public ReadOnly Property MapMinimum As Double Implements IAdvanceAxis.MapMinimum
            Get
                Return _m.P0
            End Get
        End Property
        Public ReadOnly Property MapMaximum As Double Implements IAdvanceAxis.MapMaximum
            Get
                Return _m.P1
            End Get
        End Property
    End Class

End Namespace
