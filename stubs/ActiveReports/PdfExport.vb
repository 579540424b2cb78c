' Stand-in for DataDynamics.ActiveReports.Export.Pdf.PdfExport: writes a document's pages to a PDF file
' through PDFsharp, text as text (fonts taken from the system through fontconfig), each page in its own
' size and orientation.
Imports System.Drawing.Drawing2D
Imports DataDynamics.ActiveReports.Document
Imports PdfSharp.Drawing
Imports PdfSharp.Fonts
Imports PdfSharp.Pdf

Namespace DataDynamics.ActiveReports.Export.Pdf
    Public Class PdfExport
        Public Sub Export(ByVal document As Document.Document, ByVal filePath As String)
            Using fs As New System.IO.FileStream(filePath, System.IO.FileMode.Create, System.IO.FileAccess.Write)
                Export(document, fs)
            End Using
        End Sub

        Public Sub Export(ByVal document As Document.Document, ByVal stream As System.IO.Stream)
            SystemFontResolver.Install()
            Using pdf As New PdfDocument
                pdf.Info.Title = document.Name
                Dim canvas As New PdfCanvas
                For Each p As Page In document.Pages
                    Dim pp = pdf.AddPage()
                    pp.Width = XUnit.FromInch(p.Width)
                    pp.Height = XUnit.FromInch(p.Height)
                    Using g = XGraphics.FromPdfPage(pp)
                        canvas.G = g
                        p.Draw(canvas)
                    End Using
                Next
                If pdf.PageCount = 0 Then pdf.AddPage()
                pdf.Save(stream, False)
                canvas.Release()
            End Using
        End Sub
    End Class

    ' Draws page items on a PDF page (inches to points).
    Friend Class PdfCanvas
        Implements ICanvas
        Friend G As XGraphics
        Private ReadOnly Images As New Dictionary(Of Image, XImage)
        Private ReadOnly Streams As New List(Of System.IO.Stream)

        Private Shared Function Pt(ByVal inches As Single) As Double
            Return inches * 72.0
        End Function

        Private Shared Function XC(ByVal c As Color) As XColor
            Return XColor.FromArgb(c.A, c.R, c.G, c.B)
        End Function

        Private Shared Function Pen(ByVal c As Color, ByVal weight As Single, ByVal dash As DashStyle) As XPen
            Dim p As New XPen(XC(c), Math.Max(weight, 0.5))
            Select Case dash
                Case DashStyle.Dash : p.DashStyle = XDashStyle.Dash
                Case DashStyle.Dot : p.DashStyle = XDashStyle.Dot
                Case DashStyle.DashDot : p.DashStyle = XDashStyle.DashDot
                Case DashStyle.DashDotDot : p.DashStyle = XDashStyle.DashDotDot
            End Select
            Return p
        End Function

        Public Sub DrawText(ByVal t As TextItem) Implements ICanvas.DrawText
            Dim st = XFontStyleEx.Regular
            If t.Font.Bold Then st = st Or XFontStyleEx.Bold
            If t.Font.Italic Then st = st Or XFontStyleEx.Italic
            If t.Font.Underline Then st = st Or XFontStyleEx.Underline
            If t.Font.Strikeout Then st = st Or XFontStyleEx.Strikeout
            Dim f As New XFont(t.Font.FontFamily.Name, t.Font.SizeInPoints, st)
            Dim br As New XSolidBrush(XC(t.Color))
            If t.Angle = 0 Then
                Dim fmt = If(t.Align = StringAlignment.Far, XStringFormats.TopRight, If(t.Align = StringAlignment.Center, XStringFormats.TopCenter, XStringFormats.TopLeft))
                G.DrawString(t.Text, f, br, New XRect(Pt(t.X), Pt(t.Y), Pt(t.W), Pt(t.H)), fmt)
            Else
                Dim state = G.Save()
                G.TranslateTransform(Pt(t.X + t.W / 2), Pt(t.Y + t.H / 2))
                G.RotateTransform(-t.Angle)
                G.DrawString(t.Text, f, br, New XPoint(0, 0), XStringFormats.Center)
                G.Restore(state)
            End If
        End Sub

        Public Sub DrawLine(ByVal x1 As Single, ByVal y1 As Single, ByVal x2 As Single, ByVal y2 As Single, ByVal c As Color, ByVal weight As Single, ByVal dash As DashStyle) Implements ICanvas.DrawLine
            G.DrawLine(Pen(c, weight, dash), Pt(x1), Pt(y1), Pt(x2), Pt(y2))
        End Sub

        Public Sub DrawBox(ByVal b As BoxItem) Implements ICanvas.DrawBox
            Dim br As XBrush = If(Not b.Fill.IsEmpty AndAlso b.Fill.A > 0, New XSolidBrush(XC(b.Fill)), Nothing)
            Dim pn As XPen = If(Not b.LineColor.IsEmpty AndAlso b.LineColor.A > 0 AndAlso b.Weight > 0, Pen(b.LineColor, b.Weight, b.Dash), Nothing)
            If br Is Nothing AndAlso pn Is Nothing Then Return
            If b.Ellipse Then
                G.DrawEllipse(pn, br, Pt(b.X), Pt(b.Y), Pt(b.W), Pt(b.H))
            ElseIf b.Radius > 0 Then
                G.DrawRoundedRectangle(pn, br, Pt(b.X), Pt(b.Y), Pt(b.W), Pt(b.H), Pt(b.Radius * 2), Pt(b.Radius * 2))
            Else
                G.DrawRectangle(pn, br, Pt(b.X), Pt(b.Y), Pt(b.W), Pt(b.H))
            End If
        End Sub

        Public Sub DrawImage(ByVal img As Image, ByVal x As Single, ByVal y As Single, ByVal w As Single, ByVal h As Single) Implements ICanvas.DrawImage
            Dim xi As XImage = Nothing
            If Not Images.TryGetValue(img, xi) Then
                Dim ms As New System.IO.MemoryStream
                img.Save(ms, Imaging.ImageFormat.Png)
                ms.Position = 0
                Streams.Add(ms)
                xi = XImage.FromStream(ms)
                Images(img) = xi
            End If
            G.DrawImage(xi, Pt(x), Pt(y), Pt(w), Pt(h))
        End Sub

        Friend Sub Release()
            For Each s In Streams : s.Dispose() : Next
        End Sub
    End Class

    ' Finds the system's TrueType file for a family through fontconfig (fc-match), so that PDFsharp can
    ' embed it; a family the system lacks gets fontconfig's nearest.
    Friend Class SystemFontResolver
        Implements IFontResolver
        Private Shared ReadOnly Files As New Dictionary(Of String, String)

        Friend Shared Sub Install()
            SyncLock Files
                If GlobalFontSettings.FontResolver Is Nothing Then GlobalFontSettings.FontResolver = New SystemFontResolver
            End SyncLock
        End Sub

        Public Function ResolveTypeface(ByVal familyName As String, ByVal isBold As Boolean, ByVal isItalic As Boolean) As FontResolverInfo Implements IFontResolver.ResolveTypeface
            Dim key = familyName & If(isBold, ":bold", "") & If(isItalic, ":italic", "")
            Dim file As String = Nothing
            SyncLock Files
                If Not Files.TryGetValue(key, file) Then
                    file = Match(familyName.Replace("-", "\-").Replace(":", "\:") & If(isBold, ":weight=bold", "") & If(isItalic, ":slant=italic", "") & ":fontformat=TrueType")
                    If file Is Nothing Then file = Match("sans-serif:fontformat=TrueType")
                    Files(key) = file
                End If
            End SyncLock
            If file Is Nothing Then Return Nothing
            Return New FontResolverInfo(file)
        End Function

        Public Function GetFont(ByVal faceName As String) As Byte() Implements IFontResolver.GetFont
            Return System.IO.File.ReadAllBytes(faceName)
        End Function

        Private Shared Function Match(ByVal pattern As String) As String
            Try
                Dim psi As New ProcessStartInfo("fc-match", "-f ""%{file}"" """ & pattern & """") With {
                    .UseShellExecute = False, .RedirectStandardOutput = True, .CreateNoWindow = True}
                Using p = Process.Start(psi)
                    Dim f = p.StandardOutput.ReadToEnd().Trim()
                    p.WaitForExit()
                    If f <> "" AndAlso System.IO.File.Exists(f) AndAlso f.EndsWith(".ttf", StringComparison.OrdinalIgnoreCase) Then Return f
                End Using
            Catch
            End Try
            Return Nothing
        End Function
    End Class
End Namespace
