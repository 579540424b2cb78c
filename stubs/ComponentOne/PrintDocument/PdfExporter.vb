' Stand-in for ComponentOne's PDF exporter (C1.C1PrintDocument.Export.PdfExporter), writing with
' PDFsharp. It prints the document's pages itself: each page's drawing goes into a 200 dpi picture
' laid on the PDF page, and text that the page's printer hands to the text sink (see
' PageEventArgs; the TX TextControl stand-in does) is written as real PDF text on top, in the
' TrueType font fontconfig gives for the family, fitted to the width the printer measured.
Imports System.Drawing
Imports System.Drawing.Printing
Imports System.Reflection
Imports PdfSharp.Drawing
Imports PdfSharp.Fonts
Imports PdfSharp.Pdf

Namespace C1.C1PrintDocument.Export

    Public Class PdfExporter
        Private Const Scale As Integer = 2

        Public Property Document As PrintDocument
        Public Property OutputFileName As String
        ''' <summary>The original asks for export options first; there are none to ask here.</summary>
        Public Property ShowOptions As Boolean

        ''' <summary>Page event data that also offer a sink for text: string, font, colour and its box in hundredths of an inch.</summary>
        Private Class PageEventArgs
            Inherits PrintPageEventArgs
            Implements IServiceProvider

            Public ReadOnly Texts As New List(Of Tuple(Of String, Font, Color, RectangleF))

            Public Sub New(ByVal G As Graphics, ByVal Margins As Rectangle, ByVal Bounds As Rectangle, ByVal Settings As PageSettings)
                MyBase.New(G, Margins, Bounds, Settings)
            End Sub

            Public Function GetService(ByVal serviceType As Type) As Object Implements IServiceProvider.GetService
                If serviceType Is GetType(Action(Of String, Font, Color, RectangleF)) Then
                    Return New Action(Of String, Font, Color, RectangleF)(Sub(T, F, C, R) Texts.Add(Tuple.Create(T, F, C, R)))
                End If
                Return Nothing
            End Function
        End Class

        Private Sub Raise(ByVal Name As String, ByVal E As EventArgs)
            GetType(PrintDocument).GetMethod(Name, BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(Document, New Object() {E})
        End Sub

        Public Sub Export()
            FontFiles.Install()
            Dim Pdf As New PdfDocument
            Raise("OnBeginPrint", New PrintEventArgs)
            Dim More As Boolean = True
            Do While More
                Dim Ps As PageSettings = CType(Document.DefaultPageSettings.Clone(), PageSettings)
                Raise("OnQueryPageSettings", New QueryPageSettingsEventArgs(Ps))
                ' Mono's PageSettings.Bounds leaves the margins out: the page is taken from the paper.
                Dim Paper As PaperSize = Ps.PaperSize
                Dim Bounds As New Rectangle(0, 0, If(Ps.Landscape, Paper.Height, Paper.Width), If(Ps.Landscape, Paper.Width, Paper.Height))
                Dim Margins As New Rectangle(Ps.Margins.Left, Ps.Margins.Top,
                    Bounds.Width - Ps.Margins.Left - Ps.Margins.Right, Bounds.Height - Ps.Margins.Top - Ps.Margins.Bottom)
                ' Drawn in hundredths of an inch, as on a printer: 100 "dpi" for the font sizes,
                ' scaled up for the picture's sharpness.
                Using Bmp As New Bitmap(Bounds.Width * Scale, Bounds.Height * Scale)
                    Bmp.SetResolution(100, 100)
                    Dim E As PageEventArgs
                    Using G As Graphics = Graphics.FromImage(Bmp)
                        G.Clear(Color.White)
                        G.PageUnit = GraphicsUnit.Pixel
                        G.ScaleTransform(Scale, Scale)
                        E = New PageEventArgs(G, Margins, Bounds, Ps)
                        Raise("OnPrintPage", E)
                    End Using
                    Dim Page As PdfPage = Pdf.AddPage()
                    Page.Width = XUnit.FromPoint(Bounds.Width * 0.72)
                    Page.Height = XUnit.FromPoint(Bounds.Height * 0.72)
                    Using X As XGraphics = XGraphics.FromPdfPage(Page), Ms As New System.IO.MemoryStream
                        Bmp.Save(Ms, Imaging.ImageFormat.Png)
                        Ms.Position = 0
                        Using Img As XImage = XImage.FromStream(Ms)
                            X.DrawImage(Img, 0, 0, Page.Width.Point, Page.Height.Point)
                        End Using
                        For Each T In E.Texts
                            Dim Style As XFontStyleEx = If(T.Item2.Bold, XFontStyleEx.Bold, XFontStyleEx.Regular) Or If(T.Item2.Italic, XFontStyleEx.Italic, XFontStyleEx.Regular) Or
                                If(T.Item2.Underline, XFontStyleEx.Underline, XFontStyleEx.Regular)
                            Dim F As New XFont(T.Item2.FontFamily.Name, T.Item2.SizeInPoints, Style)
                            ' On the baseline, so words of one line in different sizes stay one line,
                            ' and squeezed or stretched to the width the page's printer measured.
                            Dim Fam As FontFamily = T.Item2.FontFamily
                            Dim R As RectangleF = T.Item4
                            Dim Base As Double = R.Y + T.Item2.SizeInPoints / 72 * 100 * Fam.GetCellAscent(T.Item2.Style) / Fam.GetEmHeight(T.Item2.Style)
                            Dim Natural As Double = X.MeasureString(T.Item1, F).Width
                            Dim State As XGraphicsState = X.Save()
                            X.TranslateTransform(R.X * 0.72, Base * 0.72)
                            If Natural > 0 AndAlso R.Width > 0 Then X.ScaleTransform(R.Width * 0.72 / Natural, 1)
                            X.DrawString(T.Item1, F, New XSolidBrush(XColor.FromArgb(T.Item3.ToArgb())), 0, 0, XStringFormats.BaseLineLeft)
                            X.Restore(State)
                        Next
                    End Using
                    More = E.HasMorePages AndAlso Not E.Cancel
                End Using
            Loop
            Raise("OnEndPrint", New PrintEventArgs)
            Pdf.Save(OutputFileName)
        End Sub
    End Class

    ''' <summary>PDFsharp's fonts: on Linux the file fontconfig picks for the family and style.</summary>
    Friend Class FontFiles
        Implements IFontResolver

        Private Shared ReadOnly Found As New Dictionary(Of String, FontResolverInfo)

        Friend Shared Sub Install()
            SyncLock Found
                If GlobalFontSettings.FontResolver IsNot Nothing Then Return
                If Environment.OSVersion.Platform = PlatformID.Unix Then
                    GlobalFontSettings.FontResolver = New FontFiles
                Else
                    GlobalFontSettings.UseWindowsFontsUnderWindows = True
                End If
            End SyncLock
        End Sub

        Public Function ResolveTypeface(ByVal familyName As String, ByVal bold As Boolean, ByVal italic As Boolean) As FontResolverInfo Implements IFontResolver.ResolveTypeface
            Dim Key As String = familyName & "|" & bold & "|" & italic
            SyncLock Found
                If Not Found.ContainsKey(Key) Then
                    Dim Pattern As String = familyName & If(bold, ":weight=bold", "") & If(italic, ":slant=italic", "") & ":fontformat=TrueType" 
                    Dim Answer As String = ""
                    Try
                        Using P As Process = Process.Start(New ProcessStartInfo("fc-match", "-f ""%{file}|%{style}"" """ & Pattern & """") With {.UseShellExecute = False, .RedirectStandardOutput = True})
                            Answer = P.StandardOutput.ReadToEnd()
                            P.WaitForExit()
                        End Using
                    Catch
                    End Try
                    Dim Parts As String() = (Answer & "|").Split("|"c)
                    If Not System.IO.File.Exists(Parts(0)) Then Parts = {"/usr/share/fonts/truetype/dejavu/DejaVuSans.ttf", "Book"}
                    Dim Style As String = Parts(1).ToLowerInvariant()
                    Found(Key) = New FontResolverInfo(Parts(0), bold AndAlso Not Style.Contains("bold"),
                                                      italic AndAlso Not (Style.Contains("italic") OrElse Style.Contains("oblique")))
                End If
                Return Found(Key)
            End SyncLock
        End Function

        Public Function GetFont(ByVal faceName As String) As Byte() Implements IFontResolver.GetFont
            Return System.IO.File.ReadAllBytes(faceName)
        End Function
    End Class

End Namespace
