' Stand-in for TX Text Control (namespace TXTextControl): the settings, selection, image and
' enum types the callers use next to TextControl.
Imports System.Drawing
Imports System.Drawing.Printing

Namespace TXTextControl

    ''' <summary>File formats; flags, so a load dialog can offer several.</summary>
    <Flags>
    Public Enum StreamType
        InternalFormat = 1
        RichTextFormat = 2
        HTMLFormat = 4
        PlainText = 8
        MSWord = 16
        InternalUnicodeFormat = 32
    End Enum

    Public Enum ViewMode
        Normal = 0
        PageView = 1
    End Enum

    Public Enum ImageSaveMode
        SaveAsData = 0
        Reference = 1
    End Enum

    Public Enum ImageInsertionMode
        AtInsertionPoint = 0
    End Enum

    ''' <summary>Page margins in hundredths of an inch.</summary>
    Public Class PageMargins
        Public Property Left As Double = 100
        Public Property Top As Double = 100
        Public Property Right As Double = 100
        Public Property Bottom As Double = 100
    End Class

    Public Class LoadSettings
        Public Property ImageSearchPath As String = ""
        Public Property PageMargins As New PageMargins
        ''' <summary>Page size in hundredths of an inch; the default printer's paper until a file says otherwise.</summary>
        Public Property PageSize As Size = DefaultPageSize()
        Public Property LoadedFile As String = ""

        Friend Shared Function DefaultPageSize() As Size
            Try
                Dim P As PaperSize = New PrinterSettings().DefaultPageSettings.PaperSize
                If P.Width > 0 AndAlso P.Height > 0 Then Return New Size(P.Width, P.Height)
            Catch
            End Try
            Return New Size(850, 1100)
        End Function
    End Class

    Public Class ListFormat
        Public Property CharAfterNumber As Char
        Public Property HangingIndent As Integer
    End Class

    Public Class ParagraphFormat
        Public Property AbsoluteLineSpacing As Integer
    End Class

    ''' <summary>
    ''' The selected text and its format. Taken from a TextControl it reads and writes that control's
    ''' selection; made with New (as the designers do) it holds values to apply when assigned.
    ''' FontSize is in twips (20 to a point).
    ''' </summary>
    Public Class Selection
        Friend Owner As TextControl
        Private FName As String, FSize As Integer, Fore As Color, Back As Color, Txt As String
        Public Property FormattingStyle As String
        Public Property ListFormat As ListFormat
        Public Property ParagraphFormat As ParagraphFormat

        Private ReadOnly Property CurFont As Font
            Get
                Return If(Owner.SelectionFont, Owner.Font)
            End Get
        End Property

        Public Property FontName As String
            Get
                Return If(Owner Is Nothing, FName, CurFont.Name)
            End Get
            Set(ByVal value As String)
                If Owner Is Nothing Then FName = value Else Owner.SelectionFont = New Font(value, CurFont.Size, CurFont.Style)
            End Set
        End Property

        Public Property FontSize As Integer
            Get
                Return If(Owner Is Nothing, FSize, CInt(CurFont.SizeInPoints * 20))
            End Get
            Set(ByVal value As Integer)
                If Owner Is Nothing Then FSize = value Else Owner.SelectionFont = New Font(CurFont.FontFamily, value / 20.0F, CurFont.Style)
            End Set
        End Property

        Public Property ForeColor As Color
            Get
                Return If(Owner Is Nothing, Fore, Owner.SelectionColor)
            End Get
            Set(ByVal value As Color)
                If Owner Is Nothing Then Fore = value Else Owner.SelectionColor = value
            End Set
        End Property

        Public Property TextBackColor As Color
            Get
                Return If(Owner Is Nothing, Back, Owner.SelectionBackColor)
            End Get
            Set(ByVal value As Color)
                If Owner Is Nothing Then Back = value Else Owner.SelectionBackColor = value
            End Set
        End Property

        Public Property Text As String
            Get
                Return If(Owner Is Nothing, Txt, Owner.SelectedText)
            End Get
            Set(ByVal value As String)
                If Owner Is Nothing Then Txt = value Else Owner.SelectedText = value
            End Set
        End Property

        ''' <summary>Puts the values of an unattached selection into the control's selection.</summary>
        Friend Sub ApplyTo(ByVal T As TextControl)
            If Txt IsNot Nothing Then T.SelectedText = Txt
            If FName IsNot Nothing OrElse FSize > 0 Then
                Dim F As Font = If(T.SelectionFont, T.Font)
                T.SelectionFont = New Font(If(FName, F.Name), If(FSize > 0, FSize / 20.0F, F.Size), F.Style)
            End If
            If Not Fore.IsEmpty Then T.SelectionColor = Fore
        End Sub
    End Class

    ''' <summary>
    ''' A picture in the text; FileName is where it is read from (or referred to). It converts to
    ''' and from a GDI+ image, as files that import this namespace use the bare name Image for one.
    ''' </summary>
    Public Class Image
        Public Property FileName As String = ""
        Public Property SaveMode As ImageSaveMode
        Private Picture As System.Drawing.Image

        Public ReadOnly Property Width As Integer
            Get
                Return Picture.Width
            End Get
        End Property

        Public ReadOnly Property Height As Integer
            Get
                Return Picture.Height
            End Get
        End Property

        Public Shared Widening Operator CType(ByVal picture As System.Drawing.Image) As Image
            Return If(picture Is Nothing, Nothing, New Image With {.Picture = picture})
        End Operator

        Public Shared Widening Operator CType(ByVal image As Image) As System.Drawing.Image
            Return image?.Picture
        End Operator
    End Class

    Public Class ImageEventArgs
        Inherits EventArgs

        Public ReadOnly Property Image As Image

        Public Sub New(ByVal image As Image)
            Me.Image = image
        End Sub
    End Class

    Public Delegate Sub ImageEventHandler(ByVal sender As Object, ByVal e As ImageEventArgs)

    Public Class ImageCollection
        Private ReadOnly Owner As TextControl

        Friend Sub New(ByVal owner As TextControl)
            Me.Owner = owner
        End Sub

        ''' <summary>
        ''' Inserts a picture at the caret. With no FileName the user picks the file. ImageCreated is
        ''' raised before the insert, so its handler may change the name the image is kept under.
        ''' </summary>
        Public Function Add(ByVal image As Image, ByVal location As Point, ByVal insertionMode As ImageInsertionMode) As Boolean
            If image.FileName = "" Then
                Using D As New System.Windows.Forms.OpenFileDialog
                    D.Filter = "Images|*.bmp;*.jpg;*.jpeg;*.png;*.gif;*.tif;*.tiff|All Files|*.*"
                    If D.ShowDialog(Owner) <> System.Windows.Forms.DialogResult.OK Then Return False
                    image.FileName = D.FileName
                End Using
            End If
            Dim Png As Byte(), W, H As Integer
            Using Src As New IO.MemoryStream(IO.File.ReadAllBytes(image.FileName)), Pic As System.Drawing.Image = System.Drawing.Image.FromStream(Src), Ms As New IO.MemoryStream
                Pic.Save(Ms, Imaging.ImageFormat.Png)
                Png = Ms.ToArray()
                W = Pic.Width : H = Pic.Height
            End Using
            Owner.RaiseImageCreated(New ImageEventArgs(image))
            ' An RTF picture (twips at 96 dpi); Mono's RichTextBox can't show or keep pictures, .NET's can.
            Owner.SelectedRtf = "{\rtf1{\pict\pngblip\picw" & W & "\pich" & H & "\picwgoal" & W * 15 & "\pichgoal" & H * 15 & " " &
                BitConverter.ToString(Png).Replace("-", "") & "}}"
            Return True
        End Function
    End Class

End Namespace
