' Stand-in for the settings, enums, scene-graph primitives and events of the Infragistics UltraChart
' (Infragistics.UltraChart assembly) that 004_Fitness3's designers and chart code use.
Imports System.Drawing.Drawing2D

Namespace Infragistics.UltraChart.Shared.Styles

    Public Enum ChartType
        ColumnChart = 0
        BarChart = 1
        LineChart = 2
        SplineChart = 3
        PieChart = 4
        StackBarChart = 5
        StackColumnChart = 6
    End Enum

    Public Enum ColorModels
        CustomLinear = 0
    End Enum

    Public Enum AxisRangeType
        Automatic = 0
        Custom = 1
    End Enum

    Public Enum LegendLocation
        Left = 0
        Right = 1
        Top = 2
        Bottom = 3
    End Enum

    Public Enum AxisItemLabelFormat
        ItemLabel = 0
        Custom = 1
    End Enum

    Public Enum PaintElementType
        None = 0
        SolidFill = 1
    End Enum

    Public Enum LineDrawStyle
        Solid = 0
        Dot = 2
    End Enum

    Public Enum AxisLabelLayoutBehaviors
        None = 0
        Auto = 1
    End Enum

    Public Enum TextOrientation
        Horizontal = 0
        VerticalLeftFacing = 1
    End Enum

    Public Enum AxisTickStyle
        Smart = 0
        DataInterval = 1
    End Enum

    Public Enum ChartTypeData
        Series = 0
    End Enum

End Namespace

Namespace Infragistics.UltraChart.Resources

    ''' <summary>Makes the text of a custom axis label from its context (DATA_VALUE, ITEM_LABEL).</summary>
    Public Interface IRenderLabel
        Function ToString(ByVal context As Hashtable) As String
    End Interface

End Namespace

Namespace Infragistics.UltraChart.Resources.Appearance

    ''' <summary>How a primitive or the axis area is filled and stroked.</summary>
    Public Class PaintElement
        Public Property ElementType As Infragistics.UltraChart.Shared.Styles.PaintElementType = Infragistics.UltraChart.Shared.Styles.PaintElementType.SolidFill
        Public Property Fill As Color = Color.Empty
        Public Property FillStopColor As Color = Color.Empty
        Public Property FillOpacity As Byte = 255
        Public Property FillStopOpacity As Byte = 255
        Public Property Stroke As Color = Color.Black
        Public Property StrokeWidth As Integer = 1
    End Class

    ''' <summary>
    ''' Empty in this stub, so adding one to Effects changes nothing drawn, while UltraChart uses a
    ''' GradientEffect to shade the chart's fills.
    ''' </summary>
    Public Class GradientEffect
    End Class

    Public Class EffectsCollection
        Inherits CollectionBase
        Public Sub Add(ByVal effect As Object)
            List.Add(effect)
        End Sub
    End Class

    Public Class EffectsAppearance
        Public ReadOnly Property Effects As New EffectsCollection()
    End Class

    Public Class GridLinesAppearance
        Public Property Visible As Boolean = True
        Public Property Color As Color = Color.Gainsboro
        Public Property AlphaLevel As Byte = 255
        Public Property DrawStyle As Infragistics.UltraChart.Shared.Styles.LineDrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
    End Class

    Public Class LabelLayoutAppearance
        Public Property Behavior As Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors
    End Class

    Public Class SeriesLabelsAppearance
        Public Property Font As Font = New Font("Verdana", 7)
        Public Property FontColor As Color = Color.DimGray
        Public Property FormatString As String = ""
        Public Property HorizontalAlign As StringAlignment
        Public Property VerticalAlign As StringAlignment
        Public Property Orientation As Infragistics.UltraChart.Shared.Styles.TextOrientation
        Public Property Visible As Boolean = True
        Public ReadOnly Property Layout As New LabelLayoutAppearance()
    End Class

    Public Class AxisLabelsAppearance
        Public Property Font As Font = New Font("Verdana", 7)
        Public Property FontColor As Color = Color.DimGray
        Public Property HorizontalAlign As StringAlignment
        Public Property VerticalAlign As StringAlignment
        Public Property ItemFormat As Infragistics.UltraChart.Shared.Styles.AxisItemLabelFormat
        Public Property ItemFormatString As String = ""
        Public Property Orientation As Infragistics.UltraChart.Shared.Styles.TextOrientation
        Public Property Visible As Boolean = True
        Public ReadOnly Property Layout As New LabelLayoutAppearance()
        Public ReadOnly Property SeriesLabels As New SeriesLabelsAppearance()
    End Class

    Public Class AxisItem
        Public Property Visible As Boolean = True
        Public Property Extent As Integer = 40
        Public Property LineThickness As Integer = 1
        Public Property RangeType As Infragistics.UltraChart.Shared.Styles.AxisRangeType
        Public Property RangeMin As Double
        Public Property RangeMax As Double
        Public Property TickmarkStyle As Infragistics.UltraChart.Shared.Styles.AxisTickStyle
        Public Property TickmarkInterval As Double
        Public ReadOnly Property Labels As New AxisLabelsAppearance()
        Public ReadOnly Property MajorGridLines As New GridLinesAppearance()
        Public ReadOnly Property MinorGridLines As New GridLinesAppearance() With {.Visible = False}
    End Class

    Public Class AxisAppearance
        Public ReadOnly Property X As New AxisItem()
        Public ReadOnly Property X2 As New AxisItem() With {.Visible = False}
        Public ReadOnly Property Y As New AxisItem()
        Public ReadOnly Property Y2 As New AxisItem() With {.Visible = False}
        Public ReadOnly Property Z As New AxisItem() With {.Visible = False}
        Public ReadOnly Property Z2 As New AxisItem() With {.Visible = False}
        Public Property BackColor As Color = Color.Empty
        Public Property PE As PaintElement
    End Class

    Public Class BorderAppearance
        Public Property Thickness As Integer = 1
        Public Property Color As Color = Color.Gray
    End Class

    Public Class ColorAppearance
        Public Property AlphaLevel As Byte = 255
        Public Property ColorBegin As Color = Color.Pink
        Public Property ColorEnd As Color = Color.DarkRed
        Public Property CustomPalette As Color()
        Public Property ModelStyle As Infragistics.UltraChart.Shared.Styles.ColorModels
    End Class

    ''' <summary>Which columns are charted, their labels, and whether rows and columns swap.</summary>
    Public Class DataAppearance
        Private ReadOnly _excluded As New List(Of String)()
        Friend ColumnLabels As New List(Of String)()
        Friend Owner As Control

        Public Property SwapRowsAndColumns As Boolean
        Public Property ZeroAligned As Boolean

        Public Sub IncludeColumn(ByVal columnName As String, ByVal include As Boolean)
            _excluded.RemoveAll(Function(n) String.Equals(n, columnName, StringComparison.OrdinalIgnoreCase))
            If Not include Then _excluded.Add(columnName)
            If Owner IsNot Nothing Then Owner.Invalidate()
        End Sub

        Friend Function IsIncluded(ByVal columnName As String) As Boolean
            Return Not _excluded.Exists(Function(n) String.Equals(n, columnName, StringComparison.OrdinalIgnoreCase))
        End Function

        ''' <summary>Labels for the charted (numeric) columns, in their order.</summary>
        Public Sub SetColumnLabels(ByVal labels As String())
            ColumnLabels = New List(Of String)(If(labels, New String() {}))
            If Owner IsNot Nothing Then Owner.Invalidate()
        End Sub
    End Class

    Public Class LegendAppearance
        Public Property Visible As Boolean
        Public Property Location As Infragistics.UltraChart.Shared.Styles.LegendLocation = Infragistics.UltraChart.Shared.Styles.LegendLocation.Right
        Public Property DataAssociation As Infragistics.UltraChart.Shared.Styles.ChartTypeData
        Public Property SpanPercentage As Integer = 25
        Public Property Margins As New Margins()
        Public Property Font As Font = New Font("Verdana", 7)
        Public Property FontColor As Color = Color.Black
    End Class

    Public Class Margins
        Public Property Left As Integer
        Public Property Right As Integer
        Public Property Top As Integer
        Public Property Bottom As Integer
    End Class

    Public Class TitleAppearance
        Public Property Text As String = ""
        Public Property Visible As Boolean
        Public Property Font As Font = New Font("Verdana", 8)
        Public Property FontColor As Color = Color.Black
        Public Property HorizontalAlign As StringAlignment = StringAlignment.Near
        Public Property Orientation As Infragistics.UltraChart.Shared.Styles.TextOrientation
    End Class

    Public Class TooltipsAppearance
        Public Property HighlightFillColor As Color
        Public Property HighlightOutlineColor As Color
    End Class

End Namespace

Namespace Infragistics.UltraChart.Core.Layers

    ''' <summary>An axis of the drawn chart: maps a value to a pixel.</summary>
    Public Interface IAdvanceAxis
        Function Map(ByVal value As Object) As Double
        ReadOnly Property MapMinimum As Double
        ReadOnly Property MapMaximum As Double
    End Interface

End Namespace

Namespace Infragistics.UltraChart.Core

    ''' <summary>The primitives drawn over the chart, in the order they were added.</summary>
    Public Class SceneGraph
        Inherits List(Of Infragistics.UltraChart.Core.Primitives.Primitive)
    End Class

End Namespace

Namespace Infragistics.UltraChart.Core.Primitives

    Public MustInherit Class Primitive
        Public Property PE As New Infragistics.UltraChart.Resources.Appearance.PaintElement()
        Friend MustOverride Sub Render(ByVal g As Graphics)

        Protected Function FillColor() As Color
            Return Color.FromArgb(PE.FillOpacity, If(PE.Fill.IsEmpty, Color.Black, PE.Fill))
        End Function
    End Class

    Public Class Line
        Inherits Primitive
        Public Property p1 As Point
        Public Property p2 As Point

        Public Sub New(ByVal p1 As Point, ByVal p2 As Point)
            Me.p1 = p1
            Me.p2 = p2
        End Sub

        Friend Overrides Sub Render(ByVal g As Graphics)
            ' The pen takes its colour from Fill (black when empty) at FillOpacity rather than
            ' from Stroke, which UltraChart uses as the colour of a Line.
            Using pen As New Pen(FillColor(), Math.Max(1, PE.StrokeWidth))
                g.DrawLine(pen, p1, p2)
            End Using
        End Sub
    End Class

    Public Class Box
        Inherits Primitive
        Public Property rect As Rectangle

        Public Sub New(ByVal rect As Rectangle)
            Me.rect = rect
        End Sub

        Friend Overrides Sub Render(ByVal g As Graphics)
            Dim r As Rectangle = rect
            If r.Height < 0 Then r = New Rectangle(r.X, r.Y + r.Height, r.Width, -r.Height)
            If r.Width <= 0 OrElse r.Height <= 0 Then Return
            Dim stopColor As Color = If(PE.FillStopColor.IsEmpty, FillColor(), Color.FromArgb(PE.FillStopOpacity, PE.FillStopColor))
            Using br As New LinearGradientBrush(New Rectangle(r.X, r.Y, r.Width, r.Height + 1), FillColor(), stopColor, LinearGradientMode.Vertical)
                g.FillRectangle(br, r)
            End Using
        End Sub
    End Class

    Public Class LabelStyle
        Public Property Font As Font
        Public Property FontColor As Color
        Public Property HorizontalAlign As StringAlignment
        Public Property VerticalAlign As StringAlignment
        Public Property Orientation As Infragistics.UltraChart.Shared.Styles.TextOrientation

        Public Sub New(ByVal font As Font, ByVal fontColor As Color, ByVal clipText As Boolean, ByVal wrapText As Boolean, ByVal trimming As Boolean,
                       ByVal horizontalAlign As StringAlignment, ByVal verticalAlign As StringAlignment, ByVal orientation As Infragistics.UltraChart.Shared.Styles.TextOrientation)
            Me.Font = font
            Me.FontColor = fontColor
            Me.HorizontalAlign = horizontalAlign
            Me.VerticalAlign = verticalAlign
            Me.Orientation = orientation
        End Sub
    End Class

    ''' <summary>A text at a point (drawn across, from the point).</summary>
    Public Class Text
        Inherits Primitive
        Public Property bounds As Rectangle
        Public Property labelStyle As LabelStyle
        Public Property SetTextString As String

        Public Sub New(ByVal point As Point, ByVal text As String, ByVal style As LabelStyle)
            bounds = New Rectangle(point, Size.Empty)
            SetTextString = text
            labelStyle = style
        End Sub

        Friend Overrides Sub Render(ByVal g As Graphics)
            If String.IsNullOrEmpty(SetTextString) Then Return
            Dim f As Font = If(labelStyle IsNot Nothing AndAlso labelStyle.Font IsNot Nothing, labelStyle.Font, SystemFonts.DefaultFont)
            Using br As New SolidBrush(If(labelStyle Is Nothing, Color.Black, labelStyle.FontColor))
                ' Alignment and orientation in labelStyle are ignored here: the string is always
                ' drawn across with its top-left corner at the point, while UltraChart places and
                ' turns the text by the style's alignment and orientation.
                g.DrawString(SetTextString, f, br, bounds.Location)
            End Using
        End Sub
    End Class

End Namespace

Namespace Infragistics.UltraChart.Shared.Events

    Public Class FillSceneGraphEventArgs
        Inherits EventArgs
        Private ReadOnly _scene As Infragistics.UltraChart.Core.SceneGraph
        Private ReadOnly _grid As Hashtable

        Public Sub New(ByVal scene As Infragistics.UltraChart.Core.SceneGraph, ByVal grid As Hashtable)
            _scene = scene
            _grid = grid
        End Sub

        Public ReadOnly Property SceneGraph As Infragistics.UltraChart.Core.SceneGraph
            Get
                Return _scene
            End Get
        End Property

        ''' <summary>The chart's axes by name ("X", "Y"), as IAdvanceAxis.</summary>
        Public ReadOnly Property Grid As Hashtable
            Get
                Return _grid
            End Get
        End Property
    End Class

    Public Delegate Sub FillSceneGraphEventHandler(ByVal sender As Object, ByVal e As FillSceneGraphEventArgs)

End Namespace
