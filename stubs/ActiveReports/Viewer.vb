' Stand-in for DataDynamics.ActiveReports.Viewer.Viewer and its toolbar (DataDynamics.ActiveReports.Toolbar):
' a WinForms control that shows a document's pages, one at a time or several side by side, with a
' ToolStrip built from its Tools (table of contents, print, copy, zoom, view, page moves, and any tools
' the form inserts). Every click raises ToolClick with the tool; the built-in tools also do their job.
Imports TB = DataDynamics.ActiveReports.Toolbar

Namespace DataDynamics.ActiveReports.Toolbar
    Public MustInherit Class Tool
        Private _caption As String = "", _visible As Boolean = True, _enabled As Boolean = True
        Friend Owner As ToolsCollection
        Public Property Id As Integer
        Public Property ToolTip As String

        Public Property Caption As String
            Get
                Return _caption
            End Get
            Set(ByVal value As String)
                _caption = value : Changed()
            End Set
        End Property

        Public Property Visible As Boolean
            Get
                Return _visible
            End Get
            Set(ByVal value As Boolean)
                _visible = value : Changed()
            End Set
        End Property

        Public Property Enabled As Boolean
            Get
                Return _enabled
            End Get
            Set(ByVal value As Boolean)
                _enabled = value : Changed()
            End Set
        End Property

        Private Sub Changed()
            If Owner IsNot Nothing Then Owner.OnChanged()
        End Sub
    End Class

    Public Class Button
        Inherits Tool
    End Class

    Public Class Separator
        Inherits Tool
    End Class

    Public Class ToolsCollection
        Implements IEnumerable
        Private ReadOnly _list As New List(Of Tool)
        Friend Event Changed()

        Default Public ReadOnly Property Item(ByVal index As Integer) As Tool
            Get
                Return _list(index)
            End Get
        End Property

        Public ReadOnly Property Count As Integer
            Get
                Return _list.Count
            End Get
        End Property

        Public Sub Insert(ByVal index As Integer, ByVal tool As Tool)
            tool.Owner = Me
            _list.Insert(Math.Max(0, Math.Min(index, _list.Count)), tool)
            OnChanged()
        End Sub

        Public Sub Add(ByVal tool As Tool)
            Insert(_list.Count, tool)
        End Sub

        Friend Sub OnChanged()
            RaiseEvent Changed()
        End Sub

        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return _list.GetEnumerator()
        End Function
    End Class

    Public Class ToolClickEventArgs
        Inherits EventArgs
        Private ReadOnly _tool As Tool

        Public Sub New(ByVal tool As Tool)
            _tool = tool
        End Sub

        Public ReadOnly Property Tool As Tool
            Get
                Return _tool
            End Get
        End Property
    End Class

    Public Delegate Sub ToolClickEventHandler(ByVal sender As Object, ByVal e As ToolClickEventArgs)
End Namespace

Namespace DataDynamics.ActiveReports.Viewer
    Public Enum ViewType
        Normal = 0
        MultiplePage = 1
        Continuous = 2
    End Enum

    Public Class ViewerToolbar
        Private ReadOnly _tools As New TB.ToolsCollection
        Private ReadOnly _strip As System.Windows.Forms.ToolStrip

        Friend Sub New(ByVal strip As System.Windows.Forms.ToolStrip)
            _strip = strip
        End Sub

        Public ReadOnly Property Tools As TB.ToolsCollection
            Get
                Return _tools
            End Get
        End Property

        Public Property Font As Font
            Get
                Return _strip.Font
            End Get
            Set(ByVal value As Font)
                _strip.Font = value
            End Set
        End Property

        Public Property Visible As Boolean
            Get
                Return _strip.Visible
            End Get
            Set(ByVal value As Boolean)
                _strip.Visible = value
            End Set
        End Property
    End Class

    ' How the pages are shown.
    Public Class ReportView
        Private ReadOnly _owner As Viewer
        Private _current As Integer, _viewType As ViewType, _zoom As Single = 1
        Public Property MultiplePageCols As Integer = 3
        Public Property MultiplePageRows As Integer = 2
        Public Property RepositionPage As Boolean

        Friend Sub New(ByVal owner As Viewer)
            _owner = owner
        End Sub

        Public Property BackColor As Color
            Get
                Return _owner.PagePanel.BackColor
            End Get
            Set(ByVal value As Color)
                _owner.PagePanel.BackColor = value
            End Set
        End Property

        ' The first page shown (from 0).
        Public Property CurrentPage As Integer
            Get
                Return _current
            End Get
            Set(ByVal value As Integer)
                Dim n = If(_owner.Document Is Nothing, 0, _owner.Document.Pages.Count)
                _current = Math.Max(0, Math.Min(value, n - 1))
                _owner.ShowPages()
            End Set
        End Property

        Public Property ViewType As ViewType
            Get
                Return _viewType
            End Get
            Set(ByVal value As ViewType)
                _viewType = value : _owner.ShowPages()
            End Set
        End Property

        ' Zoom of the single-page view (1 = actual size).
        Public Property Zoom As Single
            Get
                Return _zoom
            End Get
            Set(ByVal value As Single)
                _zoom = Math.Max(0.1F, Math.Min(value, 8)) : _owner.ShowPages()
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Text, Width and Visible are only stored in this stub, and no table-of-contents pane is ever
    ''' drawn; the ActiveReports viewer shows that pane at the given width when Visible is True.
    ''' </summary>
    Public Class TableOfContents
        Public Property Text As String
        Public Property Width As Integer
        Public Property Visible As Boolean
    End Class

    Public Class Viewer
        Inherits System.Windows.Forms.UserControl
        Public Event ToolClick As TB.ToolClickEventHandler
        Private ReadOnly _strip As New System.Windows.Forms.ToolStrip
        Friend ReadOnly PagePanel As New System.Windows.Forms.Panel
        Private ReadOnly _view As New PageView
        Private ReadOnly _toolbar As ViewerToolbar
        Private ReadOnly _reportView As ReportView
        Private ReadOnly _toc As New TableOfContents
        Private ReadOnly _builtIn As New List(Of TB.Tool)
        Private _document As Document.Document
        Public Property TabTitleLength As Integer

        Public Sub New()
            _toolbar = New ViewerToolbar(_strip)
            _reportView = New ReportView(Me)
            PagePanel.Dock = System.Windows.Forms.DockStyle.Fill
            PagePanel.AutoScroll = True
            PagePanel.BackColor = SystemColors.ControlDark
            PagePanel.Controls.Add(_view)
            AddHandler PagePanel.Resize, Sub() ShowPages()
            _view.Owner = Me
            _strip.Dock = System.Windows.Forms.DockStyle.Top
            Controls.Add(PagePanel)
            Controls.Add(_strip)
            Dim captions = {"Table of Contents", "-", "Print...", "-", "Copy", "-", "Zoom Out", "Zoom In", "-", "Single Page", "Multiple Pages", "-", "Previous Page", "Next Page"}
            For i = 0 To captions.Length - 1
                Dim t As TB.Tool = If(captions(i) = "-", New TB.Separator(), New TB.Button())
                t.Id = i
                If captions(i) <> "-" Then t.Caption = captions(i)
                _builtIn.Add(t)
                _toolbar.Tools.Add(t)
            Next
            AddHandler _toolbar.Tools.Changed, AddressOf BuildStrip
            BuildStrip()
        End Sub

        Public Property Document As Document.Document
            Get
                Return _document
            End Get
            Set(ByVal value As Document.Document)
                _document = value
                _reportView.CurrentPage = 0
            End Set
        End Property

        Public ReadOnly Property Toolbar As ViewerToolbar
            Get
                Return _toolbar
            End Get
        End Property

        Public ReadOnly Property ReportViewer As ReportView
            Get
                Return _reportView
            End Get
        End Property

        Public ReadOnly Property TableOfContents As TableOfContents
            Get
                Return _toc
            End Get
        End Property

        Private Sub BuildStrip()
            _strip.Items.Clear()
            For Each t As TB.Tool In _toolbar.Tools
                Dim item As System.Windows.Forms.ToolStripItem
                If TypeOf t Is TB.Separator Then
                    item = New System.Windows.Forms.ToolStripSeparator
                Else
                    item = New System.Windows.Forms.ToolStripButton(t.Caption)
                    Dim tool = t
                    AddHandler item.Click, Sub() ClickTool(tool)
                End If
                item.ToolTipText = t.ToolTip
                item.Visible = t.Visible
                item.Enabled = t.Enabled
                item.Tag = t
                _strip.Items.Add(item)
            Next
        End Sub

        ' What a click on a tool does: the built-in job, then ToolClick.
        Friend Sub ClickTool(ByVal tool As TB.Tool)
            If Not tool.Enabled Then Return
            If _builtIn.Contains(tool) Then
                Select Case tool.Id
                    Case 2 : If _document IsNot Nothing Then _document.Print(True, True)
                    Case 4
                        If _document IsNot Nothing AndAlso _document.Pages.Count > 0 Then
                            System.Windows.Forms.Clipboard.SetImage(_document.Pages(_reportView.CurrentPage).ToBitmap(96))
                        End If
                    Case 6 : _reportView.Zoom /= 1.25F
                    Case 7 : _reportView.Zoom *= 1.25F
                    Case 9 : _reportView.ViewType = ViewType.Normal
                    Case 10 : _reportView.ViewType = ViewType.MultiplePage
                    Case 12 : _reportView.CurrentPage -= If(_reportView.ViewType = ViewType.MultiplePage, PerScreen(), 1)
                    Case 13 : _reportView.CurrentPage += If(_reportView.ViewType = ViewType.MultiplePage, PerScreen(), 1)
                End Select
            End If
            RaiseEvent ToolClick(Me, New TB.ToolClickEventArgs(tool))
        End Sub

        Private Function PerScreen() As Integer
            Return Math.Max(1, _reportView.MultiplePageCols * _reportView.MultiplePageRows)
        End Function

        Friend Sub ShowPages()
            If _reportView Is Nothing Then Return
            Dim client = PagePanel.ClientSize
            If _reportView.ViewType = ViewType.MultiplePage OrElse _document Is Nothing OrElse _document.Pages.Count = 0 Then
                _view.Size = client
            Else
                Dim p = _document.Pages(_reportView.CurrentPage)
                Dim ppi = 96 * _reportView.Zoom
                _view.Size = New Size(Math.Max(client.Width, CInt(p.Width * ppi) + 20), CInt(p.Height * ppi) + 20)
            End If
            _view.Invalidate()
        End Sub

        ' The pages as drawn in the viewer.
        Private Class PageView
            Inherits System.Windows.Forms.Control
            Friend Owner As Viewer

            Public Sub New()
                DoubleBuffered = True
                SetStyle(System.Windows.Forms.ControlStyles.ResizeRedraw, True)
            End Sub

            Protected Overrides Sub OnPaint(ByVal e As System.Windows.Forms.PaintEventArgs)
                MyBase.OnPaint(e)
                Dim doc = Owner.Document
                If doc Is Nothing OrElse doc.Pages.Count = 0 Then Return
                Dim rv = Owner.ReportViewer
                If rv.ViewType = ViewType.MultiplePage Then
                    Dim cols = Math.Max(1, rv.MultiplePageCols), rows = Math.Max(1, rv.MultiplePageRows)
                    Dim cw = (Width - 10) / cols, ch = (Height - 10) / rows
                    For k = 0 To cols * rows - 1
                        Dim i = rv.CurrentPage + k
                        If i >= doc.Pages.Count Then Exit For
                        Dim p = doc.Pages(i)
                        Dim ppi = Math.Min((cw - 10) / p.Width, (ch - 10) / p.Height)
                        DrawPage(e.Graphics, p, 10 + (k Mod cols) * cw, 10 + (k \ cols) * ch, CSng(ppi))
                    Next
                Else
                    DrawPage(e.Graphics, doc.Pages(rv.CurrentPage), 10, 10, 96 * rv.Zoom)
                End If
            End Sub

            Private Shared Sub DrawPage(ByVal g As Graphics, ByVal p As Document.Page, ByVal x As Single, ByVal y As Single, ByVal ppi As Single)
                If ppi <= 0 Then Return
                Dim st = g.Save()
                g.TranslateTransform(x, y)
                g.FillRectangle(Brushes.White, 0, 0, p.Width * ppi, p.Height * ppi)
                g.DrawRectangle(Pens.Black, 0, 0, p.Width * ppi, p.Height * ppi)
                g.SetClip(New RectangleF(0, 0, p.Width * ppi, p.Height * ppi))
                g.ScaleTransform(ppi / g.DpiX, ppi / g.DpiX)
                g.SmoothingMode = Drawing2D.SmoothingMode.AntiAlias
                p.Draw(New Document.GdiCanvas(g, g.DpiX))
                g.Restore(st)
            End Sub
        End Class
    End Class
End Namespace
