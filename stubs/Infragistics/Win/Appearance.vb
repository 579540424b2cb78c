' Stand-in for Infragistics.Win appearances (Infragistics.Win assembly): the colours, gradients, fonts
' and alignments the designers set. Appearance-only: plain stored properties; the controls read them
' when they paint (Changed tells an owner to repaint).
Imports System.ComponentModel

Namespace Infragistics.Win

    Public Enum DefaultableBoolean
        [Default] = 0
        [True] = 1
        [False] = 2
    End Enum

    Public Enum GradientStyle
        [Default] = 0
        Vertical = 2
        Horizontal = 3
        ForwardDiagonal = 5
    End Enum

    Public Enum GradientAlignment
        Element = 1
    End Enum

    Public Enum BackHatchStyle
        [Default] = 0
        None = 1
        BackwardDiagonal = 2
        ForwardDiagonal = 3
        Horizontal = 4
        Vertical = 5
        Cross = 6
        DiagonalCross = 7
    End Enum

    Public Enum Alpha
        UseAlphaLevel = 1
        Opaque = 3
    End Enum

    Public Enum HAlign
        [Default] = 0
        Left = 1
        Center = 2
        Right = 3
    End Enum

    Public Enum VAlign
        [Default] = 0
        Middle = 2
    End Enum

    Public Enum TextTrimming
        EllipsisCharacter = 4
    End Enum

    Public Enum ImageBackgroundStyle
        Centered = 1
        Stretched = 2
    End Enum

    Public Enum UIElementBorderStyle
        None = 1
        Dotted = 2
        Solid = 4
        InsetSoft = 7
    End Enum

    Public Enum HeaderStyle
        WindowsXPCommand = 2
        XPThemed = 3
    End Enum

    Public Enum ButtonDisplayStyle
        OnMouseEnter = 1
        Never = 3
    End Enum

    Public Enum CheckStyle
        CheckBox = 1
        CheckBoxWithDefault = 2
    End Enum

    Public Enum DropDownStyle
        DropDown = 1
        DropDownList = 2
    End Enum

    Public Enum EditorWithComboValueSource
        CheckedItems = 2
    End Enum

    ''' <summary>Font settings of an appearance.</summary>
    <TypeConverter(GetType(ExpandableObjectConverter))>
    Public Class FontData
        Friend Event Changed As EventHandler
        Private mBold As DefaultableBoolean
        Private mItalic As DefaultableBoolean
        Private mUnderline As DefaultableBoolean
        Private mName As String
        Private mSize As Single

        Public Property Bold As DefaultableBoolean
            Get
                Return mBold
            End Get
            Set(value As DefaultableBoolean)
                mBold = value : RaiseEvent Changed(Me, EventArgs.Empty)
            End Set
        End Property
        Public Property Italic As DefaultableBoolean
            Get
                Return mItalic
            End Get
            Set(value As DefaultableBoolean)
                mItalic = value : RaiseEvent Changed(Me, EventArgs.Empty)
            End Set
        End Property
        Public Property Underline As DefaultableBoolean
            Get
                Return mUnderline
            End Get
            Set(value As DefaultableBoolean)
                mUnderline = value : RaiseEvent Changed(Me, EventArgs.Empty)
            End Set
        End Property
        Public Property Name As String
            Get
                Return mName
            End Get
            Set(value As String)
                mName = value : RaiseEvent Changed(Me, EventArgs.Empty)
            End Set
        End Property
        Public Property SizeInPoints As Single
            Get
                Return mSize
            End Get
            Set(value As Single)
                mSize = value : RaiseEvent Changed(Me, EventArgs.Empty)
            End Set
        End Property
        Public Property BoldAsString As String
            Get
                Return mBold.ToString()
            End Get
            Set(value As String)
                Bold = CType([Enum].Parse(GetType(DefaultableBoolean), value, True), DefaultableBoolean)
            End Set
        End Property

        ''' <summary>The font these settings make from a base font (Nothing: the base font stands).</summary>
        Public Function Apply(baseFont As Font) As Font
            If baseFont Is Nothing Then baseFont = Control.DefaultFont
            If mBold = DefaultableBoolean.Default AndAlso mItalic = DefaultableBoolean.Default AndAlso
               mUnderline = DefaultableBoolean.Default AndAlso String.IsNullOrEmpty(mName) AndAlso mSize <= 0 Then Return baseFont
            Dim st As FontStyle = baseFont.Style
            If mBold = DefaultableBoolean.True Then st = st Or FontStyle.Bold
            If mBold = DefaultableBoolean.False Then st = st And Not FontStyle.Bold
            ' Italic or Underline set to False leaves the base font's style unchanged, while Bold
            ' set to False clears bold; in Infragistics, False switches each of these styles off.
            If mItalic = DefaultableBoolean.True Then st = st Or FontStyle.Italic
            If mUnderline = DefaultableBoolean.True Then st = st Or FontStyle.Underline
            Return New Font(If(String.IsNullOrEmpty(mName), baseFont.FontFamily.Name, mName), If(mSize > 0, mSize, baseFont.SizeInPoints), st)
        End Function
    End Class

    ''' <summary>Base of appearances (what schedule owners and other objects hand out).</summary>
    <TypeConverter(GetType(ExpandableObjectConverter))>
    Public MustInherit Class AppearanceBase
        Public Event Changed As EventHandler
        Private WithEvents mFont As New FontData
        Private mBackColor As Color = Color.Empty
        Private mBackColor2 As Color = Color.Empty
        Private mForeColor As Color = Color.Empty
        Private mBorderColor As Color = Color.Empty
        Private mImage As Object
        Private mImageBackground As Image

        Protected Sub OnChanged()
            RaiseEvent Changed(Me, EventArgs.Empty)
        End Sub
        Private Sub mFont_Changed(sender As Object, e As EventArgs) Handles mFont.Changed
            OnChanged()
        End Sub

        Public Property BackColor As Color
            Get
                Return mBackColor
            End Get
            Set(value As Color)
                mBackColor = value : OnChanged()
            End Set
        End Property
        Public Property BackColor2 As Color
            Get
                Return mBackColor2
            End Get
            Set(value As Color)
                mBackColor2 = value : OnChanged()
            End Set
        End Property
        Public Property ForeColor As Color
            Get
                Return mForeColor
            End Get
            Set(value As Color)
                mForeColor = value : OnChanged()
            End Set
        End Property
        Public Property BorderColor As Color
            Get
                Return mBorderColor
            End Get
            Set(value As Color)
                mBorderColor = value : OnChanged()
            End Set
        End Property
        Public Property Image As Object
            Get
                Return mImage
            End Get
            Set(value As Object)
                mImage = value : OnChanged()
            End Set
        End Property
        Public Property ImageBackground As Image
            Get
                Return mImageBackground
            End Get
            Set(value As Image)
                mImageBackground = value : OnChanged()
            End Set
        End Property
        Public ReadOnly Property FontData As FontData
            Get
                Return mFont
            End Get
        End Property
        ''' <summary>
        ''' These are stored values only. Setting them raises no Changed, and ApplyTo reads none of
        ''' them, so gradients, hatches, alpha, image styles, trimming and vertical alignment never
        ''' reach a control in this stub. Infragistics controls paint these settings.
        ''' </summary>
        Public Property BackColorAlpha As Alpha
        Public Property BackGradientStyle As GradientStyle
        Public Property BackGradientAlignment As GradientAlignment
        Public Property BackHatchStyle As BackHatchStyle
        Public Property ImageBackgroundStyle As ImageBackgroundStyle
        Public Property TextTrimming As TextTrimming
        Public Property TextHAlign As HAlign
        Public Property TextVAlign As VAlign
        Public Property Cursor As Cursor
        Public Property TextHAlignAsString As String
            Get
                Return TextHAlign.ToString()
            End Get
            Set(value As String)
                TextHAlign = CType([Enum].Parse(GetType(HAlign), value, True), HAlign) : OnChanged()
            End Set
        End Property
        Public Property TextVAlignAsString As String
            Get
                Return TextVAlign.ToString()
            End Get
            Set(value As String)
                TextVAlign = CType([Enum].Parse(GetType(VAlign), value, True), VAlign) : OnChanged()
            End Set
        End Property

        ''' <summary>Copies the set (non-empty) values of this appearance over a control's colours and font.</summary>
        Public Sub ApplyTo(c As Control)
            If c Is Nothing Then Return
            ' The alpha is forced to 255, so a translucent BackColor turns opaque whatever
            ' BackColorAlpha says, and BackColor2, BorderColor and the images are not copied.
            ' Infragistics honours BackColorAlpha and draws the second colour and the border
            ' itself.
            If Not mBackColor.IsEmpty Then c.BackColor = Color.FromArgb(255, mBackColor)
            If Not mForeColor.IsEmpty Then c.ForeColor = mForeColor
            Dim f As Font = mFont.Apply(c.Font)
            If f IsNot c.Font Then c.Font = f
        End Sub

        ''' <summary>The horizontal alignment as a ContentAlignment (left when not set).</summary>
        Public Function ContentAlignment() As ContentAlignment
            Select Case TextHAlign
                Case HAlign.Center : Return Drawing.ContentAlignment.MiddleCenter
                Case HAlign.Right : Return Drawing.ContentAlignment.MiddleRight
                Case Else : Return Drawing.ContentAlignment.MiddleLeft
            End Select
        End Function
    End Class

    Public Class Appearance
        Inherits AppearanceBase
    End Class


End Namespace
