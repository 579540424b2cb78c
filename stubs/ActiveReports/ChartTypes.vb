' Stand-in for the chart object model of DataDynamics ActiveReports (namespace DataDynamics.ActiveReports.Chart
' and its Graphics and Annotations parts): areas, axes, series, points, legends, titles, wall ranges and
' annotations as the report designers and code build them. ChartControl (Chart.vb) draws them.
Imports System.Drawing.Drawing2D

Namespace DataDynamics.ActiveReports.Chart.Graphics
    Public Enum LineStyle
        NotSet = 0
        None = 1
        Solid = 2
        Dashed = 3
        Dotted = 4
        DashDot = 5
        DashDotDot = 6
    End Enum

    Public Enum GradientType
        Vertical = 0
        Horizontal = 1
        DiagonalForward = 2
        DiagonalBackward = 3
        Center = 4
    End Enum

    Public Enum BackdropStyle
        NotSet = 0
        Transparent = 1
        Color = 2
        Gradient = 3
        Pattern = 4
        Picture = 5
    End Enum

    Public Enum PicturePutStyle
        NotSet = 0
        Stretched = 1
        Center = 2
        Tiled = 3
    End Enum

    Public Enum AntiAliasMode
        None = 0
        Graphics = 1
        Text = 2
        [On] = 3
        All = 4
    End Enum

    Public Enum ProjectionType
        Orthogonal = 0
        Oblique = 1
        Perspective = 2
        Identical = 3
    End Enum

    Public Class Line
        Public Property Color As Color = Color.Black
        Public Property Thickness As Integer = 1
        Public Property Style As LineStyle = LineStyle.Solid

        Public Sub New()
        End Sub

        Public Sub New(ByVal color As Color)
            Me.Color = color
        End Sub

        Public Sub New(ByVal color As Color, ByVal thickness As Integer)
            Me.Color = color : Me.Thickness = thickness
        End Sub

        Public Sub New(ByVal color As Color, ByVal style As LineStyle)
            Me.Color = color : Me.Style = style
        End Sub

        Public Sub New(ByVal color As Color, ByVal thickness As Integer, ByVal style As LineStyle)
            Me.Color = color : Me.Thickness = thickness : Me.Style = style
        End Sub

        Friend ReadOnly Property Shown As Boolean
            Get
                Return Style <> LineStyle.None AndAlso Color.A > 0 AndAlso Thickness > 0
            End Get
        End Property

        Friend Function Pen(ByVal scale As Single) As Pen
            Dim p As New Pen(Color, Math.Max(1, Thickness * scale))
            If Style = LineStyle.Dashed Then p.DashStyle = DashStyle.Dash
            If Style = LineStyle.Dotted Then p.DashStyle = DashStyle.Dot
            If Style = LineStyle.DashDot Then p.DashStyle = DashStyle.DashDot
            If Style = LineStyle.DashDotDot Then p.DashStyle = DashStyle.DashDotDot
            Return p
        End Function
    End Class

    Public Class Backdrop
        Public Property Style As BackdropStyle = BackdropStyle.Color
        Public Property Color As Color = Color.White
        Public Property Color2 As Color = Color.White
        Public Property Gradient As GradientType
        Public Property Pattern As HatchStyle
        Public Property Picture As Image
        Public Property PicturePutStyle As PicturePutStyle

        Public Sub New()
            Style = BackdropStyle.Transparent
        End Sub

        Public Sub New(ByVal color As Color)
            Me.Color = color : Color2 = color
        End Sub

        Public Sub New(ByVal color As Color, ByVal alpha As Byte)
            Me.New(Color.FromArgb(alpha, color))
        End Sub

        Public Sub New(ByVal gradient As GradientType, ByVal color As Color, ByVal color2 As Color)
            Style = BackdropStyle.Gradient : Me.Gradient = gradient : Me.Color = color : Me.Color2 = color2
        End Sub

        Public Sub New(ByVal style As BackdropStyle, ByVal color As Color, ByVal color2 As Color, ByVal gradient As GradientType, ByVal pattern As HatchStyle, ByVal picture As Image, ByVal picturePutStyle As PicturePutStyle)
            Me.Style = style : Me.Color = color : Me.Color2 = color2 : Me.Gradient = gradient : Me.Pattern = pattern : Me.Picture = picture : Me.PicturePutStyle = picturePutStyle
        End Sub

        ' The brush that fills r, or Nothing where nothing is drawn.
        Friend Function Brush(ByVal r As RectangleF) As Brush
            If r.Width <= 0 OrElse r.Height <= 0 Then Return Nothing
            Select Case Style
                ' In this stub a Picture backdrop gives no brush, so its image is never drawn.
                ' ActiveReports paints the picture as the PicturePutStyle sets.
                Case BackdropStyle.Transparent, BackdropStyle.NotSet, BackdropStyle.Picture
                    Return Nothing
                Case BackdropStyle.Gradient
                    ' Only Horizontal gives a horizontal gradient here. Every other GradientType,
                    ' the diagonal and Center ones included, falls back to a vertical gradient,
                    ' unlike ActiveReports, which draws each type as named.
                    Return New LinearGradientBrush(r, Color, Color2, If(Gradient = GradientType.Horizontal, LinearGradientMode.Horizontal, LinearGradientMode.Vertical))
                Case BackdropStyle.Pattern
                    Return New HatchBrush(Pattern, Color2, Color)
            End Select
            Return If(Color.A = 0, Nothing, New SolidBrush(Color))
        End Function

        Friend Sub Fill(ByVal g As System.Drawing.Graphics, ByVal r As RectangleF)
            Using b = Brush(r)
                If b IsNot Nothing Then g.FillRectangle(b, r)
            End Using
        End Sub
    End Class

    Public Class Point2d
        Public Property X As Single
        Public Property Y As Single

        Public Sub New()
        End Sub

        Public Sub New(ByVal x As Single, ByVal y As Single)
            Me.X = x : Me.Y = y
        End Sub
    End Class

    Public Class Point3d
        Public Property X As Single
        Public Property Y As Single
        Public Property Z As Single

        Public Sub New(ByVal x As Single, ByVal y As Single, ByVal z As Single)
            Me.X = x : Me.Y = y : Me.Z = z
        End Sub
    End Class
End Namespace

Namespace DataDynamics.ActiveReports.Chart
    Public Enum ChartType
        Area = 0
        Bar = 1
        Bar2D = 2
        Bar3D = 3
        BarY = 4
        StackedBar = 5
        Line = 6
        LineAnnotation = 7
        Pie = 8
        Doughnut = 9
        Doughnut2D = 10
        ValueRange = 11
        Point = 12
    End Enum

    Public Enum MarkerStyle
        None = 0
        Circle = 1
        Square = 2
        Triangle = 3
        Value = 4
        Name = 5
        ValueAndName = 6
    End Enum

    Public Enum StdLegendMarker
        Box = 0
        Line = 1
        Circle = 2
        Bar = 3
    End Enum

    Public Enum DockType
        Top = 0
        Bottom = 1
        Left = 2
        Right = 3
    End Enum

    Public Enum Alignment
        Center = 0
        Top = 1
        Bottom = 2
        Left = 3
        Right = 4
        TopLeft = 5
        TopRight = 6
        BottomLeft = 7
        BottomRight = 8
        NearTop = 9
        FarBottom = 10
    End Enum

    Public Enum LightType
        Ambient = 0
        Directional = 1
        InfiniteDirectional = 2
        Bounded = 3
    End Enum

    Public Enum AxisType
        Normal = 0
        Categorical = 1
        Linear = 2
        X = 3
    End Enum

    Public Enum BarType
        Normal = 0
        Side_By_Side = 1
    End Enum

    Public Enum ColorPalette
        [Default] = 0
        Cool = 1
        Gold = 2
        Palette5 = 3
    End Enum

    <Flags>
    Public Enum UIOptions
        None = 0
        ForceHitTesting = 1
        UserSelection = 2
        ShowToolBar = 4
        ContextCustomize = 8
    End Enum

    Public Class FontInfo
        Public Property Color As Color = Color.Black
        Public Property Font As Font = New Font("Arial", 8)
        ' Degrees, counter-clockwise.
        Public Property Angle As Single

        Public Sub New()
        End Sub

        Public Sub New(ByVal color As Color, ByVal font As Font)
            Me.Color = color : Me.Font = font
        End Sub

        Public Sub New(ByVal color As Color, ByVal font As Font, ByVal angle As Single)
            Me.New(color, font)
            Me.Angle = angle
        End Sub
    End Class

    Public Class Border
        Public Property Line As Graphics.Line = New Graphics.Line(Color.Black, 1, Graphics.LineStyle.None)
        Public Property ShadowWidth As Integer
        Public Property ShadowColor As Color = Color.Black

        Public Sub New()
        End Sub

        Public Sub New(ByVal line As Graphics.Line)
            Me.Line = line
        End Sub

        Public Sub New(ByVal line As Graphics.Line, ByVal shadowWidth As Integer, ByVal shadowColor As Color)
            Me.Line = line : Me.ShadowWidth = shadowWidth : Me.ShadowColor = shadowColor
        End Sub

        Friend Sub Draw(ByVal g As System.Drawing.Graphics, ByVal r As RectangleF, ByVal scale As Single)
            If Line Is Nothing OrElse Not Line.Shown Then Return
            Using p = Line.Pen(scale)
                g.DrawRectangle(p, r.X, r.Y, r.Width, r.Height)
            End Using
        End Sub
    End Class

    Public Class BackdropItem
        Inherits Graphics.Backdrop

        Public Sub New()
        End Sub

        Public Sub New(ByVal color As Color)
            MyBase.New(color)
        End Sub

        Public Sub New(ByVal color As Color, ByVal alpha As Byte)
            MyBase.New(color, alpha)
        End Sub

        Public Sub New(ByVal gradient As Graphics.GradientType, ByVal color As Color, ByVal color2 As Color)
            MyBase.New(gradient, color, color2)
        End Sub

        Public Sub New(ByVal style As Graphics.BackdropStyle, ByVal color As Color, ByVal color2 As Color, ByVal gradient As Graphics.GradientType, ByVal pattern As HatchStyle, ByVal picture As Image, ByVal picturePutStyle As Graphics.PicturePutStyle)
            MyBase.New(style, color, color2, gradient, pattern, picture, picturePutStyle)
        End Sub
    End Class

    ' A list the designers fill with AddRange and the code reads by index.
    Public Class ChartList(Of T)
        Inherits System.Collections.ObjectModel.Collection(Of T)

        Public Sub AddRange(ByVal items As T())
            For Each i In items : Add(i) : Next
        End Sub
    End Class

    Public Class Title
        Public Property Text As String = ""
        Public Property Name As String
        Public Property Font As FontInfo = New FontInfo
        Public Property Border As Border = New Border
        Public Property Backdrop As Graphics.Backdrop = New Graphics.Backdrop
        Public Property DockArea As ChartArea
        Public Property Docking As DockType = DockType.Top
        Public Property Alignment As Alignment = Alignment.Center
        Public Property Visible As Boolean = True
    End Class

    Public Class TitleCollection
        Inherits ChartList(Of Title)
    End Class

    ' Tick marks of an axis; with ShowGrid set, grid lines across the area every Step.
    Public Class Tick
        Public Property Line As Graphics.Line = New Graphics.Line
        Public Property GridLine As Graphics.Line = New Graphics.Line(Color.LightGray)
        Public Property [Step] As Double
        Public Property Length As Single
        Public Property ShowGrid As Boolean

        Public Sub New()
        End Sub

        Public Sub New(ByVal line As Graphics.Line, ByVal gridLine As Graphics.Line, ByVal [step] As Double, ByVal length As Single, ByVal showGrid As Boolean)
            Me.Line = line : Me.GridLine = gridLine : Me.Step = [step] : Me.Length = length : Me.ShowGrid = showGrid
        End Sub
    End Class

    Public Class AxisBase
        Public Property Name As String
        Public Property AxisType As AxisType
        Public Property Title As String = ""
        Public Property TitleFont As FontInfo = New FontInfo
        Public Property LabelFont As FontInfo = New FontInfo
        Public Property Labels As New System.Collections.Specialized.StringCollection
        Public Property LabelsVisible As Boolean = True
        Public Property LabelsGap As Integer
        Public Property LabelsAtBottom As Boolean
        Public Property Line As Graphics.Line = New Graphics.Line
        Public Property MajorTick As Tick = New Tick
        Public Property MinorTick As Tick = New Tick
        Public Property SmartLabels As Boolean = True
        Public Property Position As Double
        Public Property TickOffset As Double
        Public Property Min As Double = Double.NaN
        Public Property Max As Double = Double.NaN
        Public Property Visible As Boolean = True
    End Class

    Public Class Axis
        Inherits AxisBase
    End Class

    Public Class AxisCollection
        Inherits ChartList(Of AxisBase)
        Private Shared ReadOnly Names As String() = {"AxisX", "AxisX2", "AxisY", "AxisY2", "AxisZ"}

        Default Public Overloads ReadOnly Property Item(ByVal name As String) As AxisBase
            Get
                For i = 0 To Count - 1
                    If String.Equals(Me(i).Name, name, StringComparison.OrdinalIgnoreCase) OrElse
                       (String.IsNullOrEmpty(Me(i).Name) AndAlso i < Names.Length AndAlso Names(i) = name) Then Return Me(i)
                Next
                Return Nothing
            End Get
        End Property
    End Class

    Public Class Light
        Public Sub New()
        End Sub

        ''' <summary>
        ''' This stub drops the location, type and ambient arguments, unlike ActiveReports, which
        ''' keeps them to light a 3D area.
        ''' </summary>
        Public Sub New(ByVal location As Graphics.Point3d, ByVal type As LightType, ByVal ambient As Single)
        End Sub
    End Class

    Public Class Projection
        Public Sub New()
        End Sub

        ''' <summary>
        ''' The projection type and both rotations are discarded here, unlike ActiveReports, which
        ''' uses them to set the 3D view of the area.
        ''' </summary>
        Public Sub New(ByVal type As Graphics.ProjectionType, ByVal horizontalRotation As Single, ByVal verticalRotation As Single)
        End Sub
    End Class

    Public Class GridLayout
        Public Property Rows As Integer
        Public Property Columns As Integer

        Public Sub New(ByVal rows As Integer, ByVal columns As Integer)
            Me.Rows = rows : Me.Columns = columns
        End Sub
    End Class

    ' A band (or, with equal values, a line) across the area between two values of its axis.
    Public Class WallRange
        Public Property PrimaryAxis As AxisBase
        Public Property StartValue As Double
        Public Property EndValue As Double
        Public Property Border As Border = New Border
        Public Property Backdrop As Graphics.Backdrop = New Graphics.Backdrop(Color.LightGray)
        Public Property Visible As Boolean = True
        Public Property DrawOnTopOfGridLines As Boolean
    End Class

    Public Class WallRangeCollection
        Inherits ChartList(Of WallRange)
    End Class

    Public Class ChartArea
        Private ReadOnly _axes As New AxisCollection
        Private ReadOnly _wallRanges As New WallRangeCollection
        Public Property Name As String
        Public Property Backdrop As Graphics.Backdrop = New Graphics.Backdrop
        Public Property Border As Border = New Border
        Public Property Light As Light
        Public Property Projection As Projection
        Public Property AntiAliasMode As Graphics.AntiAliasMode
        ' Categories down the side and values across.
        Public Property SwapAxesDirection As Boolean

        Public ReadOnly Property Axes As AxisCollection
            Get
                Return _axes
            End Get
        End Property

        Public ReadOnly Property WallRanges As WallRangeCollection
            Get
                Return _wallRanges
            End Get
        End Property
    End Class

    Public Class ChartAreaCollection
        Inherits ChartList(Of ChartArea)
    End Class

    Public Class LegendItem
        Public Property Text As String = ""
        Public Property Style As StdLegendMarker
        Public Property Marker As Marker = New Marker
        Public Property Line As Graphics.Line = New Graphics.Line
        Public Property Backdrop As Graphics.Backdrop = New Graphics.Backdrop(Color.Gray)
    End Class

    Public Class LegendItemCollection
        Inherits ChartList(Of LegendItem)
    End Class

    Public Class Legend
        Private ReadOnly _items As New LegendItemCollection
        Public Property Name As String
        Public Property Alignment As Alignment = Alignment.Right
        Public Property Backdrop As Graphics.Backdrop = New Graphics.Backdrop(Color.White)
        Public Property Border As Border = New Border(New Graphics.Line(Color.Black))
        Public Property DockArea As ChartArea
        Public Property Header As Title
        Public Property Footer As Title
        Public Property LabelsFont As FontInfo = New FontInfo
        Public Property GridLayout As GridLayout
        Public Property Visible As Boolean = True

        ' Entries added by the code, after those of the series.
        Public ReadOnly Property LegendItems As LegendItemCollection
            Get
                Return _items
            End Get
        End Property
    End Class

    Public Class LegendCollection
        Inherits ChartList(Of Legend)
    End Class

    Public Class DoubleArray
        Private ReadOnly _values As Double()

        Public Sub New(ByVal ParamArray values As Double())
            _values = If(values, New Double() {})
        End Sub

        ' Numbers separated by commas.
        Public Sub New(ByVal values As String)
            _values = values.Split(","c).Where(Function(s) s.Trim() <> "").Select(Function(s) Double.Parse(s, Globalization.CultureInfo.InvariantCulture)).ToArray()
        End Sub

        Default Public ReadOnly Property Item(ByVal index As Integer) As Double
            Get
                Return _values(index)
            End Get
        End Property

        Public ReadOnly Property Count As Integer
            Get
                Return _values.Length
            End Get
        End Property
    End Class

    Public Class KeyValuePair
        Public Property Key As String
        Public Property Value As Object

        Public Sub New(ByVal key As String, ByVal value As Object)
            Me.Key = key : Me.Value = value
        End Sub
    End Class

    Public Class CustomProperties
        Private ReadOnly _d As New Dictionary(Of String, Object)(StringComparer.OrdinalIgnoreCase)

        Public Sub New()
        End Sub

        Public Sub New(ByVal pairs As KeyValuePair())
            For Each p In pairs : _d(p.Key) = p.Value : Next
        End Sub

        Default Public Property Item(ByVal key As String) As Object
            Get
                Dim v As Object = Nothing
                _d.TryGetValue(key, v)
                Return v
            End Get
            Set(ByVal value As Object)
                _d(key) = value
            End Set
        End Property
    End Class

    Public Class LabelInfo
        ' The label's text; "{Value}" and "{Name}" stand for the point's value and name.
        Public Property Format As String = ""
        Public Property Font As FontInfo = New FontInfo
        Public Property Visible As Boolean = True
    End Class

    Public Class Marker
        Public Property Style As MarkerStyle = MarkerStyle.None
        Public Property Label As LabelInfo = New LabelInfo
        Public Property Size As Integer = 6
        Public Property Backdrop As Graphics.Backdrop
        Public Property Line As Graphics.Line
    End Class

    Public Class DataPoint
        Public Property XValue As Object
        Public Property YValues As DoubleArray = New DoubleArray()
        Public Property LegendText As String = ""
        Public Property Backdrop As Graphics.Backdrop
        Public Property Properties As CustomProperties = New CustomProperties
        Public Property Marker As Marker
        Public Property DisplayInLegend As Boolean = True
        Public Property Name As String

        Public Sub New()
        End Sub

        Public Sub New(ByVal xValue As Object, ByVal yValues As DoubleArray, ByVal empty As Boolean)
            Me.XValue = xValue : Me.YValues = yValues
        End Sub

        Public Sub New(ByVal xValue As Object, ByVal yValues As DoubleArray, ByVal empty As Boolean, ByVal displayInLegend As Boolean, ByVal name As String)
            Me.New(xValue, yValues, empty)
            Me.DisplayInLegend = displayInLegend : Me.Name = name
        End Sub

        Public Sub New(ByVal xValue As Object, ByVal yValues As DoubleArray, ByVal empty As Boolean, ByVal properties As CustomProperties, ByVal displayInLegend As Boolean, ByVal name As String)
            Me.New(xValue, yValues, empty, displayInLegend, name)
            Me.Properties = properties
        End Sub

        Friend ReadOnly Property Y As Double
            Get
                Return If(YValues Is Nothing OrElse YValues.Count = 0, 0, YValues(0))
            End Get
        End Property
    End Class

    Public Class DataPointCollection
        Inherits ChartList(Of DataPoint)
    End Class

    Public Class Series
        Private ReadOnly _points As New DataPointCollection
        Private ReadOnly _annotations As New Annotations.AnnotationCollection
        Public Property Name As String
        Public Property Type As ChartType = ChartType.Bar2D
        Public Property LegendText As String = ""
        Public Property AxisX As AxisBase
        Public Property AxisY As AxisBase
        Public Property ChartArea As ChartArea
        Public Property Legend As Legend
        Public Property Backdrop As Graphics.Backdrop
        Public Property Line As Graphics.Line
        Public Property Marker As Marker
        Public Property Properties As CustomProperties = New CustomProperties
        Public Property ColorPalette As ColorPalette
        Public Property ValueMembersY As String
        Public Property ValueMemberX As String

        Public ReadOnly Property Points As DataPointCollection
            Get
                Return _points
            End Get
        End Property

        Public ReadOnly Property Annotations As Annotations.AnnotationCollection
            Get
                Return _annotations
            End Get
        End Property
    End Class

    Public Class SeriesCollection
        Inherits ChartList(Of Series)
    End Class
End Namespace

Namespace DataDynamics.ActiveReports.Chart.Annotations
    Public Enum AnchorPlacementType
        Center = 0
        Top = 1
        Bottom = 2
        Left = 3
        Right = 4
        TopLeft = 5
        TopRight = 6
        BottomLeft = 7
        BottomRight = 8
    End Enum

    Public MustInherit Class Annotation
        Public Property Name As String
    End Class

    ' A line between two points: X counts categories from the area's left edge, Y is a value.
    Public Class AnnotationLine
        Inherits Annotation
        Public Property StartPoint As Graphics.Point2d = New Graphics.Point2d
        Public Property EndPoint As Graphics.Point2d = New Graphics.Point2d
        Public Property Line As Graphics.Line = New Graphics.Line
    End Class

    ' Text placed at a point of the chart (in the same units as AnnotationLine).
    Public Class AnnotationTextBar
        Inherits Annotation
        Public Property Text As String = ""
        Public Property AnchorPoint As Graphics.Point2d = New Graphics.Point2d
        Public Property AnchorPlacement As AnchorPlacementType
        Public Property Width As Single
        Public Property Height As Single
        Public Property Font As FontInfo = New FontInfo
    End Class

    Public Class AnnotationCollection
        Inherits ChartList(Of Annotation)
    End Class
End Namespace
