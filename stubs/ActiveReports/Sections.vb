' Stand-in for the sections of DataDynamics ActiveReports (PageHeader, PageFooter, Detail, GroupHeader,
' GroupFooter, ReportHeader, ReportFooter): each raises Format and BeforePrint, then lays its controls
' out into a band, growing for controls that grow (pushing the controls below them down) and shrinking
' where CanShrink is set.
Imports System.ComponentModel
Imports DataDynamics.ActiveReports.Document

Namespace DataDynamics.ActiveReports
    ''' <summary>
    ''' Lays a section out as a band. Format runs first, so a handler can hide the section. Visible
    ''' controls are then placed in order of Top, each moved by the growth or shrinkage of controls
    ''' ending above it. The band's height follows CanGrow and CanShrink. The enums only hold
    ''' settings that the report run may read.
    ''' </summary>
    Public Enum RepeatStyle
        None = 0
        OnPage = 1
        OnColumn = 2
        OnPageIncludeNoDetail = 3
        All = 4
    End Enum

    Public Enum GroupKeepTogether
        None = 0
        FirstDetail = 1
        All = 2
    End Enum

    Public Enum ColumnDirection
        DownAcross = 0
        AcrossDown = 1
    End Enum

    Public MustInherit Class Section
        Implements ISupportInitialize
        Public Property Name As String
        Public Property Height As Single
        Public Property Visible As Boolean = True
        Public Property BackColor As Color = Color.Transparent
        Public Property CanGrow As Boolean = True
        Public Property CanShrink As Boolean
        Public Property KeepTogether As Boolean
        Public Property Tag As Object
        Private ReadOnly _controls As New ARControlCollection

        Public Event Format As EventHandler
        Public Event BeforePrint As EventHandler

        Public ReadOnly Property Controls As ARControlCollection
            Get
                Return _controls
            End Get
        End Property

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub

        ' Format, then the controls' page items; Nothing when the section is hidden.
        Friend Function Layout(ByVal ctx As LayoutContext) As Band
            RaiseEvent Format(Me, EventArgs.Empty)
            If Not Visible Then Return Nothing
            RaiseEvent BeforePrint(Me, EventArgs.Empty)
            Dim shown = _controls.List.Where(Function(c) c.Visible).ToList()
            Dim ordered = shown.Select(Function(c, i) New With {c, i}).OrderBy(Function(p) p.c.Top).ThenBy(Function(p) p.i).Select(Function(p) p.c).ToList()
            Dim placed As New Dictionary(Of ARControl, List(Of PageItem))
            Dim growth As New List(Of KeyValuePair(Of Single, Single))
            Dim designBottom = 0.0F, bottom = 0.0F
            For Each c In ordered
                Dim shift = growth.Where(Function(g) g.Key <= c.Top + 0.001F).Sum(Function(g) g.Value)
                Dim h = c.Height
                Dim items = c.Layout(ctx, h)
                placed(c) = items.Select(Function(it) it.Moved(0, shift)).ToList()
                If h > c.Height + 0.001F OrElse (h < c.Height - 0.001F AndAlso c.Shrinks) Then growth.Add(New KeyValuePair(Of Single, Single)(c.Top + c.Height, h - c.Height))
                designBottom = Math.Max(designBottom, c.Top + c.Height)
                bottom = Math.Max(bottom, c.Top + shift + h)
            Next
            Dim band As New Band With {.KeepTogether = KeepTogether, .Fill = BackColor}
            band.Height = Height
            If CanGrow Then band.Height = Math.Max(Height, bottom + Math.Max(0, Height - designBottom))
            If CanShrink Then band.Height = Math.Min(band.Height, bottom)
            For Each c In shown : band.Items.AddRange(placed(c)) : Next
            Return band
        End Function
    End Class

    Public Class Detail
        Inherits Section
        Public Property ColumnCount As Integer = 1
        ''' <summary>
        ''' The report run never reads this and always fills columns across, then down, unlike
        ''' ActiveReports, which honours DownAcross.
        ''' </summary>
        Public Property ColumnDirection As ColumnDirection
        Public Property ColumnSpacing As Single
    End Class

    Public Class PageHeader
        Inherits Section
    End Class

    Public Class PageFooter
        Inherits Section
    End Class

    Public Class ReportHeader
        Inherits Section
    End Class

    Public Class ReportFooter
        Inherits Section
    End Class

    ' Starts a new group whenever the value of the field named by DataField changes.
    Public Class GroupHeader
        Inherits Section
        Public Property DataField As String
        Public Property RepeatStyle As RepeatStyle
        Public Property GroupKeepTogether As GroupKeepTogether
    End Class

    Public Class GroupFooter
        Inherits Section
    End Class

    Public Class SectionCollection
        Implements IEnumerable
        Private ReadOnly _list As New List(Of Section)

        Public Sub Add(ByVal section As Section)
            _list.Add(section)
        End Sub

        Public ReadOnly Property Count As Integer
            Get
                Return _list.Count
            End Get
        End Property

        Default Public ReadOnly Property Item(ByVal index As Integer) As Section
            Get
                Return _list(index)
            End Get
        End Property

        Default Public ReadOnly Property Item(ByVal name As String) As Section
            Get
                Return _list.FirstOrDefault(Function(s) String.Equals(s.Name, name, StringComparison.OrdinalIgnoreCase))
            End Get
        End Property

        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return _list.GetEnumerator()
        End Function

        Friend ReadOnly Property List As List(Of Section)
            Get
                Return _list
            End Get
        End Property
    End Class

    ' A laid-out section: page items relative to its top left, and its height in inches.
    Friend Class Band
        Friend ReadOnly Items As New List(Of PageItem)
        Friend Height As Single
        Friend KeepTogether As Boolean
        Friend Fill As Color = Color.Transparent
    End Class

    ' What a control needs while it is laid out: its report (style sheet, fields) and text measuring.
    Friend Class LayoutContext
        Friend Report As ActiveReport
        Private Shared ReadOnly Lock As New Object
        Private Shared _g As Graphics

        Private Shared ReadOnly Property G As Graphics
            Get
                If _g Is Nothing Then
                    Dim bmp As New Bitmap(1, 1)
                    bmp.SetResolution(96, 96)
                    _g = Graphics.FromImage(bmp)
                    _g.PageUnit = GraphicsUnit.Pixel
                End If
                Return _g
            End Get
        End Property

        ' Width of a line of text in inches.
        Friend Shared Function Measure(ByVal s As String, ByVal f As Font) As Single
            SyncLock Lock
                Return G.MeasureString(s, f, PointF.Empty, StringFormat.GenericTypographic).Width / G.DpiX
            End SyncLock
        End Function

        Friend Shared Function LineHeight(ByVal f As Font) As Single
            SyncLock Lock
                Return f.GetHeight(G) / G.DpiY
            End SyncLock
        End Function

        ' The text broken into lines no wider than width (at spaces; a longer word stays whole).
        Friend Shared Function Wrap(ByVal text As String, ByVal f As Font, ByVal width As Single, ByVal wordWrap As Boolean) As List(Of String)
            Dim lines As New List(Of String)
            For Each para In text.Replace(vbCrLf, vbLf).Replace(vbCr, vbLf).Split(CChar(vbLf))
                If Not wordWrap OrElse width <= 0 OrElse Measure(para, f) <= width Then
                    lines.Add(para)
                    Continue For
                End If
                Dim cur = ""
                For Each w In para.Split(" "c)
                    Dim cand = If(cur = "", w, cur & " " & w)
                    If cur <> "" AndAlso Measure(cand, f) > width Then
                        lines.Add(cur) : cur = w
                    Else
                        cur = cand
                    End If
                Next
                lines.Add(cur)
            Next
            Return lines
        End Function
    End Class
End Namespace
