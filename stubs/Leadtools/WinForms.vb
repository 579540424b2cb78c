' Stand-in for LEADTOOLS' WinForms controls (Leadtools.WinForms): RasterImageViewer as a picture
' panel that paints its RasterImage by SizeMode and alignment, the magnifying glass as plain
' settings, and RasterOpenDialog over the WinForms OpenFileDialog.
Imports System.Drawing
Imports System.Windows.Forms

Namespace Leadtools.WinForms

    Public Enum RasterViewerInteractiveMode
        None = 0
        ZoomTo = 6
    End Enum

    Public Enum RasterViewerInteractiveRegionType
        Rectangle = 0
    End Enum

    Public Enum RasterMagnifyGlassCrosshair
        None = 0
        Fine = 1
    End Enum

    Public Enum RasterMagnifyGlassShape
        Rectangle = 0
        RoundRectangle = 1
        Ellipse = 2
    End Enum

    ''' <summary>Settings of the viewer's magnifying glass (appearance only).</summary>
    Public Class RasterMagnifyGlass
        Public Property Border3DStyle As Border3DStyle
        Public Property BorderColor As Color
        Public Property BorderWidth As Integer
        Public Property Crosshair As RasterMagnifyGlassCrosshair
        Public Property CrosshairColor As Color
        Public Property CrosshairWidth As Integer
        Public Property RoundRectangleEllipseSize As Size
        Public Property ScaleFactor As Single = 2
        Public Property Shape As RasterMagnifyGlassShape
        Public Property Size As Size
    End Class

    Public Class RasterImageViewer
        Inherits Panel

        Private Img As RasterImage
        Private Mode As RasterPaintSizeMode = RasterPaintSizeMode.Normal
        Private HAlign, VAlign As RasterPaintAlignMode

        Public Sub New()
            SetStyle(ControlStyles.SupportsTransparentBackColor Or ControlStyles.ResizeRedraw Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.AllPaintingInWmPaint Or ControlStyles.UserPaint, True)
        End Sub

        Public Property Image As RasterImage
            Get
                Return Img
            End Get
            Set(ByVal value As RasterImage)
                Img = value
                Invalidate()
            End Set
        End Property

        Public Property SizeMode As RasterPaintSizeMode
            Get
                Return Mode
            End Get
            Set(ByVal value As RasterPaintSizeMode)
                Mode = value
                Invalidate()
            End Set
        End Property

        Public Property HorizontalAlignMode As RasterPaintAlignMode
            Get
                Return HAlign
            End Get
            Set(ByVal value As RasterPaintAlignMode)
                HAlign = value
                Invalidate()
            End Set
        End Property

        Public Property VerticalAlignMode As RasterPaintAlignMode
            Get
                Return VAlign
            End Get
            Set(ByVal value As RasterPaintAlignMode)
                VAlign = value
                Invalidate()
            End Set
        End Property

        Public Property DoubleBuffer As Boolean
            Get
                Return DoubleBuffered
            End Get
            Set(ByVal value As Boolean)
                DoubleBuffered = value
            End Set
        End Property

        ' Settings the designers store; they change nothing in how a still picture shows.
        Public Property AnimateFloater As Boolean
        Public Property AnimateRegion As Boolean
        Public Property AutoDisposeImages As Boolean
        Public Property AutoResetScaleFactor As Boolean
        Public Property AutoResetScrollPosition As Boolean
        Public Property BindingData As Object
        Public Property BindingLoadBitsPerPixel As Integer
        Public Property BindingRasterCodecs As Codecs.RasterCodecs
        Public Property BindingSaveBitsPerPixel As Integer
        Public Property BindingSaveImageFormat As RasterImageFormat
        ''' <summary>
        ''' No scroll bars appear here, so a picture larger than the client area is clipped, unlike
        ''' LEADTOOLS' viewer, which scrolls it.
        ''' </summary>
        Public Property EnableScrollingInterface As Boolean
        Public Property EnableTimer As Boolean
        Public Property FloaterImage As RasterImage
        Public Property FloaterPosition As Point
        Public Property FloaterVisible As Boolean
        Public Property FrameColor As Color
        Public Property FrameShadowColor As Color
        Public Property FrameShadowSize As SizeF
        Public Property FrameSize As SizeF
        Public Property FramesIsPartOfImage As Boolean
        ''' <summary>
        ''' ZoomTo gives no mouse zooming here and the magnifying glass never shows, unlike
        ''' LEADTOOLS, where these modes act on mouse drags over the picture.
        ''' </summary>
        Public Property InteractiveMode As RasterViewerInteractiveMode
        Public Property InteractiveRegionCombineMode As RasterRegionCombineMode
        Public Property InteractiveRegionType As RasterViewerInteractiveRegionType
        Public Property MagnifyGlass As RasterMagnifyGlass
        Public Property ScaleFactor As Double = 1
        Public Property ScrollPosition As Point
        Public Property SmallScrollChangeRatio As Integer
        Public Property SourceRectangle As Rectangle
        Public Property UseDpi As Boolean

        ''' <summary>Where the picture lands in the client area.</summary>
        Friend Function ImageBounds() As Rectangle
            Dim Area As Rectangle = ClientRectangle
            Dim W As Double = Img.Width, H As Double = Img.Height
            Dim S As Double = Math.Min(Area.Width / W, Area.Height / H)
            Select Case Mode
                Case RasterPaintSizeMode.Stretch
                    Return Area
                Case RasterPaintSizeMode.FitAlways
                    W *= S : H *= S
                Case RasterPaintSizeMode.Fit
                    If S < 1 Then W *= S : H *= S
                Case Else
                    W *= ScaleFactor : H *= ScaleFactor
            End Select
            Return New Rectangle(Area.X + Offset(HAlign, Area.Width - W), Area.Y + Offset(VAlign, Area.Height - H), CInt(W), CInt(H))
        End Function

        Private Shared Function Offset(ByVal Align As RasterPaintAlignMode, ByVal Room As Double) As Integer
            Select Case Align
                Case RasterPaintAlignMode.Center : Return CInt(Room / 2)
                Case RasterPaintAlignMode.Far : Return CInt(Room)
                Case Else : Return 0
            End Select
        End Function

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            If Img Is Nothing Then Return
            e.Graphics.InterpolationMode = Drawing2D.InterpolationMode.HighQualityBicubic
            e.Graphics.DrawImage(Img.Bitmap, ImageBounds())
        End Sub
    End Class

End Namespace

Namespace Leadtools.WinForms.CommonDialogs.File

    Public Class RasterOpenDialogLoadFormat
        Public Property Name As String
        Public Property Extensions As String

        Public Sub New(ByVal name As String, ByVal extensions As String)
            Me.Name = name
            Me.Extensions = extensions
        End Sub
    End Class

    ''' <summary>Picks an image file to open with the given codecs.</summary>
    Public Class RasterOpenDialog
        Implements IDisposable

        Private ReadOnly Dlg As New OpenFileDialog

        Public Sub New(ByVal codecs As Codecs.RasterCodecs)
        End Sub

        Public Property Filter As RasterOpenDialogLoadFormat()
        ' The multipage, progressive, preview and delete-page panes of the original have no
        ' counterpart in the plain file dialog.
        Public Property ShowMultipage As Boolean
        Public Property ShowProgressive As Boolean
        Public Property ShowPreview As Boolean
        Public Property ShowDeletePage As Boolean

        ''' <summary>
        ''' With Multiselect set, only the first chosen file can be read back through FileName,
        ''' since the dialog's FileNames are not passed on, unlike LEADTOOLS' dialog, which hands
        ''' back every chosen file.
        ''' </summary>
        Public Property Multiselect As Boolean
            Get
                Return Dlg.Multiselect
            End Get
            Set(ByVal value As Boolean)
                Dlg.Multiselect = value
            End Set
        End Property

        Public Property Title As String
            Get
                Return Dlg.Title
            End Get
            Set(ByVal value As String)
                Dlg.Title = value
            End Set
        End Property

        Public Property InitialDirectory As String
            Get
                Return Dlg.InitialDirectory
            End Get
            Set(ByVal value As String)
                Dlg.InitialDirectory = value
            End Set
        End Property

        Public Property CheckFileExists As Boolean
            Get
                Return Dlg.CheckFileExists
            End Get
            Set(ByVal value As Boolean)
                Dlg.CheckFileExists = value
            End Set
        End Property

        Public Property CheckPathExists As Boolean
            Get
                Return Dlg.CheckPathExists
            End Get
            Set(ByVal value As Boolean)
                Dlg.CheckPathExists = value
            End Set
        End Property

        Public ReadOnly Property FileName As String
            Get
                Return Dlg.FileName
            End Get
        End Property

        Public Function ShowDialog(ByVal owner As IWin32Window) As DialogResult
            If Filter IsNot Nothing Then
                Dlg.Filter = String.Join("|", Filter.Select(Function(F) F.Name & "|" & F.Extensions))
            End If
            Return Dlg.ShowDialog(owner)
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
            Dlg.Dispose()
        End Sub
    End Class

End Namespace
