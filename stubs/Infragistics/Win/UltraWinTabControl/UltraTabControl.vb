' Stand-in for Infragistics.Win.UltraWinTabControl and UltraWinTabs (Infragistics.Win assembly): a
' tab control that draws its own tab strip (top or left, horizontal or vertical text) and shows the
' selected tab's page with the shared controls page's controls on it. Selecting a tab (click or
' SelectedTab) raises ActiveTabChanging (cancelable), then ActiveTabChanged and SelectedTabChanged.
' A tab's Text is kept as set ("&&" draws one "&"). Each tab is an element the creation filter sees.
' Tabs that don't fit the strip scroll with two buttons at its end.
Imports System.ComponentModel
Imports System.Drawing.Drawing2D

Namespace Infragistics.Win.UltraWinTabs

    Public Enum TabOrientation
        LeftTop = 5
        LeftBottom = 6
    End Enum
    Public Enum TextOrientation
        Horizontal = 1
        VerticalLeftFacing = 2
        VerticalRightFacing = 3
    End Enum
    Public Enum TabLayoutStyle
        SingleRowTabsPerRow = 5
    End Enum

    ''' <summary>Page margins of a tab control.</summary>
    <TypeConverter(GetType(ExpandableObjectConverter))>
    Public Class Margins
        Public Property Left As Integer
        Public Property Top As Integer
        Public Property Right As Integer
        Public Property Bottom As Integer
    End Class

    ''' <summary>The element of one tab (its caption may wrap when WrapText is set).</summary>
    Public Class TabItemUIElement
        Inherits ImageAndTextUIElementEx
        Public Sub New(parent As UIElement, tab As Object, text As String)
            MyBase.New(parent)
            Contexts.Add(tab)
            Me.Text = text
        End Sub
    End Class

End Namespace

Namespace Infragistics.Win.UltraWinTabControl

    Public Enum UltraTabControlStyle
        PropertyPageFlat = 3
        Wizard = 4
        Excel = 5
        Office2003 = 7
        StateButtons = 8
        VisualStudio2005 = 9
        Office2007 = 10
    End Enum
    Public Enum ViewStyle
        Standard = 1
        Office2003 = 2
        Office2007 = 3
    End Enum

    Public Class UltraTab
        Friend mOwner As UltraTabControl
        Private mText As String = ""
        Private mVisible As Boolean = True
        Private mPage As UltraTabPageControl
        Public Sub New()
        End Sub
        Public Sub New(key As String)
            Me.Key = key
        End Sub
        Public Property Key As String
        Public Property Tag As Object
        ''' <summary>The caption as set ("&&" stands for one "&").</summary>
        Public Property Text As String
            Get
                Return mText
            End Get
            Set(value As String)
                mText = If(value, "")
                If mOwner IsNot Nothing Then mOwner.Relayout()
            End Set
        End Property
        Public Property Visible As Boolean
            Get
                Return mVisible
            End Get
            Set(value As Boolean)
                mVisible = value
                If mOwner IsNot Nothing Then mOwner.Relayout()
            End Set
        End Property
        Public Property Enabled As Boolean = True
        Public Property FixedWidth As Integer
        ''' <summary>
        ''' ToolTipText is only stored in this stub and no tooltip is ever shown for it, unlike
        ''' Infragistics, which shows the text when the mouse rests on the tab.
        ''' </summary>
        Public Property ToolTipText As String
        Public Property Appearance As Appearance = New Appearance
        Public Property ClientAreaAppearance As Appearance = New Appearance
        Public Property TabPage As UltraTabPageControl
            Get
                Return mPage
            End Get
            Set(value As UltraTabPageControl)
                mPage = value
                If value IsNot Nothing Then value.mTab = Me
            End Set
        End Property
        Public ReadOnly Property TabControl As UltraTabControl
            Get
                Return mOwner
            End Get
        End Property
        Public ReadOnly Property Index As Integer
            Get
                Return If(mOwner Is Nothing, -1, mOwner.Tabs.IndexOf(Me))
            End Get
        End Property
        Public ReadOnly Property Selected As Boolean
            Get
                Return mOwner IsNot Nothing AndAlso mOwner.SelectedTab Is Me
            End Get
        End Property
        Public ReadOnly Property Active As Boolean
            Get
                Return Selected
            End Get
        End Property
        Friend Bounds As Rectangle
        Friend Wrap As Boolean
    End Class

    Public Class UltraTabsCollection
        Implements IEnumerable
        Private ReadOnly mOwner As UltraTabControl
        Private ReadOnly mList As New List(Of UltraTab)
        Friend Sub New(owner As UltraTabControl)
            mOwner = owner
        End Sub
        Default Public ReadOnly Property Item(index As Integer) As UltraTab
            Get
                Return mList(index)
            End Get
        End Property
        Default Public ReadOnly Property Item(key As String) As UltraTab
            Get
                Return mList.First(Function(t) String.Equals(t.Key, key, StringComparison.OrdinalIgnoreCase))
            End Get
        End Property
        Public ReadOnly Property Count As Integer
            Get
                Return mList.Count
            End Get
        End Property
        Public Function IndexOf(tab As UltraTab) As Integer
            Return mList.IndexOf(tab)
        End Function
        Public Function Exists(key As String) As Boolean
            Return mList.Any(Function(t) String.Equals(t.Key, key, StringComparison.OrdinalIgnoreCase))
        End Function
        Public Function Add(tab As UltraTab) As UltraTab
            tab.mOwner = mOwner
            If tab.TabPage Is Nothing Then tab.TabPage = New UltraTabPageControl
            mList.Add(tab)
            mOwner.TabAdded(tab)
            Return tab
        End Function
        Public Function Add() As UltraTab
            Return Add(New UltraTab)
        End Function
        Public Function Add(key As String) As UltraTab
            Return Add(New UltraTab(key))
        End Function
        Public Function Add(key As String, text As String) As UltraTab
            Return Add(New UltraTab(key) With {.Text = text})
        End Function
        Public Sub AddRange(tabs() As UltraTab)
            For Each t As UltraTab In tabs
                Add(t)
            Next
        End Sub
        Public Sub Remove(tab As UltraTab)
            If Not mList.Contains(tab) Then Return
            mList.Remove(tab)
            mOwner.TabRemoved(tab)
        End Sub
        Public Sub RemoveAt(index As Integer)
            Remove(mList(index))
        End Sub
        ''' <summary>Removes every tab; the selection goes with them without an event.</summary>
        Public Sub Clear()
            For Each t As UltraTab In mList.ToList()
                mList.Remove(t)
                mOwner.TabRemoved(t, True)
            Next
        End Sub
        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return mList.GetEnumerator()
        End Function
    End Class

    ''' <summary>The page a tab shows.</summary>
    Public Class UltraTabPageControl
        Inherits Panel
        Friend mTab As UltraTab
        Public Sub New()
            Visible = False
        End Sub
        Public ReadOnly Property Tab As UltraTab
            Get
                Return mTab
            End Get
        End Property
        Public Property BackColorInternal As Color
            Get
                Return BackColor
            End Get
            Set(value As Color)
                BackColor = value
            End Set
        End Property
    End Class

    ''' <summary>Controls shown on every tab: they move onto the selected tab's page.</summary>
    Public Class UltraTabSharedControlsPage
        Inherits UltraTabPageControl
        Friend ReadOnly Shared_ As New List(Of Control)
        Protected Overrides Sub OnControlAdded(e As ControlEventArgs)
            MyBase.OnControlAdded(e)
            If Not Shared_.Contains(e.Control) Then Shared_.Add(e.Control)
        End Sub
    End Class

    Public Class ActiveTabChangingEventArgs
        Inherits CancelEventArgs
        Private ReadOnly mTab As UltraTab
        Public Sub New(tab As UltraTab)
            mTab = tab
        End Sub
        Public ReadOnly Property Tab As UltraTab
            Get
                Return mTab
            End Get
        End Property
    End Class
    Public Delegate Sub ActiveTabChangingEventHandler(sender As Object, e As ActiveTabChangingEventArgs)

    Public Class ActiveTabChangedEventArgs
        Inherits EventArgs
        Private ReadOnly mTab As UltraTab
        Private ReadOnly mPrev As UltraTab
        Public Sub New(tab As UltraTab, previousActiveTab As UltraTab)
            mTab = tab : mPrev = previousActiveTab
        End Sub
        Public ReadOnly Property Tab As UltraTab
            Get
                Return mTab
            End Get
        End Property
        Public ReadOnly Property PreviousActiveTab As UltraTab
            Get
                Return mPrev
            End Get
        End Property
    End Class
    Public Delegate Sub ActiveTabChangedEventHandler(sender As Object, e As ActiveTabChangedEventArgs)

    Public Class SelectedTabChangingEventArgs
        Inherits CancelEventArgs
        Private ReadOnly mTab As UltraTab
        Public Sub New(tab As UltraTab)
            mTab = tab
        End Sub
        Public ReadOnly Property Tab As UltraTab
            Get
                Return mTab
            End Get
        End Property
    End Class
    Public Delegate Sub SelectedTabChangingEventHandler(sender As Object, e As SelectedTabChangingEventArgs)

    Public Class SelectedTabChangedEventArgs
        Inherits EventArgs
        Private ReadOnly mTab As UltraTab
        Private ReadOnly mPrev As UltraTab
        Public Sub New(tab As UltraTab, previousSelectedTab As UltraTab)
            mTab = tab : mPrev = previousSelectedTab
        End Sub
        Public ReadOnly Property Tab As UltraTab
            Get
                Return mTab
            End Get
        End Property
        Public ReadOnly Property PreviousSelectedTab As UltraTab
            Get
                Return mPrev
            End Get
        End Property
    End Class
    Public Delegate Sub SelectedTabChangedEventHandler(sender As Object, e As SelectedTabChangedEventArgs)

    Public Class UltraTabControl
        Inherits Control
        Implements ISupportInitialize

        Public Event ActiveTabChanging As ActiveTabChangingEventHandler
        Public Event ActiveTabChanged As ActiveTabChangedEventHandler
        Public Event SelectedTabChanging As SelectedTabChangingEventHandler
        Public Event SelectedTabChanged As SelectedTabChangedEventHandler

        Private ReadOnly mTabs As UltraTabsCollection
        Private mSelected As UltraTab
        Private mShared As UltraTabSharedControlsPage
        Private ReadOnly mMargins As New UltraWinTabs.Margins
        Private mStrip As Rectangle
        Private mScroll As Rectangle
        Private mFirst As Integer
        Private mMore As Boolean
        Private mInit As Boolean

        Public Sub New()
            mTabs = New UltraTabsCollection(Me)
            SetStyle(ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.ResizeRedraw Or ControlStyles.UserPaint, True)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            mInit = True
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
            mInit = False
            Relayout()
        End Sub

        Public ReadOnly Property Tabs As UltraTabsCollection
            Get
                Return mTabs
            End Get
        End Property
        Public Property SharedControlsPage As UltraTabSharedControlsPage
            Get
                Return mShared
            End Get
            Set(value As UltraTabSharedControlsPage)
                mShared = value
                Relayout()
            End Set
        End Property
        Public ReadOnly Property TabPageMargins As UltraWinTabs.Margins
            Get
                Return mMargins
            End Get
        End Property
        ''' <summary>
        ''' Style and ViewStyle are only stored here, and OnPaint always draws the same plain filled
        ''' rectangles; in Infragistics these properties change how the tabs and their borders are
        ''' drawn.
        ''' </summary>
        Public Property Style As UltraTabControlStyle
        Public Property ViewStyle As ViewStyle
        Public Property TabOrientation As UltraWinTabs.TabOrientation
        Public Property TextOrientation As UltraWinTabs.TextOrientation
        Public Property TabLayoutStyle As UltraWinTabs.TabLayoutStyle
        Public Property TabSize As Size
        Public Property TabsPerRow As Integer
        ''' <summary>
        ''' Tabs draw no images in this stub, so ImageTransparentColor is only stored; the library
        ''' uses this color as the transparent color of the images it draws.
        ''' </summary>
        Public Property ImageTransparentColor As Color
        Public Property Appearance As Appearance = New Appearance
        Public Property ActiveTabAppearance As Appearance = New Appearance
        Public Property SelectedTabAppearance As Appearance = New Appearance
        Public Property ClientAreaAppearance As Appearance = New Appearance
        Public Property TabHeaderAreaAppearance As Appearance = New Appearance
        Public Property CreationFilter As IUIElementCreationFilter
        ''' <summary>
        ''' DrawFilter is kept but OnPaint never calls it, so a draw filter has no effect in this
        ''' stub; the library passes the elements it draws to the draw filter.
        ''' </summary>
        Public Property DrawFilter As IUIElementDrawFilter
        Public Property BackColorInternal As Color
            Get
                Return BackColor
            End Get
            Set(value As Color)
                BackColor = value
            End Set
        End Property

        ''' <summary>
        ''' ActiveTab is always the selected tab in this stub and cannot be set, whereas in
        ''' Infragistics the active tab can be set on its own and may differ from the selected one.
        ''' </summary>
        Public ReadOnly Property ActiveTab As UltraTab
            Get
                Return mSelected
            End Get
        End Property
        ''' <summary>The shown tab; setting it raises the changing / changed events (a cancel keeps the old one).</summary>
        Public Property SelectedTab As UltraTab
            Get
                Return mSelected
            End Get
            Set(value As UltraTab)
                SelectTab(value)
            End Set
        End Property

        Friend Function SelectTab(tab As UltraTab) As Boolean
            If tab Is mSelected Then Return True
            If mInit Then
                mSelected = tab
                Return True
            End If
            Dim ac As New ActiveTabChangingEventArgs(tab)
            RaiseEvent ActiveTabChanging(Me, ac)
            If ac.Cancel Then Return False
            Dim sc As New SelectedTabChangingEventArgs(tab)
            RaiseEvent SelectedTabChanging(Me, sc)
            If sc.Cancel Then Return False
            Dim prev As UltraTab = mSelected
            mSelected = tab
            ShowPage()
            Invalidate()
            RaiseEvent ActiveTabChanged(Me, New ActiveTabChangedEventArgs(tab, prev))
            RaiseEvent SelectedTabChanged(Me, New SelectedTabChangedEventArgs(tab, prev))
            Return True
        End Function

        ''' <summary>A tab added to a control with none selected becomes the selected one (SelectedTabChanged).</summary>
        Friend Sub TabAdded(tab As UltraTab)
            If tab.TabPage IsNot Nothing AndAlso tab.TabPage.Parent IsNot Me Then Controls.Add(tab.TabPage)
            Dim selects As Boolean = mSelected Is Nothing AndAlso tab.Visible
            If selects Then mSelected = tab
            Relayout()
            If selects AndAlso Not mInit Then RaiseEvent SelectedTabChanged(Me, New SelectedTabChangedEventArgs(tab, Nothing))
        End Sub
        ''' <summary>Removing the selected tab selects the first other one (SelectedTabChanged unless quiet).</summary>
        Friend Sub TabRemoved(tab As UltraTab, Optional quiet As Boolean = False)
            If tab.TabPage IsNot Nothing AndAlso tab.TabPage.Parent Is Me Then
                If mShared IsNot Nothing Then
                    For Each c As Control In mShared.Shared_
                        If c.Parent Is tab.TabPage Then mShared.Controls.Add(c)
                    Next
                End If
                Controls.Remove(tab.TabPage)
            End If
            tab.mOwner = Nothing
            Dim selects As Boolean = mSelected Is tab
            If selects Then mSelected = mTabs.Cast(Of UltraTab).FirstOrDefault(Function(t) t.Visible)
            Relayout()
            If selects AndAlso Not quiet AndAlso Not mInit Then RaiseEvent SelectedTabChanged(Me, New SelectedTabChangedEventArgs(mSelected, tab))
        End Sub

        Private ReadOnly Property IsLeft As Boolean
            Get
                Return TabOrientation = UltraWinTabs.TabOrientation.LeftTop OrElse TabOrientation = UltraWinTabs.TabOrientation.LeftBottom
            End Get
        End Property
        Private ReadOnly Property IsVerticalText As Boolean
            Get
                ' Tabs on the left with no text orientation set read vertically (their pages start 24 px in).
                Return TextOrientation = UltraWinTabs.TextOrientation.VerticalLeftFacing OrElse TextOrientation = UltraWinTabs.TextOrientation.VerticalRightFacing OrElse (TextOrientation = 0 AndAlso IsLeft)
            End Get
        End Property

        Friend Sub Relayout()
            If mInit Then Return
            LayoutTabs()
            ShowPage()
            Invalidate()
        End Sub

        ''' <summary>Places the tabs in the strip, asking the creation filter about each tab's element.</summary>
        Private Sub LayoutTabs()
            Dim root As New ControlUIElementBase(Me)
            Dim visible As List(Of UltraTab) = mTabs.Cast(Of UltraTab).Where(Function(t) t.Visible).ToList()
            If visible.Count = 0 Then
                mStrip = Rectangle.Empty
                Return
            End If
            Using g As Graphics = CreateGraphics()
                Dim f As Font = Font
                If IsLeft Then
                    Dim w As Integer = If(TabSize.Width > 0, TabSize.Width, Math.Min(160, visible.Max(Function(t) TextRenderer.MeasureText(g, t.Text, f).Width) + 16))
                    If IsVerticalText AndAlso TabSize.Width = 0 Then w = f.Height + 7
                    Dim y As Integer = 2
                    For Each t As UltraTab In visible
                        Dim h As Integer
                        If TabSize.Height > 0 Then
                            h = TabSize.Height
                        ElseIf IsVerticalText Then
                            h = TextRenderer.MeasureText(g, t.Text, f).Width + 16
                        Else
                            h = f.Height + 12
                        End If
                        t.Bounds = New Rectangle(2, y, w, h)
                        y += h + 1
                    Next
                    mStrip = New Rectangle(0, 0, w + 4, Height)
                Else
                    Dim x As Integer = 2
                    Dim h As Integer = If(TabSize.Height > 0, TabSize.Height, f.Height + 10)
                    Dim per As Integer = If(TabsPerRow > 0 AndAlso TabLayoutStyle = UltraWinTabs.TabLayoutStyle.SingleRowTabsPerRow, Math.Max(1, (Width - 4) \ TabsPerRow), 0)
                    For Each t As UltraTab In visible
                        Dim w As Integer = If(per > 0, per, If(TabSize.Width > 0, TabSize.Width, TextRenderer.MeasureText(g, t.Text, f).Width + 20))
                        If t.FixedWidth > 0 Then w = t.FixedWidth
                        t.Bounds = New Rectangle(x, 2, w, h)
                        x += w + 1
                    Next
                    mStrip = New Rectangle(0, 0, Width, h + 4)
                End If
            End Using
            ' Tabs that don't fit scroll: two buttons at the strip's end move the first tab shown.
            Dim room As Integer = If(IsLeft, Height, Width)
            Dim last As Rectangle = visible(visible.Count - 1).Bounds
            mScroll = Rectangle.Empty
            If If(IsLeft, last.Bottom, last.Right) > room Then
                mScroll = If(IsLeft, New Rectangle(0, Height - 34, mStrip.Width, 34), New Rectangle(Width - 36, 0, 36, mStrip.Height))
                mFirst = Math.Min(mFirst, visible.Count - 1)
                Dim off As Integer = If(IsLeft, visible(mFirst).Bounds.Y, visible(mFirst).Bounds.X) - 2
                For Each t As UltraTab In visible
                    t.Bounds.Offset(If(IsLeft, 0, -off), If(IsLeft, -off, 0))
                Next
                mMore = If(IsLeft, last.Bottom - off > mScroll.Top, last.Right - off > mScroll.Left)
            Else
                mFirst = 0
            End If
            For Each t As UltraTab In visible
                Dim el As New UltraWinTabs.TabItemUIElement(root, t, t.Text) With {.Rect = t.Bounds}
                root.ChildElements.Add(el)
            Next
            ' The creation filter sees only the tab item elements in this stub, and only through
            ' this loop; in Infragistics it is called for each element of the control's element
            ' tree as that tree is built.
            If CreationFilter IsNot Nothing Then
                For Each el As UIElement In root.ChildElements
                    If Not CreationFilter.BeforeCreateChildElements(el) Then CreationFilter.AfterCreateChildElements(el)
                Next
            End If
            For Each el As UltraWinTabs.TabItemUIElement In root.ChildElements
                CType(el.GetContext(GetType(UltraTab)), UltraTab).Wrap = el.WrapText
            Next
        End Sub

        Private Function PageRect() As Rectangle
            Dim r As Rectangle = ClientRectangle
            If Not mStrip.IsEmpty Then
                If IsLeft Then
                    r = New Rectangle(mStrip.Right, 0, Math.Max(0, Width - mStrip.Right), Height)
                Else
                    r = New Rectangle(0, mStrip.Bottom, Width, Math.Max(0, Height - mStrip.Bottom))
                End If
            End If
            Return New Rectangle(r.X + mMargins.Left, r.Y + mMargins.Top, Math.Max(0, r.Width - mMargins.Left - mMargins.Right), Math.Max(0, r.Height - mMargins.Top - mMargins.Bottom))
        End Function

        ''' <summary>Shows the selected tab's page (with the shared controls on it) and hides the others.</summary>
        Private Sub ShowPage()
            If mInit Then Return
            Dim page As UltraTabPageControl = If(mSelected Is Nothing, Nothing, mSelected.TabPage)
            If page IsNot Nothing Then
                page.Bounds = PageRect()
                If mShared IsNot Nothing Then
                    For Each c As Control In mShared.Shared_
                        If c.Parent IsNot page Then
                            page.Controls.Add(c)
                            c.BringToFront()
                        End If
                    Next
                End If
                page.Visible = True
                page.BringToFront()
            End If
            If mShared IsNot Nothing Then mShared.Visible = False
            For Each t As UltraTab In mTabs
                If t.TabPage IsNot Nothing AndAlso t.TabPage IsNot page Then t.TabPage.Visible = False
            Next
        End Sub

        Protected Overrides Sub OnLayout(e As LayoutEventArgs)
            MyBase.OnLayout(e)
            If mInit Then Return
            LayoutTabs()
            If mSelected IsNot Nothing AndAlso mSelected.TabPage IsNot Nothing Then mSelected.TabPage.Bounds = PageRect()
        End Sub
        Protected Overrides Sub OnHandleCreated(e As EventArgs)
            MyBase.OnHandleCreated(e)
            Relayout()
        End Sub

        Protected Overrides Sub OnMouseDown(e As MouseEventArgs)
            MyBase.OnMouseDown(e)
            If e.Button <> MouseButtons.Left Then Return
            If mScroll.Contains(e.Location) Then
                Dim back As Boolean = If(IsLeft, e.Y < mScroll.Top + 17, e.X < mScroll.Left + 18)
                If back AndAlso mFirst > 0 Then mFirst -= 1
                If Not back AndAlso mMore Then mFirst += 1
                Relayout()
                Return
            End If
            For Each t As UltraTab In mTabs
                If t.Visible AndAlso t.Enabled AndAlso t.Bounds.Contains(e.Location) Then
                    SelectTab(t)
                    Focus()
                    Return
                End If
            Next
        End Sub
        Protected Overrides Function IsInputKey(keyData As Keys) As Boolean
            Return keyData = Keys.Left OrElse keyData = Keys.Right OrElse keyData = Keys.Up OrElse keyData = Keys.Down OrElse MyBase.IsInputKey(keyData)
        End Function
        Protected Overrides Sub OnKeyDown(e As KeyEventArgs)
            MyBase.OnKeyDown(e)
            If e.Handled OrElse mSelected Is Nothing Then Return
            Dim vis As List(Of UltraTab) = mTabs.Cast(Of UltraTab).Where(Function(t) t.Visible AndAlso t.Enabled).ToList()
            Dim i As Integer = vis.IndexOf(mSelected)
            Select Case e.KeyCode
                Case Keys.Right, Keys.Down : If i + 1 < vis.Count Then SelectTab(vis(i + 1))
                Case Keys.Left, Keys.Up : If i > 0 Then SelectTab(vis(i - 1))
            End Select
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim g As Graphics = e.Graphics
            Dim back As Color = If(TabHeaderAreaAppearance.BackColor.IsEmpty, If(Parent Is Nothing, SystemColors.Control, Parent.BackColor), Color.FromArgb(255, TabHeaderAreaAppearance.BackColor))
            Using b As New SolidBrush(back)
                g.FillRectangle(b, ClientRectangle)
            End Using
            If mStrip.IsEmpty Then Return
            For Each t As UltraTab In mTabs
                If Not t.Visible Then Continue For
                Dim sel As Boolean = t Is mSelected
                Dim app As Appearance = If(sel, If(Not SelectedTabAppearance.BackColor.IsEmpty, SelectedTabAppearance, ActiveTabAppearance), If(Not t.Appearance.BackColor.IsEmpty, t.Appearance, Appearance))
                Dim c As Color = If(app.BackColor.IsEmpty, If(sel, SystemColors.Window, SystemColors.Control), Color.FromArgb(255, app.BackColor))
                Dim r As Rectangle = t.Bounds
                If Not app.BackColor2.IsEmpty AndAlso r.Width > 0 AndAlso r.Height > 0 Then
                    Using b As New LinearGradientBrush(r, c, Color.FromArgb(255, app.BackColor2), If(IsLeft, LinearGradientMode.Horizontal, LinearGradientMode.Vertical))
                        g.FillRectangle(b, r)
                    End Using
                Else
                    Using b As New SolidBrush(c)
                        g.FillRectangle(b, r)
                    End Using
                End If
                g.DrawRectangle(If(sel, SystemPens.ControlDarkDark, SystemPens.ControlDark), r.X, r.Y, r.Width - 1, r.Height - 1)
                Dim fore As Color = If(app.ForeColor.IsEmpty, If(Appearance.ForeColor.IsEmpty, SystemColors.ControlText, Appearance.ForeColor), app.ForeColor)
                DrawCaption(g, t, r, fore, sel)
            Next
            If mScroll.IsEmpty Then Return
            Dim a As Rectangle = If(IsLeft, New Rectangle(mScroll.X, mScroll.Y, mScroll.Width, 17), New Rectangle(mScroll.X, mScroll.Y, 18, mScroll.Height))
            Dim z As Rectangle = If(IsLeft, New Rectangle(mScroll.X, mScroll.Y + 17, mScroll.Width, 17), New Rectangle(mScroll.X + 18, mScroll.Y, 18, mScroll.Height))
            ControlPaint.DrawScrollButton(g, a, If(IsLeft, ScrollButton.Up, ScrollButton.Left), If(mFirst > 0, ButtonState.Normal, ButtonState.Inactive))
            ControlPaint.DrawScrollButton(g, z, If(IsLeft, ScrollButton.Down, ScrollButton.Right), If(mMore, ButtonState.Normal, ButtonState.Inactive))
        End Sub

        Private Sub DrawCaption(g As Graphics, t As UltraTab, r As Rectangle, fore As Color, sel As Boolean)
            Using sf As New StringFormat
                sf.Alignment = StringAlignment.Center
                sf.LineAlignment = StringAlignment.Center
                sf.HotkeyPrefix = Drawing.Text.HotkeyPrefix.Show
                sf.Trimming = StringTrimming.EllipsisCharacter
                If Not t.Wrap Then sf.FormatFlags = StringFormatFlags.NoWrap
                Using f As New Font(Font, If(sel, FontStyle.Bold, FontStyle.Regular)), b As New SolidBrush(fore)
                    If IsVerticalText Then
                        Dim st As GraphicsState = g.Save()
                        Dim cx As Single = r.X + r.Width / 2.0F, cy As Single = r.Y + r.Height / 2.0F
                        g.TranslateTransform(cx, cy)
                        g.RotateTransform(If(TextOrientation = UltraWinTabs.TextOrientation.VerticalLeftFacing, -90.0F, 90.0F))
                        g.DrawString(t.Text, f, b, New RectangleF(-r.Height / 2.0F + 3, -r.Width / 2.0F + 3, r.Height - 6, r.Width - 6), sf)
                        g.Restore(st)
                    Else
                        g.DrawString(t.Text, f, b, New RectangleF(r.X + 3, r.Y + 2, r.Width - 6, r.Height - 4), sf)
                    End If
                End Using
            End Using
        End Sub
    End Class

End Namespace
