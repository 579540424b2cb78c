' Stand-in for the LEADTOOLS imaging core (namespace Leadtools): RasterImage, RasterColor, the
' GDI+ drawing container and the enums the callers name. The pixels live in a System.Drawing
' bitmap (32 bits ARGB whatever bit depth the caller asks for; BitsPerPixel reports the asked one).
Imports System.Drawing
Imports System.Drawing.Imaging

Namespace Leadtools

    Public Enum RasterMemoryFlags
        Conventional = 1
    End Enum

    Public Enum RasterByteOrder
        Rgb = 0
        Bgr = 1
    End Enum

    Public Enum RasterViewPerspective
        TopLeft = 1
        BottomLeft = 4
    End Enum

    Public Enum RasterImageFormat
        Jpeg = 10
        Cmp = 11
    End Enum

    Public Enum RasterSizeFlags
        None = 0
        Bicubic = 4
    End Enum

    Public Enum RasterPaintSizeMode
        Normal = 0
        Stretch = 1
        FitAlways = 2
        Fit = 3
    End Enum

    Public Enum RasterPaintAlignMode
        Near = 0
        Center = 1
        Far = 2
    End Enum

    Public Enum RasterRegionCombineMode
        [Set] = 0
    End Enum

    Public Structure RasterColor
        Private C As Color

        Public Shared Function FromGdiPlusColor(ByVal color As Color) As RasterColor
            Dim R As New RasterColor
            R.C = color
            Return R
        End Function

        Public Function ToGdiPlusColor() As Color
            Return C
        End Function
    End Structure

    Public Class RasterImage
        Implements IDisposable

        Friend Bitmap As Bitmap
        Private Bpp As Integer
        Public Property TransparentColor As RasterColor
        Public Property Transparent As Boolean

        Public Sub New(ByVal flags As RasterMemoryFlags, ByVal width As Integer, ByVal height As Integer, ByVal bitsPerPixel As Integer,
                       ByVal order As RasterByteOrder, ByVal viewPerspective As RasterViewPerspective, ByVal palette As RasterColor(),
                       ByVal userData As IntPtr, ByVal userDataLength As Long)
            ' The byte order, view perspective, palette and user data are ignored, and the pixels
            ' are always a fresh 32-bit ARGB bitmap. LEADTOOLS instead lays out the image as asked
            ' and, given a non-zero userData pointer, uses that memory for the pixels.
            Bitmap = New Bitmap(Math.Max(width, 1), Math.Max(height, 1), PixelFormat.Format32bppArgb)
            Bpp = bitsPerPixel
            ' Fresh memory is zero: black, and opaque unless the image has an alpha channel.
            If bitsPerPixel < 32 Then
                Using G As Graphics = Graphics.FromImage(Bitmap)
                    G.Clear(Color.Black)
                End Using
            End If
        End Sub

        Friend Sub New(ByVal source As Image, ByVal bitsPerPixel As Integer)
            Bitmap = New Bitmap(source.Width, source.Height, PixelFormat.Format32bppArgb)
            Using G As Graphics = Graphics.FromImage(Bitmap)
                G.DrawImage(source, 0, 0, source.Width, source.Height)
            End Using
            Bpp = bitsPerPixel
        End Sub

        Public ReadOnly Property Width As Integer
            Get
                Return Bitmap.Width
            End Get
        End Property

        Public ReadOnly Property Height As Integer
            Get
                Return Bitmap.Height
            End Get
        End Property

        Public Property BitsPerPixel As Integer
            Get
                Return Bpp
            End Get
            Friend Set(ByVal value As Integer)
                Bpp = value
            End Set
        End Property

        Friend Sub Replace(ByVal bmp As Bitmap)
            Bitmap.Dispose()
            Bitmap = bmp
        End Sub

        ''' <summary>A copy as a GDI+ image; with Transparent set, TransparentColor pixels become clear.</summary>
        Public Function ConvertToGdiPlusImage() As Image
            Dim B As New Bitmap(Bitmap)
            If Transparent Then B.MakeTransparent(TransparentColor.ToGdiPlusColor())
            Return B
        End Function

        Public Function CreateGdiPlusGraphics() As RasterImageGdiPlusGraphicsContainer
            Return New RasterImageGdiPlusGraphicsContainer(Graphics.FromImage(Bitmap))
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
            Bitmap.Dispose()
        End Sub
    End Class

    ''' <summary>A Graphics that draws straight into a RasterImage.</summary>
    Public Class RasterImageGdiPlusGraphicsContainer
        Implements IDisposable

        Private ReadOnly G As Graphics

        Friend Sub New(ByVal g As Graphics)
            Me.G = g
        End Sub

        Public ReadOnly Property Graphics As Graphics
            Get
                Return G
            End Get
        End Property

        Public Sub Dispose() Implements IDisposable.Dispose
            G.Dispose()
        End Sub
    End Class

End Namespace
