' Stand-in for the Infragistics.Win element model (Infragistics.Win assembly): UIElement and its
' collection, the creation and draw filter interfaces, draw params, and the button/text elements.
' A control builds a tree of elements (VerifyChildElements runs the creation filter on each) and
' draws it (Draw runs the draw filter's phases); mouse points map to elements (ElementFromPoint).
Imports System.Drawing.Drawing2D

Namespace Infragistics.Shared
    Public Interface ISelectableItem
        ReadOnly Property IsSelected As Boolean
    End Interface
End Namespace

Namespace Infragistics.Win

    ''' <summary>
    ''' Only the whole-element phases exist in this stub, and Draw offers just these two to the
    ''' filter; the library's DrawPhase also has separate phases for the back colour, borders,
    ''' foreground, theme and image, each of which a filter can take over.
    ''' </summary>
    <Flags>
    Public Enum DrawPhase
        None = 0
        BeforeDrawElement = 1
        AfterDrawElement = 1024
    End Enum

    ''' <summary>The resolved colours an element is drawn with (a draw filter may change them).</summary>
    Public Structure AppearanceData
        Public BackColor As Color
        Public BackColor2 As Color
        Public ForeColor As Color
        Public BorderColor As Color
        Public BackHatchStyle As BackHatchStyle
        Public BackGradientStyle As GradientStyle
        Public FontBold As Boolean

        ''' <summary>Takes the set values of an appearance over these.</summary>
        Public Sub Merge(app As AppearanceBase)
            If app Is Nothing Then Return
            If Not app.BackColor.IsEmpty Then BackColor = app.BackColor
            If Not app.BackColor2.IsEmpty Then BackColor2 = app.BackColor2
            If Not app.ForeColor.IsEmpty Then ForeColor = app.ForeColor
            If Not app.BorderColor.IsEmpty Then BorderColor = app.BorderColor
            If app.BackHatchStyle <> BackHatchStyle.Default Then BackHatchStyle = app.BackHatchStyle
            If app.BackGradientStyle <> GradientStyle.Default Then BackGradientStyle = app.BackGradientStyle
            ' Of the appearance's font only Bold is carried over; the library's AppearanceData
            ' also resolves font name, size and style, images and alignment, none of which reach
            ' drawing here.
            If app.FontData.Bold = DefaultableBoolean.True Then FontBold = True
        End Sub
    End Structure

    Public Structure UIElementDrawParams
        Public Element As UIElement
        Public AppearanceData As AppearanceData
        Public Graphics As Graphics
        Public Font As Font
    End Structure

    Public Interface IUIElementCreationFilter
        Sub AfterCreateChildElements(parent As UIElement)
        Function BeforeCreateChildElements(parent As UIElement) As Boolean
    End Interface

    Public Interface IUIElementDrawFilter
        Function GetPhasesToFilter(ByRef drawParams As UIElementDrawParams) As DrawPhase
        Function DrawElement(drawPhase As DrawPhase, ByRef drawParams As UIElementDrawParams) As Boolean
    End Interface

    Public Class UIElementEventArgs
        Inherits EventArgs
        Private ReadOnly mElement As UIElement
        Public Sub New(element As UIElement)
            mElement = element
        End Sub
        Public ReadOnly Property Element As UIElement
            Get
                Return mElement
            End Get
        End Property
    End Class

    Public Delegate Sub UIElementEventHandler(sender As Object, e As UIElementEventArgs)

    Public Class UIElementsCollection
        Inherits CollectionBase
        Public Sub Add(element As UIElement)
            List.Add(element)
        End Sub
        Public Sub Remove(element As UIElement)
            List.Remove(element)
        End Sub
        Default Public ReadOnly Property Item(index As Integer) As UIElement
            Get
                Return CType(List(index), UIElement)
            End Get
        End Property
    End Class

    ''' <summary>One rectangle of a control's drawing, with the objects it shows (its contexts).</summary>
    Public Class UIElement
        Private mParent As UIElement
        Private ReadOnly mChildren As New UIElementsCollection
        Private mRect As Rectangle
        Private ReadOnly mContexts As New List(Of Object)

        Public Sub New(parent As UIElement)
            mParent = parent
        End Sub
        Public Sub New(parent As UIElement, ParamArray contexts() As Object)
            mParent = parent
            For Each c As Object In contexts
                If c IsNot Nothing Then mContexts.Add(c)
            Next
        End Sub

        Public ReadOnly Property Parent As UIElement
            Get
                Return mParent
            End Get
        End Property
        Public ReadOnly Property ChildElements As UIElementsCollection
            Get
                Return mChildren
            End Get
        End Property
        Public Overridable Property Rect As Rectangle
            Get
                Return mRect
            End Get
            Set(value As Rectangle)
                mRect = value
            End Set
        End Property
        ''' <summary>The objects this element stands for (cell, row, column, node, day, ...).</summary>
        Public ReadOnly Property Contexts As List(Of Object)
            Get
                Return mContexts
            End Get
        End Property
        Public Overridable ReadOnly Property Control As Control
            Get
                Return If(mParent Is Nothing, Nothing, mParent.Control)
            End Get
        End Property
        Public Overridable ReadOnly Property SelectableItem As Infragistics.Shared.ISelectableItem
            Get
                For Each c As Object In mContexts
                    If TypeOf c Is Infragistics.Shared.ISelectableItem Then Return CType(c, Infragistics.Shared.ISelectableItem)
                Next
                Return Nothing
            End Get
        End Property

        ''' <summary>The first object of the type among this element's contexts (and its ancestors').</summary>
        Public Overridable Function GetContext(type As Type, checkParentElementContexts As Boolean) As Object
            Dim el As UIElement = Me
            While el IsNot Nothing
                For Each c As Object In el.mContexts
                    If type.IsInstanceOfType(c) Then Return c
                Next
                If Not checkParentElementContexts Then Exit While
                el = el.mParent
            End While
            Return Nothing
        End Function
        Public Function GetContext(type As Type) As Object
            Return GetContext(type, True)
        End Function
        Public Function GetContext() As Object
            Return If(mContexts.Count > 0, mContexts(0), Nothing)
        End Function

        Public Function GetAncestor(type As Type) As UIElement
            Dim el As UIElement = mParent
            While el IsNot Nothing
                If type.IsInstanceOfType(el) Then Return el
                el = el.mParent
            End While
            Return Nothing
        End Function

        ''' <summary>The deepest element under the point.</summary>
        Public Overridable Function ElementFromPoint(pt As Point) As UIElement
            If Not mRect.Contains(pt) AndAlso mParent IsNot Nothing Then Return Nothing
            For i As Integer = mChildren.Count - 1 To 0 Step -1
                Dim hit As UIElement = mChildren(i).ElementFromPoint(pt)
                If hit IsNot Nothing Then Return hit
            Next
            Return Me
        End Function

        ''' <summary>Makes this element's default children (the controls that draw with elements override it).</summary>
        Protected Overridable Sub PositionChildElements()
        End Sub

        ''' <summary>Rebuilds the children, asking the creation filter before and after, down the tree.</summary>
        Public Sub VerifyChildElements(filter As IUIElementCreationFilter)
            If filter IsNot Nothing AndAlso filter.BeforeCreateChildElements(Me) Then Return
            mChildren.Clear()
            PositionChildElements()
            If filter IsNot Nothing Then filter.AfterCreateChildElements(Me)
            For i As Integer = 0 To mChildren.Count - 1
                mChildren(i).VerifyChildElements(filter)
            Next
        End Sub

        ''' <summary>The colours this element draws with before the draw filter sees them.</summary>
        Protected Overridable Sub InitAppearance(ByRef appData As AppearanceData)
        End Sub

        ''' <summary>Draws the element and its children, giving the draw filter its phases.</summary>
        Public Overridable Sub Draw(g As Graphics, font As Font, filter As IUIElementDrawFilter)
            Dim p As New UIElementDrawParams With {.Element = Me, .Graphics = g, .Font = font}
            InitAppearance(p.AppearanceData)
            Dim phases As DrawPhase = DrawPhase.None
            If filter IsNot Nothing Then phases = filter.GetPhasesToFilter(p)
            Dim done As Boolean = False
            If (phases And DrawPhase.BeforeDrawElement) <> 0 Then done = filter.DrawElement(DrawPhase.BeforeDrawElement, p)
            If Not done Then
                DrawBackColor(p)
                DrawForeground(p)
                DrawBorders(p)
                For i As Integer = 0 To mChildren.Count - 1
                    mChildren(i).Draw(g, font, filter)
                Next
            End If
            If (phases And DrawPhase.AfterDrawElement) <> 0 Then filter.DrawElement(DrawPhase.AfterDrawElement, p)
        End Sub

        Protected Overridable Sub DrawBackColor(ByRef p As UIElementDrawParams)
            Dim a As AppearanceData = p.AppearanceData
            If a.BackColor.IsEmpty OrElse mRect.Width <= 0 OrElse mRect.Height <= 0 Then Return
            If a.BackHatchStyle > BackHatchStyle.None AndAlso Not a.BackColor2.IsEmpty Then
                Dim hs As HatchStyle = HatchStyle.BackwardDiagonal
                Select Case a.BackHatchStyle
                    Case BackHatchStyle.ForwardDiagonal : hs = HatchStyle.ForwardDiagonal
                    Case BackHatchStyle.Horizontal : hs = HatchStyle.Horizontal
                    Case BackHatchStyle.Vertical : hs = HatchStyle.Vertical
                    Case BackHatchStyle.Cross : hs = HatchStyle.Cross
                    Case BackHatchStyle.DiagonalCross : hs = HatchStyle.DiagonalCross
                End Select
                Using b As New HatchBrush(hs, a.BackColor, a.BackColor2)
                    p.Graphics.FillRectangle(b, mRect)
                End Using
            ElseIf Not a.BackColor2.IsEmpty AndAlso (a.BackGradientStyle = GradientStyle.Vertical OrElse a.BackGradientStyle = GradientStyle.Horizontal) Then
                Using b As New LinearGradientBrush(mRect, a.BackColor, a.BackColor2, If(a.BackGradientStyle = GradientStyle.Vertical, LinearGradientMode.Vertical, LinearGradientMode.Horizontal))
                    p.Graphics.FillRectangle(b, mRect)
                End Using
            Else
                Using b As New SolidBrush(a.BackColor)
                    p.Graphics.FillRectangle(b, mRect)
                End Using
            End If
        End Sub
        Protected Overridable Sub DrawForeground(ByRef p As UIElementDrawParams)
        End Sub
        Protected Overridable Sub DrawBorders(ByRef p As UIElementDrawParams)
            If p.AppearanceData.BorderColor.IsEmpty OrElse mRect.Width <= 1 Then Return
            Using pen As New Pen(p.AppearanceData.BorderColor)
                p.Graphics.DrawRectangle(pen, mRect.X, mRect.Y, mRect.Width - 1, mRect.Height - 1)
            End Using
        End Sub

        ''' <summary>Handles a click on this element; True when it took it.</summary>
        Public Overridable Function OnClick() As Boolean
            Return False
        End Function
    End Class

    ''' <summary>The element that fills a control: maps its mouse points to elements.</summary>
    Public Class ControlUIElementBase
        Inherits UIElement
        Private ReadOnly mControl As Control
        Private mLastPoint As Point = New Point(-1, -1)

        Public Sub New(control As Control)
            MyBase.New(Nothing)
            mControl = control
            AddHandler control.MouseMove, Sub(s, e) mLastPoint = e.Location
            AddHandler control.DragOver, Sub(s, e) mLastPoint = mControl.PointToClient(New Point(e.X, e.Y))
            AddHandler control.MouseDown, Sub(s, e) mLastPoint = e.Location
        End Sub
        Public Overrides ReadOnly Property Control As Control
            Get
                Return mControl
            End Get
        End Property
        Public Overrides Property Rect As Rectangle
            Get
                Return mControl.ClientRectangle
            End Get
            Set(value As Rectangle)
            End Set
        End Property
        ''' <summary>The element under the mouse when it last moved over the control.</summary>
        Public ReadOnly Property LastElementEntered As UIElement
            Get
                Return ElementFromPoint(mLastPoint)
            End Get
        End Property
    End Class

    Public Class TextUIElement
        Inherits UIElement
        Private mText As String
        Public Sub New(parent As UIElement, text As String)
            MyBase.New(parent)
            mText = text
        End Sub
        Public Overridable Property Text As String
            Get
                Return mText
            End Get
            Set(value As String)
                mText = value
            End Set
        End Property
        Protected Overrides Sub DrawForeground(ByRef p As UIElementDrawParams)
            Dim fore As Color = If(p.AppearanceData.ForeColor.IsEmpty, SystemColors.ControlText, p.AppearanceData.ForeColor)
            Dim f As Font = If(p.Font, System.Windows.Forms.Control.DefaultFont)
            ' Text is always drawn left aligned, centred vertically and cut with an ellipsis; the
            ' library's text element follows the appearance's alignment and trimming settings
            ' instead.
            TextRenderer.DrawText(p.Graphics, mText, If(p.AppearanceData.FontBold, New Font(f, FontStyle.Bold), f), Rect, fore,
                                  TextFormatFlags.Left Or TextFormatFlags.VerticalCenter Or TextFormatFlags.EndEllipsis)
        End Sub
    End Class

    ''' <summary>An element that shows an image and text; WrapText lets the text run onto more lines.</summary>
    Public Class ImageAndTextUIElementEx
        Inherits UIElement
        ''' <summary>
        ''' This stub draws nothing for the element: Text and WrapText are only stored and no image
        ''' is kept, whereas the library's element draws its image and text.
        ''' </summary>
        Public Sub New(parent As UIElement)
            MyBase.New(parent)
        End Sub
        Public Property WrapText As Boolean
        Public Overridable Property Text As String
    End Class

    ''' <summary>A push button drawn inside a control; ElementClick is raised with the control as sender.</summary>
    Public Class ButtonUIElement
        Inherits UIElement
        Public Event ElementClick As UIElementEventHandler
        Public Sub New(parent As UIElement)
            MyBase.New(parent)
        End Sub
        Public Property Text As String
        Protected Overrides Sub DrawBackColor(ByRef p As UIElementDrawParams)
            ' The button is always drawn raised with ButtonState.Normal and never shows a pressed
            ' look, unlike the library's button element.
            ControlPaint.DrawButton(p.Graphics, Rect, ButtonState.Normal)
        End Sub
        Protected Overrides Sub DrawForeground(ByRef p As UIElementDrawParams)
            TextRenderer.DrawText(p.Graphics, Text, If(p.Font, System.Windows.Forms.Control.DefaultFont), Rect, SystemColors.ControlText,
                                  TextFormatFlags.HorizontalCenter Or TextFormatFlags.VerticalCenter)
        End Sub
        Public Overrides Function OnClick() As Boolean
            RaiseEvent ElementClick(Me.Control, New UIElementEventArgs(Me))
            Return True
        End Function
    End Class

End Namespace

