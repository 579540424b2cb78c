' Stand-in for DataDynamics.ActiveReports.Document: the pages a report run makes (text, lines, boxes and
' pictures placed in inches), their drawing on a System.Drawing surface, and printing through
' System.Drawing.Printing to the default printer.
Imports System.Drawing.Drawing2D
Imports System.Drawing.Printing

Namespace DataDynamics.ActiveReports.Document
    Public Enum PageOrientation
        [Default] = 0
        Portrait = 1
        Landscape = 2
    End Enum

    Public Class Document
        Implements IDisposable
        Public Property Name As String
        Private ReadOnly _pages As New PagesCollection
        Private _printer As Printer

        Public Sub New()
            Me.New("ARNet Document")
        End Sub

        Public Sub New(ByVal name As String)
            Me.Name = name
        End Sub

        Public ReadOnly Property Pages As PagesCollection
            Get
                Return _pages
            End Get
        End Property

        Public ReadOnly Property Printer As Printer
            Get
                If _printer Is Nothing Then _printer = New Printer
                Return _printer
            End Get
        End Property

        ' Prints every page on the printer's settings (the default printer unless changed); the dialog
        ' lets the user pick the printer, copies and pages first.
        Public Function Print(ByVal showPrintDialog As Boolean, ByVal showPrintProgressDialog As Boolean) As Boolean
            If _pages.Count = 0 Then Return False
            Dim pd = Printer
            If showPrintDialog Then
                Using dlg As New System.Windows.Forms.PrintDialog
                    dlg.Document = pd
                    dlg.AllowSomePages = True
                    pd.PrinterSettings.FromPage = 1
                    pd.PrinterSettings.ToPage = _pages.Count
                    If dlg.ShowDialog() <> System.Windows.Forms.DialogResult.OK Then Return False
                End Using
            End If
            Dim first = 0, last = _pages.Count - 1
            If pd.PrinterSettings.PrintRange = PrintRange.SomePages Then
                first = Math.Max(0, pd.PrinterSettings.FromPage - 1)
                last = Math.Min(last, pd.PrinterSettings.ToPage - 1)
            End If
            pd.Run(Me, first, last)
            Return True
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
            If _printer IsNot Nothing Then _printer.Dispose()
        End Sub
    End Class

    ' The print job of a document: PrintPage draws the pages in turn, each in its own orientation.
    Public Class Printer
        Inherits PrintDocument
        Private _doc As Document, _next As Integer, _last As Integer

        Friend Sub Run(ByVal doc As Document, ByVal first As Integer, ByVal last As Integer)
            _doc = doc : _next = first : _last = last
            DocumentName = doc.Name
            Lay(DefaultPageSettings, doc.Pages(first))
            PrintController = New StandardPrintController
            Print()
        End Sub

        ''' <summary>The paper the code asks for (e.g. an envelope); Custom: the page's own size.</summary>
        Public Property PaperKind As PaperKind = PaperKind.Custom

        Private Function PaperFor(ByVal p As Page) As PaperSize
            ' (Mono lists no paper sizes for some printers, cups-pdf's among them.)
            If PaperKind <> PaperKind.Custom AndAlso PrinterSettings.PaperSizes IsNot Nothing Then
                For Each s As PaperSize In PrinterSettings.PaperSizes
                    If s.Kind = PaperKind Then Return s
                Next
            End If
            ' Paper of the page's own size as it lies (hundredths of an inch).
            Return New PaperSize("Custom", CInt(p.Width * 100), CInt(p.Height * 100))
        End Function

        ''' <summary>A page's paper, turned when it doesn't lie the page's way (Mono's printing surface
        ''' takes the paper as it lies; a turned one only when PageSettings.Landscape says so).</summary>
        Private Sub Lay(ByVal ps As System.Drawing.Printing.PageSettings, ByVal p As Page)
            ps.PaperSize = PaperFor(p)
            ps.Landscape = (p.Width > p.Height) <> (ps.PaperSize.Width > ps.PaperSize.Height)
        End Sub

        Protected Overrides Sub OnQueryPageSettings(ByVal e As QueryPageSettingsEventArgs)
            MyBase.OnQueryPageSettings(e)
            If _doc IsNot Nothing AndAlso _next <= _last Then
                Lay(e.PageSettings, _doc.Pages(_next))
            End If
        End Sub

        Protected Overrides Sub OnPrintPage(ByVal e As PrintPageEventArgs)
            MyBase.OnPrintPage(e)
            If _doc Is Nothing OrElse _next > _last Then Return
            Dim g = e.Graphics
            g.PageUnit = GraphicsUnit.Display
            g.TranslateTransform(-e.PageSettings.HardMarginX, -e.PageSettings.HardMarginY)
            ' Mono's printing surface places and sizes text as if its units were points.
            _doc.Pages(_next).Draw(New GdiCanvas(g, 100) With {.TextScale = If(Type.GetType("Mono.Runtime") Is Nothing, 1, 0.72F)})
            _next += 1
            e.HasMorePages = _next <= _last
        End Sub
    End Class

    Public Class PagesCollection
        Implements IEnumerable
        Private ReadOnly _list As New List(Of Page)

        Public ReadOnly Property Count As Integer
            Get
                Return _list.Count
            End Get
        End Property

        Default Public ReadOnly Property Item(ByVal index As Integer) As Page
            Get
                Return _list(index)
            End Get
        End Property

        ' A page keeps its own size and orientation when it joins another document.
        Public Sub Insert(ByVal index As Integer, ByVal page As Page)
            _list.Insert(Math.Max(0, Math.Min(index, _list.Count)), page)
        End Sub

        Public Sub Add(ByVal page As Page)
            _list.Add(page)
        End Sub

        Public Sub Clear()
            _list.Clear()
        End Sub

        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return _list.GetEnumerator()
        End Function
    End Class

    Public Class Page
        Public Property Orientation As PageOrientation = PageOrientation.Portrait
        ' Size in inches.
        Public Property Width As Single = 8.5F
        Public Property Height As Single = 11.0F
        Friend ReadOnly Items As New List(Of PageItem)

        ' Draws an image over the page; position and size in inches.
        Public Sub DrawImage(ByVal image As Image, ByVal x As Single, ByVal y As Single, ByVal width As Single, ByVal height As Single)
            Items.Add(New ImageItem With {.Img = image, .X = x, .Y = y, .W = width, .H = height})
        End Sub

        Friend Sub Draw(ByVal c As ICanvas)
            For Each it In Items : it.Draw(c) : Next
        End Sub

        ' The page as a picture at dpi dots per inch, on white.
        Friend Function ToBitmap(ByVal dpi As Single) As Bitmap
            Dim bmp As New Bitmap(Math.Max(1, CInt(Width * dpi)), Math.Max(1, CInt(Height * dpi)))
            bmp.SetResolution(dpi, dpi)
            Using g = Graphics.FromImage(bmp)
                g.Clear(Color.White)
                g.SmoothingMode = SmoothingMode.AntiAlias
                g.TextRenderingHint = Drawing.Text.TextRenderingHint.AntiAlias
                Draw(New GdiCanvas(g, dpi))
            End Using
            Return bmp
        End Function

        ' All the text on the page, line by line.
        Friend Function Text() As String
            Return String.Join(vbLf, Items.OfType(Of TextItem)().Select(Function(t) t.Text))
        End Function
    End Class

    ' ---- what a page holds ----
    Friend Interface ICanvas
        Sub DrawText(ByVal t As TextItem)
        Sub DrawLine(ByVal x1 As Single, ByVal y1 As Single, ByVal x2 As Single, ByVal y2 As Single, ByVal c As Color, ByVal weight As Single, ByVal dash As DashStyle)
        Sub DrawBox(ByVal b As BoxItem)
        Sub DrawImage(ByVal img As Image, ByVal x As Single, ByVal y As Single, ByVal w As Single, ByVal h As Single)
    End Interface

    ' Position and size in inches from the page's (or a band's) top left.
    Friend MustInherit Class PageItem
        Friend X, Y, W, H As Single
        Friend MustOverride Sub Draw(ByVal c As ICanvas)
        Friend Function Moved(ByVal dx As Single, ByVal dy As Single) As PageItem
            Dim p = DirectCast(MemberwiseClone(), PageItem)
            p.X += dx : p.Y += dy
            Return p
        End Function
        Friend ReadOnly Property Bottom As Single
            Get
                Return Y + Math.Max(H, 0)
            End Get
        End Property
    End Class

    ' One line of text in its box; Angle in degrees, counter-clockwise.
    Friend Class TextItem
        Inherits PageItem
        Friend Text As String, Font As Font, Color As Color = Color.Black
        Friend Align As StringAlignment = StringAlignment.Near, Angle As Single
        Friend Overrides Sub Draw(ByVal c As ICanvas)
            c.DrawText(Me)
        End Sub
    End Class

    ' A line from (X, Y) to (X + W, Y + H); Weight in points.
    Friend Class LineItem
        Inherits PageItem
        Friend Color As Color = Color.Black, Weight As Single = 1, Dash As DashStyle = DashStyle.Solid
        Friend Overrides Sub Draw(ByVal c As ICanvas)
            c.DrawLine(X, Y, X + W, Y + H, Color, Weight, Dash)
        End Sub
    End Class

    ' A filled and/or outlined rectangle, rounded rectangle or ellipse.
    Friend Class BoxItem
        Inherits PageItem
        Friend Fill As Color = Color.Empty, LineColor As Color = Color.Empty, Weight As Single = 1
        Friend Dash As DashStyle = DashStyle.Solid, Ellipse As Boolean, Radius As Single
        Friend Overrides Sub Draw(ByVal c As ICanvas)
            c.DrawBox(Me)
        End Sub
    End Class

    Friend Class ImageItem
        Inherits PageItem
        Friend Img As Image
        Friend Overrides Sub Draw(ByVal c As ICanvas)
            If Img IsNot Nothing Then c.DrawImage(Img, X, Y, W, H)
        End Sub
    End Class

    ' Draws page items on a System.Drawing surface whose units are Scale per inch.
    Friend Class GdiCanvas
        Implements ICanvas
        Private ReadOnly G As Graphics, S As Single
        Friend TextScale As Single = 1

        Friend Sub New(ByVal g As Graphics, ByVal scale As Single)
            Me.G = g : S = scale
        End Sub

        Private Function P(ByVal weight As Single, ByVal c As Color, ByVal dash As DashStyle) As Pen
            Return New Pen(c, Math.Max(weight / 72.0F * S, 1)) With {.DashStyle = dash}
        End Function

        ' Fonts are sized in the surface's own units (points to inches to units), so that text keeps its
        ' size on screens, bitmaps and printers alike.
        Public Sub DrawText(ByVal t As TextItem) Implements ICanvas.DrawText
            Dim saved = G.Save()
            If TextScale <> 1 Then G.ScaleTransform(TextScale, TextScale)
            Using br As New SolidBrush(t.Color), sf As New StringFormat(StringFormat.GenericTypographic),
                  f As New Font(t.Font.FontFamily, t.Font.SizeInPoints / 72.0F * S, t.Font.Style, GraphicsUnit.World)
                sf.Alignment = t.Align
                sf.FormatFlags = sf.FormatFlags Or StringFormatFlags.NoWrap Or StringFormatFlags.NoClip
                If t.Angle = 0 Then
                    G.DrawString(t.Text, f, br, New RectangleF(t.X * S, t.Y * S, t.W * S, t.H * S), sf)
                Else
                    Dim st = G.Save()
                    G.TranslateTransform((t.X + t.W / 2) * S, (t.Y + t.H / 2) * S)
                    G.RotateTransform(-t.Angle)
                    Dim sz = G.MeasureString(t.Text, f, PointF.Empty, sf)
                    G.DrawString(t.Text, f, br, -sz.Width / 2, -sz.Height / 2, sf)
                    G.Restore(st)
                End If
            End Using
            G.Restore(saved)
        End Sub

        Public Sub DrawLine(ByVal x1 As Single, ByVal y1 As Single, ByVal x2 As Single, ByVal y2 As Single, ByVal c As Color, ByVal weight As Single, ByVal dash As DashStyle) Implements ICanvas.DrawLine
            Using pn = P(weight, c, dash)
                G.DrawLine(pn, x1 * S, y1 * S, x2 * S, y2 * S)
            End Using
        End Sub

        Public Sub DrawBox(ByVal b As BoxItem) Implements ICanvas.DrawBox
            Dim r As New RectangleF(b.X * S, b.Y * S, b.W * S, b.H * S)
            Using path As New GraphicsPath
                If b.Ellipse Then
                    path.AddEllipse(r)
                ElseIf b.Radius > 0 Then
                    Dim d = Math.Min(b.Radius * 2 * S, Math.Min(r.Width, r.Height))
                    path.AddArc(r.X, r.Y, d, d, 180, 90)
                    path.AddArc(r.Right - d, r.Y, d, d, 270, 90)
                    path.AddArc(r.Right - d, r.Bottom - d, d, d, 0, 90)
                    path.AddArc(r.X, r.Bottom - d, d, d, 90, 90)
                    path.CloseFigure()
                Else
                    path.AddRectangle(r)
                End If
                If Not b.Fill.IsEmpty AndAlso b.Fill.A > 0 Then
                    Using br As New SolidBrush(b.Fill) : G.FillPath(br, path) : End Using
                End If
                If Not b.LineColor.IsEmpty AndAlso b.LineColor.A > 0 AndAlso b.Weight > 0 Then
                    Using pn = P(b.Weight, b.LineColor, b.Dash) : G.DrawPath(pn, path) : End Using
                End If
            End Using
        End Sub

        Public Sub DrawImage(ByVal img As Image, ByVal x As Single, ByVal y As Single, ByVal w As Single, ByVal h As Single) Implements ICanvas.DrawImage
            G.DrawImage(img, x * S, y * S, w * S, h * S)
        End Sub
    End Class
End Namespace
