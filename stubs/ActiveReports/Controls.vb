' Stand-in for the report controls of DataDynamics ActiveReports (Label, TextBox, CheckBox, RichTextBox,
' Picture, Line, Shape, SubReport, CrossSectionBox): placed in inches inside their section, each turns
' itself into page items when its section is laid out. Rich text is printed as its plain text.
Imports System.ComponentModel
Imports System.Drawing.Drawing2D
Imports DataDynamics.ActiveReports.Document

Namespace DataDynamics.ActiveReports
    Public Enum BorderLineStyle
        None = 0
        Solid = 1
        Dash = 2
        Dot = 3
        DashDot = 4
        DashDotDot = 5
        [Double] = 6
        ThickSolid = 7
        ThickDash = 8
        ThickDot = 9
        ThickDashDot = 10
        ThickDashDotDot = 11
        ThickDouble = 12
    End Enum

    Public Enum TextAlignment
        Left = 0
        Right = 1
        Center = 2
        Justify = 3
    End Enum

    Public Enum SizeModes
        Clip = 0
        Stretch = 1
        Zoom = 2
    End Enum

    Public Enum PictureAlignment
        TopLeft = 0
        TopRight = 1
        Center = 2
        BottomLeft = 3
        BottomRight = 4
    End Enum

    Public Enum LineStyle
        Transparent = 0
        Solid = 1
        Dash = 2
        Dot = 3
        DashDot = 4
        DashDotDot = 5
    End Enum

    Public Enum ShapeType
        Rectangle = 0
        Ellipse = 1
        RoundRect = 2
    End Enum

    Public Enum RichTextType
        Text = 0
        RTF = 1
        Html = 2
    End Enum

    Public Class Border
        Public Property LeftStyle As BorderLineStyle
        Public Property RightStyle As BorderLineStyle
        Public Property TopStyle As BorderLineStyle
        Public Property BottomStyle As BorderLineStyle
        Public Property LeftColor As Color = Color.Black
        Public Property RightColor As Color = Color.Black
        Public Property TopColor As Color = Color.Black
        Public Property BottomColor As Color = Color.Black
        Public Property ShadowStyle As Integer
        Public Property ShadowColor As Color = Color.Black

        ''' <summary>
        ''' No shadow is added here because ShadowStyle and ShadowColor are never read, unlike
        ''' ActiveReports, which draws the border's shadow.
        ''' </summary>
        Friend Sub AddTo(ByVal items As List(Of PageItem), ByVal x As Single, ByVal y As Single, ByVal w As Single, ByVal h As Single)
            Edge(items, LeftStyle, LeftColor, x, y, x, y + h)
            Edge(items, RightStyle, RightColor, x + w, y, x + w, y + h)
            Edge(items, TopStyle, TopColor, x, y, x + w, y)
            Edge(items, BottomStyle, BottomColor, x, y + h, x + w, y + h)
        End Sub

        Private Shared Sub Edge(ByVal items As List(Of PageItem), ByVal st As BorderLineStyle, ByVal c As Color, ByVal x1 As Single, ByVal y1 As Single, ByVal x2 As Single, ByVal y2 As Single)
            If st = BorderLineStyle.None Then Return
            Dim dash = DashStyle.Solid
            ' Double and ThickDouble match no case, so each comes out as one solid line (thick for
            ' ThickDouble). ActiveReports draws two parallel lines for them.
            Select Case st
                Case BorderLineStyle.Dash, BorderLineStyle.ThickDash : dash = DashStyle.Dash
                Case BorderLineStyle.Dot, BorderLineStyle.ThickDot : dash = DashStyle.Dot
                Case BorderLineStyle.DashDot, BorderLineStyle.ThickDashDot : dash = DashStyle.DashDot
                Case BorderLineStyle.DashDotDot, BorderLineStyle.ThickDashDotDot : dash = DashStyle.DashDotDot
            End Select
            items.Add(New LineItem With {.X = x1, .Y = y1, .W = x2 - x1, .H = y2 - y1, .Color = c, .Dash = dash,
                      .Weight = If(st >= BorderLineStyle.ThickSolid, 2.0F, 0.75F)})
        End Sub
    End Class

    ' Position and size in inches within the section.
    Public MustInherit Class ARControl
        Implements ISupportInitialize
        Public Property Name As String
        Public Property Tag As Object
        Public Overridable Property Visible As Boolean = True
        Public Overridable Property Left As Single
        Public Overridable Property Top As Single
        Public Overridable Property Width As Single
        Public Overridable Property Height As Single
        Private ReadOnly _border As New Border

        Public ReadOnly Property Border As Border
            Get
                Return _border
            End Get
        End Property

        Public Property Location As PointF
            Get
                Return New PointF(Left, Top)
            End Get
            Set(ByVal value As PointF)
                Left = value.X : Top = value.Y
            End Set
        End Property

        Public Property Size As SizeF
            Get
                Return New SizeF(Width, Height)
            End Get
            Set(ByVal value As SizeF)
                Width = value.Width : Height = value.Height
            End Set
        End Property

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub

        ' Whether a smaller result may pull the controls below it up.
        Friend Overridable ReadOnly Property Shrinks As Boolean
            Get
                Return False
            End Get
        End Property

        ' The page items of the control in section coordinates; height is set to the height it takes.
        Friend MustOverride Function Layout(ByVal ctx As LayoutContext, ByRef height As Single) As List(Of PageItem)

        Friend Function Framed(ByVal items As List(Of PageItem), ByVal h As Single) As List(Of PageItem)
            _border.AddTo(items, Left, Top, Width, h)
            Return items
        End Function

        Friend Shared Function Dash(ByVal st As LineStyle) As DashStyle
            Select Case st
                Case LineStyle.Dash : Return DashStyle.Dash
                Case LineStyle.Dot : Return DashStyle.Dot
                Case LineStyle.DashDot : Return DashStyle.DashDot
                Case LineStyle.DashDotDot : Return DashStyle.DashDotDot
            End Select
            Return DashStyle.Solid
        End Function
    End Class

    Public Class ARControlCollection
        Implements IEnumerable
        Private ReadOnly _list As New List(Of ARControl)
        Friend Owner As Section

        Public Sub AddRange(ByVal controls As ARControl())
            For Each c In controls : Add(c) : Next
        End Sub

        Public Sub Add(ByVal control As ARControl)
            _list.Add(control)
        End Sub

        Public ReadOnly Property Count As Integer
            Get
                Return _list.Count
            End Get
        End Property

        Default Public ReadOnly Property Item(ByVal index As Integer) As ARControl
            Get
                Return _list(index)
            End Get
        End Property

        Default Public ReadOnly Property Item(ByVal name As String) As ARControl
            Get
                Return _list.FirstOrDefault(Function(c) String.Equals(c.Name, name, StringComparison.OrdinalIgnoreCase))
            End Get
        End Property

        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return _list.GetEnumerator()
        End Function

        Friend ReadOnly Property List As List(Of ARControl)
            Get
                Return _list
            End Get
        End Property
    End Class

    ' Controls that print text in a style (font, colour, alignment).
    Public MustInherit Class StyledControl
        Inherits ARControl
        Private ReadOnly _style As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
        Public Property ClassName As String = "Normal"
        Public Property BackColor As Color = Color.Transparent
        Public Property WordWrap As Boolean = True
        Public Property MultiLine As Boolean = True

        Public Property Style As String
            Get
                Return StyleText.ToCss(_style)
            End Get
            Set(ByVal value As String)
                _style.Clear()
                For Each kv In StyleText.Parse(value) : _style(kv.Key) = kv.Value : Next
            End Set
        End Property

        Public Property Font As Font
            Get
                Return StyleText.MakeFont(_style)
            End Get
            Set(ByVal value As Font)
                If value IsNot Nothing Then StyleText.PutFont(_style, value)
            End Set
        End Property

        Public Property ForeColor As Color
            Get
                Return StyleText.ParseColor(Get1("color"), Color.Black)
            End Get
            Set(ByVal value As Color)
                _style("color") = ColorTranslator.ToHtml(value)
            End Set
        End Property

        Public Property Alignment As TextAlignment
            Get
                Select Case LCase(Get1("text-align"))
                    Case "right" : Return TextAlignment.Right
                    Case "center" : Return TextAlignment.Center
                    Case "justify" : Return TextAlignment.Justify
                End Select
                Return TextAlignment.Left
            End Get
            Set(ByVal value As TextAlignment)
                _style("text-align") = value.ToString().ToLowerInvariant()
            End Set
        End Property

        Private Function Get1(ByVal key As String) As String
            Dim v As String = Nothing
            _style.TryGetValue(key, v)
            Return v
        End Function

        Friend Function Resolved(ByVal ctx As LayoutContext) As Dictionary(Of String, String)
            Dim d = ctx.Report.StyleSheet.Resolve(If(ClassName, "Normal"))
            For Each kv In _style : d(kv.Key) = kv.Value : Next
            Return d
        End Function

        ' Lines of text wrapped to the width; grows the height when grow is set.
        Friend Function TextLayout(ByVal ctx As LayoutContext, ByVal text As String, ByVal x As Single, ByVal w As Single,
                                   ByVal grow As Boolean, ByVal angle As Single, ByRef height As Single) As List(Of PageItem)
            Dim items As New List(Of PageItem)
            Dim d = Resolved(ctx)
            Dim f = StyleText.MakeFont(d)
            Dim fg = StyleText.ParseColor(If(d.ContainsKey("color"), d("color"), Nothing), Color.Black)
            Dim back = If(BackColor.A > 0, BackColor, StyleText.ParseColor(If(d.ContainsKey("background-color"), d("background-color"), Nothing), Color.Transparent))
            Dim align = StringAlignment.Near
            ' Justify has no case of its own, so justified text is laid out left-aligned here,
            ' unlike ActiveReports, which spreads each line to the width.
            Select Case If(d.ContainsKey("text-align"), d("text-align").ToLowerInvariant(), "")
                Case "right" : align = StringAlignment.Far
                Case "center" : align = StringAlignment.Center
            End Select
            Dim h = Height
            If angle <> 0 Then
                items.Add(New TextItem With {.Text = If(text, ""), .Font = f, .Color = fg, .Align = align, .Angle = angle, .X = x, .Y = Top, .W = w, .H = h})
            Else
                Dim pad = 0.02F
                Dim lines = LayoutContext.Wrap(If(text, ""), f, w - 2 * pad, WordWrap AndAlso MultiLine)
                Dim lh = LayoutContext.LineHeight(f)
                Dim n = lines.Count
                If grow Then
                    h = Math.Max(h, n * lh)
                ElseIf Shrinks Then
                    h = n * lh
                Else
                    n = Math.Min(n, Math.Max(1, CInt(Math.Floor(h / lh + 0.05))))
                End If
                Dim off = 0.0F, va As String = Nothing
                If d.TryGetValue("vertical-align", va) Then
                    If va = "middle" Then off = Math.Max(0, (h - n * lh) / 2)
                    If va = "bottom" Then off = Math.Max(0, h - n * lh)
                End If
                For i = 0 To n - 1
                    If lines(i) <> "" Then items.Add(New TextItem With {.Text = lines(i), .Font = f, .Color = fg, .Align = align, .X = x + pad, .Y = Top + off + i * lh, .W = w - 2 * pad, .H = lh})
                Next
            End If
            If back.A > 0 Then items.Insert(0, New BoxItem With {.Fill = back, .X = x, .Y = Top, .W = w, .H = h})
            height = h
            Return Framed(items, h)
        End Function
    End Class

    Public Class Label
        Inherits StyledControl
        Public Property Text As String = ""
        Public Property HyperLink As String
        ' Tenths of a degree, counter-clockwise (900 prints upwards).
        Public Property Angle As Integer

        Public Property Value As Object
            Get
                Return Text
            End Get
            Set(ByVal value As Object)
                Text = If(value Is Nothing OrElse TypeOf value Is DBNull, "", value.ToString())
            End Set
        End Property

        Friend Overrides Function Layout(ByVal ctx As LayoutContext, ByRef height As Single) As List(Of PageItem)
            Return TextLayout(ctx, Text, Left, Width, False, Angle / 10.0F, height)
        End Function
    End Class

    Public Class TextBox
        Inherits StyledControl
        Private _value As Object = ""
        Public Property OutputFormat As String
        Public Property CanGrow As Boolean = True
        Public Property CanShrink As Boolean
        Public Property DistinctField As String
        Public Property DataField As String
        Public Property HyperLink As String

        Public Property Value As Object
            Get
                Return _value
            End Get
            Set(ByVal value As Object)
                _value = value
            End Set
        End Property

        ' The value as printed: through OutputFormat where it is a number or date.
        Public Property Text As String
            Get
                If _value Is Nothing OrElse TypeOf _value Is DBNull Then Return ""
                If Not String.IsNullOrEmpty(OutputFormat) AndAlso Not TypeOf _value Is String Then
                    Try
                        Return Strings.Format(_value, OutputFormat)
                    Catch
                    End Try
                End If
                Return _value.ToString()
            End Get
            Set(ByVal value As String)
                _value = value
            End Set
        End Property

        Friend Overrides ReadOnly Property Shrinks As Boolean
            Get
                Return CanShrink
            End Get
        End Property

        Friend Overrides Function Layout(ByVal ctx As LayoutContext, ByRef height As Single) As List(Of PageItem)
            If Not String.IsNullOrEmpty(DataField) AndAlso ctx.Report.Fields.Contains(DataField) Then _value = ctx.Report.Fields(DataField).Value
            Return TextLayout(ctx, Text, Left, Width, CanGrow, 0, height)
        End Function
    End Class

    Public Class CheckBox
        Inherits StyledControl
        Public Property Checked As Boolean
        Public Property Text As String = ""

        Friend Overrides Function Layout(ByVal ctx As LayoutContext, ByRef height As Single) As List(Of PageItem)
            Dim s = Math.Min(0.13F, Math.Max(Height - 0.02F, 0.05F))
            Dim y = Top + Math.Max(0, (Height - s) / 2)
            Dim items = TextLayout(ctx, Text, Left + s + 0.05F, Math.Max(0.05F, Width - s - 0.05F), False, 0, height)
            items.Add(New BoxItem With {.X = Left, .Y = y, .W = s, .H = s, .LineColor = Color.Black, .Weight = 0.75F})
            If Checked Then
                items.Add(New LineItem With {.X = Left + s * 0.2F, .Y = y + s * 0.5F, .W = s * 0.2F, .H = s * 0.3F, .Weight = 1.2F})
                items.Add(New LineItem With {.X = Left + s * 0.4F, .Y = y + s * 0.8F, .W = s * 0.45F, .H = -s * 0.6F, .Weight = 1.2F})
            End If
            Return items
        End Function
    End Class

    ' Rich text is printed as its plain text, in the control's font.
    Public Class RichTextBox
        Inherits StyledControl
        Public Property Text As String = ""
        Public Property CanGrow As Boolean = True
        Public Property CanShrink As Boolean
        Public Property AutoReplaceFields As Boolean
        Private _rtf As String

        Public Property RTF As String
            Get
                Return _rtf
            End Get
            Set(ByVal value As String)
                _rtf = value
                Text = PlainText(value)
            End Set
        End Property

        Public Sub Load(ByVal stream As IO.Stream, ByVal type As RichTextType)
            Using r As New IO.StreamReader(stream, System.Text.Encoding.Default)
                Dim s = r.ReadToEnd()
                If type = RichTextType.Text Then Text = s : _rtf = Nothing Else RTF = s
            End Using
        End Sub

        Private Shared Function PlainText(ByVal rtf As String) As String
            If String.IsNullOrEmpty(rtf) OrElse Not rtf.TrimStart().StartsWith("{\rtf") Then Return If(rtf, "")
            Using box As New System.Windows.Forms.RichTextBox
                box.Rtf = rtf
                Return box.Text
            End Using
        End Function

        Friend Overrides ReadOnly Property Shrinks As Boolean
            Get
                Return CanShrink
            End Get
        End Property

        Friend Overrides Function Layout(ByVal ctx As LayoutContext, ByRef height As Single) As List(Of PageItem)
            Dim s = Text
            If AutoReplaceFields Then
                For Each f As Field In ctx.Report.Fields
                    s = s.Replace("[" & f.Name & "]", If(f.Value Is Nothing, "", f.Value.ToString()))
                Next
            End If
            Return TextLayout(ctx, s, Left, Width, CanGrow, 0, height)
        End Function
    End Class

    Public Class Picture
        Inherits ARControl
        Public Property Image As Image
        Public Property SizeMode As SizeModes = SizeModes.Clip
        Public Property PictureAlignment As PictureAlignment = PictureAlignment.Center
        Public Property LineColor As Color = Color.Black
        Public Property LineWeight As Single = 1
        Public Property LineStyle As LineStyle = LineStyle.Transparent
        Public Property BackColor As Color = Color.Transparent
        Public Property HyperLink As String

        ' Raw image bytes (as the designer stores them); Nothing clears nothing.
        Public Property ImageData As IO.Stream
            Get
                Return Nothing
            End Get
            Set(ByVal value As IO.Stream)
                If value IsNot Nothing Then Image = Image.FromStream(value)
            End Set
        End Property

        Friend Overrides Function Layout(ByVal ctx As LayoutContext, ByRef height As Single) As List(Of PageItem)
            Dim items As New List(Of PageItem)
            height = Height
            If BackColor.A > 0 Then items.Add(New BoxItem With {.Fill = BackColor, .X = Left, .Y = Top, .W = Width, .H = Height})
            If Image IsNot Nothing Then
                Dim iw = Image.Width / Math.Max(1.0F, Image.HorizontalResolution), ih = Image.Height / Math.Max(1.0F, Image.VerticalResolution)
                Dim w = iw, h = ih
                If SizeMode = SizeModes.Stretch Then
                    w = Width : h = Height
                ElseIf SizeMode = SizeModes.Zoom Then
                    Dim k = Math.Min(Width / iw, Height / ih)
                    w = iw * k : h = ih * k
                Else
                    w = Math.Min(w, Width) : h = Math.Min(h, Height)
                End If
                Dim x = Left, y = Top
                Select Case PictureAlignment
                    Case PictureAlignment.Center : x += (Width - w) / 2 : y += (Height - h) / 2
                    Case PictureAlignment.TopRight : x += Width - w
                    Case PictureAlignment.BottomLeft : y += Height - h
                    Case PictureAlignment.BottomRight : x += Width - w : y += Height - h
                End Select
                items.Add(New ImageItem With {.Img = Image, .X = x, .Y = y, .W = w, .H = h})
            End If
            If LineStyle <> LineStyle.Transparent AndAlso LineWeight > 0 Then
                items.Add(New BoxItem With {.LineColor = LineColor, .Weight = LineWeight, .Dash = Dash(LineStyle), .X = Left, .Y = Top, .W = Width, .H = Height})
            End If
            Return Framed(items, height)
        End Function
    End Class

    ' A line from (X1, Y1) to (X2, Y2) in section inches.
    Public Class Line
        Inherits ARControl
        Public Property X1 As Single
        Public Property Y1 As Single
        Public Property X2 As Single
        Public Property Y2 As Single
        Public Property LineWeight As Single = 1
        Public Property LineColor As Color = Color.Black
        Public Property LineStyle As LineStyle = LineStyle.Solid

        Public Overrides Property Left As Single
            Get
                Return Math.Min(X1, X2)
            End Get
            Set(ByVal value As Single)
                Dim d = value - Left : X1 += d : X2 += d
            End Set
        End Property

        Public Overrides Property Top As Single
            Get
                Return Math.Min(Y1, Y2)
            End Get
            Set(ByVal value As Single)
                Dim d = value - Top : Y1 += d : Y2 += d
            End Set
        End Property

        Public Overrides Property Width As Single
            Get
                Return Math.Abs(X2 - X1)
            End Get
            Set(ByVal value As Single)
                If X2 >= X1 Then X2 = X1 + value Else X1 = X2 + value
            End Set
        End Property

        Public Overrides Property Height As Single
            Get
                Return Math.Abs(Y2 - Y1)
            End Get
            Set(ByVal value As Single)
                If Y2 >= Y1 Then Y2 = Y1 + value Else Y1 = Y2 + value
            End Set
        End Property

        Friend Overrides Function Layout(ByVal ctx As LayoutContext, ByRef height As Single) As List(Of PageItem)
            height = Height
            Dim items As New List(Of PageItem)
            If LineStyle <> LineStyle.Transparent Then items.Add(New LineItem With {.X = X1, .Y = Y1, .W = X2 - X1, .H = Y2 - Y1, .Color = LineColor, .Weight = LineWeight, .Dash = Dash(LineStyle)})
            Return items
        End Function
    End Class

    Public Class Shape
        Inherits ARControl
        Public Property Style As ShapeType = ShapeType.Rectangle
        Public Property LineColor As Color = Color.Black
        Public Property LineWeight As Single = 1
        Public Property LineStyle As LineStyle = LineStyle.Solid
        Public Property BackColor As Color = Color.Transparent
        ' Percent of the shorter side, for RoundRect.
        Public Property RoundingRadius As Single = 10

        Friend Overrides Function Layout(ByVal ctx As LayoutContext, ByRef height As Single) As List(Of PageItem)
            height = Height
            Dim items As New List(Of PageItem) From {New BoxItem With {.X = Left, .Y = Top, .W = Width, .H = Height, .Fill = BackColor,
                .LineColor = If(LineStyle = LineStyle.Transparent, Color.Empty, LineColor), .Weight = LineWeight, .Dash = Dash(LineStyle),
                .Ellipse = Style = ShapeType.Ellipse, .Radius = If(Style = ShapeType.RoundRect, Math.Min(Width, Height) * RoundingRadius / 100, 0)}}
            Return Framed(items, height)
        End Function
    End Class

    ' A box drawn from its top to the bottom of the section it stands in.
    Public Class CrossSectionBox
        Inherits ARControl
        Public Property LineColor As Color = Color.Black
        Public Property LineWeight As Single = 1
        Public Property LineStyle As LineStyle = LineStyle.Solid
        Public Property BackColor As Color = Color.Transparent
        Public Property Bottom As Single
        Public Property Right As Single

        Friend Overrides Function Layout(ByVal ctx As LayoutContext, ByRef height As Single) As List(Of PageItem)
            height = Height
            Dim w = If(Width > 0, Width, Math.Max(0, Right - Left))
            Return New List(Of PageItem) From {New BoxItem With {.X = Left, .Y = Top, .W = w, .H = Math.Max(Height, 0.01F), .Fill = BackColor,
                .LineColor = If(LineStyle = LineStyle.Transparent, Color.Empty, LineColor), .Weight = LineWeight, .Dash = Dash(LineStyle)}}
        End Function
    End Class

    ' Runs its report inside the section, without page header or footer; the section grows to hold it.
    Public Class SubReport
        Inherits ARControl
        Public Property Report As ActiveReport
        Public Property ReportName As String
        Public Property CloseBorder As Boolean
        Public Property CanGrow As Boolean = True
        Public Property CanShrink As Boolean = True

        Friend Overrides ReadOnly Property Shrinks As Boolean
            Get
                Return CanShrink
            End Get
        End Property

        Friend Overrides Function Layout(ByVal ctx As LayoutContext, ByRef height As Single) As List(Of PageItem)
            Dim items As New List(Of PageItem)
            height = Height
            If Report Is Nothing Then Return items
            Dim band = Report.RunInline(Width)
            For Each it In band.Items : items.Add(it.Moved(Left, Top)) : Next
            If band.Height > Height AndAlso CanGrow OrElse band.Height < Height AndAlso CanShrink Then height = band.Height
            Return Framed(items, height)
        End Function
    End Class
End Namespace
