' Stand-in for LEADTOOLS' codecs (Leadtools.Codecs.RasterCodecs) and the image-processing
' commands the callers run (Leadtools.ImageProcessing), done with System.Drawing.
' The LEAD ".cmp" format can't be had: a Cmp save writes PNG under that name, and Load reads any
' format System.Drawing knows by its content, so what the program saves it loads again.
Imports System.Drawing
Imports System.Drawing.Drawing2D
Imports System.Drawing.Imaging

Namespace Leadtools.Codecs

    Public Class RasterCodecs
        Implements IDisposable

        ''' <summary>Reads the file (through managed IO, so MONO_IOMAP applies); throws when it is missing or no image.</summary>
        Public Function Load(ByVal fileName As String) As RasterImage
            Dim Bytes As Byte() = System.IO.File.ReadAllBytes(fileName)
            Using Ms As New System.IO.MemoryStream(Bytes), Img As Image = Image.FromStream(Ms)
                Return New RasterImage(Img, Image.GetPixelFormatSize(Img.PixelFormat))
            End Using
        End Function

        Public Sub Save(ByVal image As RasterImage, ByVal fileName As String, ByVal format As RasterImageFormat, ByVal bitsPerPixel As Integer)
            Dim Fmt As ImageFormat = If(format = RasterImageFormat.Jpeg, ImageFormat.Jpeg, ImageFormat.Png)
            Using Ms As New System.IO.MemoryStream
                ' Only a 24-bit or JPEG save flattens the image onto white. Any other bitsPerPixel
                ' writes the 32-bit ARGB pixels as PNG, unlike LEADTOOLS, which saves at the
                ' requested bit depth.
                If bitsPerPixel = 24 OrElse format = RasterImageFormat.Jpeg Then
                    Using B As New Bitmap(image.Width, image.Height, PixelFormat.Format24bppRgb)
                        Using G As Graphics = Graphics.FromImage(B)
                            G.Clear(Color.White)
                            G.DrawImage(image.Bitmap, 0, 0, image.Width, image.Height)
                        End Using
                        B.Save(Ms, Fmt)
                    End Using
                Else
                    image.Bitmap.Save(Ms, Fmt)
                End If
                System.IO.File.WriteAllBytes(fileName, Ms.ToArray())
            End Using
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub
    End Class

End Namespace

Namespace Leadtools.ImageProcessing

    ''' <summary>Turns the image into shades of grey (luminance 0.299/0.587/0.114).</summary>
    Public Class CreateGrayscaleImageCommand
        Public Property BitsPerPixel As Integer = 8

        Public Sub Run(ByVal image As RasterImage)
            Dim B As Bitmap = image.Bitmap
            Dim R As New Rectangle(0, 0, B.Width, B.Height)
            Dim D As BitmapData = B.LockBits(R, ImageLockMode.ReadWrite, PixelFormat.Format32bppArgb)
            Dim Px(D.Stride * B.Height - 1) As Byte
            Runtime.InteropServices.Marshal.Copy(D.Scan0, Px, 0, Px.Length)
            For Y As Integer = 0 To B.Height - 1
                For I As Integer = Y * D.Stride To Y * D.Stride + B.Width * 4 - 1 Step 4
                    Dim L As Byte = CByte(Math.Min(255, Math.Round(0.114 * Px(I) + 0.587 * Px(I + 1) + 0.299 * Px(I + 2))))
                    Px(I) = L : Px(I + 1) = L : Px(I + 2) = L
                Next
            Next
            Runtime.InteropServices.Marshal.Copy(Px, 0, D.Scan0, Px.Length)
            B.UnlockBits(D)
            ' Only the reported depth changes here. The pixels stay 32-bit ARGB with equal red,
            ' green and blue, unlike LEADTOOLS, which converts the image itself to the requested
            ' grayscale depth.
            image.BitsPerPixel = BitsPerPixel
        End Sub
    End Class

    Public Class SizeCommand
        Public Property Width As Integer
        Public Property Height As Integer
        Public Property Flags As RasterSizeFlags

        Public Sub New(ByVal width As Integer, ByVal height As Integer, ByVal flags As RasterSizeFlags)
            Me.Width = width
            Me.Height = height
            Me.Flags = flags
        End Sub

        Public Sub Run(ByVal image As RasterImage)
            Dim B As New Bitmap(Math.Max(Width, 1), Math.Max(Height, 1), PixelFormat.Format32bppArgb)
            Using G As Graphics = Graphics.FromImage(B)
                G.InterpolationMode = If((Flags And RasterSizeFlags.Bicubic) <> 0, InterpolationMode.HighQualityBicubic, InterpolationMode.NearestNeighbor)
                G.PixelOffsetMode = PixelOffsetMode.Half
                G.DrawImage(image.Bitmap, 0, 0, B.Width, B.Height)
            End Using
            image.Replace(B)
        End Sub
    End Class

End Namespace
