' Stand-in for TX Text Control's TextControl (namespace TXTextControl), built on the WinForms
' RichTextBox: load and save by StreamType (the program's own .tx files are kept as RTF), the
' selection, pictures, the font/paragraph/find/replace dialogs, its bars, and printing into a
' PrintDocument page by page.
Imports System.Drawing
Imports System.Drawing.Printing
Imports System.Windows.Forms

Namespace TXTextControl

    Public Class TextControl
        Inherits RichTextBox

        Public Event Changed As EventHandler
        Public Event ImageCreated As ImageEventHandler
        ' Raised by the original when a picture is dragged or removed; pictures here live in the text.
        Public Event ImageMoved As ImageEventHandler
        Public Event ImageDeleted As ImageEventHandler

        Private ReadOnly ImageList As ImageCollection
        Private ReadOnly Sel As New Selection
        Private Bar As ButtonBar, Ruler As RulerBar, Status As StatusBar
        Private Zoom As Integer = 100
        Private ReadOnly Jobs As New Dictionary(Of PrintDocument, PrintJob)

        ''' <summary>
        ''' The value is only stored and the display looks the same in every mode, unlike TX Text
        ''' Control, where the view mode switches the layout, such as to a page view.
        ''' </summary>
        Public Property ViewMode As ViewMode
        ''' <summary>Showing paragraph and tab marks (not drawn here).</summary>
        Public Property ControlChars As Boolean
        Public Property PageMargins As New PageMargins
        Public Property PageSize As Size = LoadSettings.DefaultPageSize()

        Public Sub New()
            ImageList = New ImageCollection(Me)
            Sel.Owner = Me
            HideSelection = False
        End Sub

        Public ReadOnly Property Images As ImageCollection
            Get
                Return ImageList
            End Get
        End Property

        Public Property Selection As Selection
            Get
                Return Sel
            End Get
            Set(ByVal value As Selection)
                If value IsNot Nothing AndAlso value.Owner IsNot Me Then value.ApplyTo(Me)
            End Set
        End Property

        ''' <summary>Zoom in percent.</summary>
        Public Shadows Property ZoomFactor As Integer
            Get
                Return Zoom
            End Get
            Set(ByVal value As Integer)
                Zoom = value
                If value > 0 Then MyBase.ZoomFactor = value / 100.0F
            End Set
        End Property

        Public Property ButtonBar As ButtonBar
            Get
                Return Bar
            End Get
            Set(ByVal value As ButtonBar)
                Bar = value
                If value IsNot Nothing Then value.Attach(Me)
            End Set
        End Property

        Public Property RulerBar As RulerBar
            Get
                Return Ruler
            End Get
            Set(ByVal value As RulerBar)
                Ruler = value
                If value IsNot Nothing Then value.Attach(Me)
            End Set
        End Property

        Public Property StatusBar As StatusBar
            Get
                Return Status
            End Get
            Set(ByVal value As StatusBar)
                Status = value
                If value IsNot Nothing Then value.Attach(Me)
            End Set
        End Property

        Friend Sub RaiseImageCreated(ByVal e As ImageEventArgs)
            RaiseEvent ImageCreated(Me, e)
        End Sub

        Protected Overrides Sub OnTextChanged(ByVal e As EventArgs)
            MyBase.OnTextChanged(e)
            RaiseEvent Changed(Me, e)
        End Sub

        ' Mono's RichTextBox shows text put in before its window was made without its formatting;
        ' the formatted text is put back once the window is there.
        Protected Overrides Sub CreateHandle()
            Dim Kept As String = If(TextLength > 0, RtfWithAlignment(), Nothing)
            MyBase.CreateHandle()
            If Kept IsNot Nothing Then Rtf = Kept
        End Sub

        ''' <summary>Raised after the text is painted, so others can draw over it (the spelling marks do).</summary>
        Public Shadows Event Paint As PaintEventHandler

        Protected Overrides Sub WndProc(ByRef m As Message)
            MyBase.WndProc(m)
            If m.Msg = &HF AndAlso IsHandleCreated Then
                Using G As Graphics = CreateGraphics()
                    RaiseEvent Paint(Me, New PaintEventArgs(G, ClientRectangle))
                End Using
            End If
        End Sub

#Region "Load and save"

        Public Overloads Sub Load(ByVal path As String, ByVal streamType As StreamType)
            Load(path, streamType, Nothing)
        End Sub

        Public Overloads Sub Load(ByVal path As String, ByVal streamType As StreamType, ByVal settings As LoadSettings)
            Dim Data As String = IO.File.ReadAllText(path, System.Text.Encoding.UTF8)
            If (streamType And StreamType.PlainText) <> 0 Then
                Me.Text = Data
            ElseIf Data.StartsWith("{\rtf") Then
                Rtf = Data
            ElseIf (streamType And StreamType.HTMLFormat) <> 0 Then
                ' HTML comes in as plain text with the tags stripped and its formatting lost,
                ' unlike TX Text Control, which keeps the HTML formatting.
                Me.Text = HtmlToText(Data)
            Else
                ' Content that is not RTF is rejected unless it is read as plain text or HTML, so
                ' a Word binary file given as MSWord throws here, unlike TX Text Control, which
                ' reads such documents.
                Throw New IO.InvalidDataException("The file " & path & " is not a document this control can read.")
            End If
            If settings IsNot Nothing Then settings.LoadedFile = path
        End Sub

        ''' <summary>Lets the user pick a file of the given types and loads it.</summary>
        Public Overloads Sub Load(ByVal streamType As StreamType, ByVal settings As LoadSettings)
            Dim Filters As New List(Of String)
            If (streamType And (StreamType.RichTextFormat Or StreamType.MSWord)) <> 0 Then Filters.Add("Rich Text Format (*.rtf)|*.rtf")
            If (streamType And (StreamType.InternalFormat Or StreamType.InternalUnicodeFormat)) <> 0 Then Filters.Add("Documents (*.tx)|*.tx")
            If (streamType And StreamType.HTMLFormat) <> 0 Then Filters.Add("HTML (*.htm;*.html)|*.htm;*.html")
            If (streamType And StreamType.PlainText) <> 0 Then Filters.Add("Text (*.txt)|*.txt")
            Filters.Add("All Files (*.*)|*.*")
            Using D As New OpenFileDialog With {.Filter = String.Join("|", Filters), .CheckFileExists = True}
                If D.ShowDialog(FindForm()) <> DialogResult.OK Then Return
                Dim Ext As String = IO.Path.GetExtension(D.FileName).ToLowerInvariant()
                Load(D.FileName, If(Ext = ".txt", StreamType.PlainText, If(Ext.StartsWith(".htm"), StreamType.HTMLFormat, streamType)), settings)
            End Using
        End Sub

        Public Sub Save(ByVal path As String, ByVal streamType As StreamType)
            Dim Data As String
            If (streamType And StreamType.PlainText) <> 0 Then
                Data = Me.Text
            ElseIf (streamType And StreamType.HTMLFormat) <> 0 Then
                ' Only the text of each line is written, as one paragraph; fonts, colours and
                ' alignment are left out, unlike TX Text Control's HTML export.
                Data = "<html><body>" & String.Concat(Me.Text.Split(ChrW(10)).Select(Function(P) "<p>" & Net.WebUtility.HtmlEncode(P.TrimEnd(ChrW(13))) & "</p>" & vbCrLf)) & "</body></html>"
            Else
                Data = RtfWithAlignment()
            End If
            IO.File.WriteAllText(path, Data, New System.Text.UTF8Encoding(False))
        End Sub

        ''' <summary>Mono's RichTextBox writes no paragraph alignment: each paragraph start gets its \ql, \qc or \qr.</summary>
        Private Function RtfWithAlignment() As String
            Dim Words As New List(Of String)
            Dim KeepStart As Integer = SelectionStart, KeepLength As Integer = SelectionLength
            Dim S As String = Me.Text
            Dim P As Integer = 0
            Do
                MyBase.Select(P, 0)
                Words.Add(If(SelectionAlignment = HorizontalAlignment.Center, "\qc ", If(SelectionAlignment = HorizontalAlignment.Right, "\qr ", "\ql ")))
                P = S.IndexOf(ChrW(10), P) + 1
            Loop While P > 0
            MyBase.Select(KeepStart, KeepLength)
            Dim N As Integer = 0
            Return System.Text.RegularExpressions.Regex.Replace(Rtf, "\\pard?(?![a-z])",
                Function(M)
                    N += 1
                    Return M.Value & If(N <= Words.Count, Words(N - 1), "")
                End Function)
        End Function

        Private Shared Function HtmlToText(ByVal Html As String) As String
            Dim S As String = System.Text.RegularExpressions.Regex.Replace(Html, "(?is)<(head|script|style)[^>]*>.*?</\1>", "")
            S = System.Text.RegularExpressions.Regex.Replace(S, "\s+", " ")
            S = System.Text.RegularExpressions.Regex.Replace(S, "(?i)<br\s*/?>|</p>|</div>|</h\d>|</li>", vbLf)
            S = System.Text.RegularExpressions.Regex.Replace(S, "<[^>]*>", "")
            Return Net.WebUtility.HtmlDecode(S).Trim()
        End Function

#End Region

#Region "Dialogs"

        Public Overloads Sub FontDialog()
            Using D As New System.Windows.Forms.FontDialog With {.ShowColor = True, .Font = If(SelectionFont, Font), .Color = SelectionColor}
                If D.ShowDialog(FindForm()) = DialogResult.OK Then
                    SelectionFont = D.Font
                    SelectionColor = D.Color
                End If
            End Using
        End Sub

        Public Sub ParagraphFormatDialog()
            Using D As New ParagraphForm(Me)
                D.ShowDialog(FindForm())
            End Using
        End Sub

        Public Overloads Sub Find()
            Dim D As New FindForm(Me, False)
            D.Show(FindForm())
        End Sub

        Public Sub Replace()
            Dim D As New FindForm(Me, True)
            D.Show(FindForm())
        End Sub

#End Region

#Region "Printing"

        ''' <summary>A piece of text in one format; Breaks when a line may end after it.</summary>
        Private Class Piece
            Public Text As String, Font As Font, Color As Color, Width, Ascent As Single, Breaks As Boolean
        End Class

        Private Class Line
            Public Pieces As New List(Of Piece), X As New List(Of Single)
            Public Height, Ascent, Width As Single
            Public Align As HorizontalAlignment
        End Class

        Private Class PrintJob
            Public Lines As List(Of Line)
            Public Index As Integer
        End Class

        Private Shared ReadOnly Fmt As StringFormat = MakeFormat()

        Private Shared Function MakeFormat() As StringFormat
            Dim F As StringFormat = CType(StringFormat.GenericTypographic.Clone(), StringFormat)
            F.FormatFlags = F.FormatFlags Or StringFormatFlags.MeasureTrailingSpaces Or StringFormatFlags.NoWrap
            Return F
        End Function

        ''' <summary>Breaks the text into lines of the given width, measured on G (hundredths of an inch).</summary>
        Private Function Layout(ByVal G As Graphics, ByVal Width As Single) As List(Of Line)
            Dim Lines As New List(Of Line)
            Dim S As String = Me.Text.Replace(vbCr, "")
            Dim KeepStart As Integer = SelectionStart, KeepLength As Integer = SelectionLength
            Dim P As Integer = 0
            Do
                Dim Q As Integer = S.IndexOf(ChrW(10), P)
                If Q < 0 Then Q = S.Length
                MyBase.Select(P, 0)
                Dim Align As HorizontalAlignment = SelectionAlignment
                Dim Cur As New Line With {.Align = Align}
                Dim Word As New List(Of Piece)
                Dim PieceStart As Integer = P
                Dim LastFont As Font = Nothing, LastColor As Color
                ' Pieces: runs of one format, cut after the spaces that end a word.
                For I As Integer = P To Q
                    Dim F As Font = Nothing, C As Color
                    If I < Q Then
                        MyBase.Select(I, 1)
                        F = If(SelectionFont, Font)
                        C = SelectionColor
                    End If
                    Dim Cut As Boolean = I = Q OrElse (I > PieceStart AndAlso (Not F.Equals(LastFont) OrElse C <> LastColor OrElse (S(I - 1) = " "c AndAlso S(I) <> " "c)))
                    If Cut AndAlso I > PieceStart Then
                        Dim T As String = S.Substring(PieceStart, I - PieceStart)
                        Dim Pc As New Piece With {.Text = T, .Font = LastFont, .Color = LastColor, .Breaks = T.EndsWith(" ") OrElse I = Q,
                            .Width = G.MeasureString(T, LastFont, PointF.Empty, Fmt).Width, .Ascent = Ascent(G, LastFont)}
                        Word.Add(Pc)
                        If Pc.Breaks Then
                            Dim WordWidth As Single = Word.Sum(Function(X) X.Width)
                            If Cur.Pieces.Count > 0 AndAlso Cur.Width + WordWidth - TrailingSpace(G, Pc) > Width Then
                                Lines.Add(Finish(G, Cur, Width))
                                Cur = New Line With {.Align = Align}
                            End If
                            For Each X As Piece In Word
                                Cur.X.Add(Cur.Width)
                                Cur.Pieces.Add(X)
                                Cur.Width += X.Width
                            Next
                            Word.Clear()
                        End If
                        PieceStart = I
                    End If
                    LastFont = F : LastColor = C
                Next
                If Cur.Pieces.Count = 0 Then
                    MyBase.Select(P, 0)
                    Cur.Height = If(SelectionFont, Font).GetHeight(G)
                End If
                Lines.Add(Finish(G, Cur, Width))
                P = Q + 1
            Loop While P <= S.Length
            MyBase.Select(KeepStart, KeepLength)
            Return Lines
        End Function

        Private Shared Function Ascent(ByVal G As Graphics, ByVal F As Font) As Single
            Return F.GetHeight(G) * F.FontFamily.GetCellAscent(F.Style) / F.FontFamily.GetLineSpacing(F.Style)
        End Function

        Private Shared Function TrailingSpace(ByVal G As Graphics, ByVal P As Piece) As Single
            Dim T As String = P.Text.TrimEnd(" "c)
            Return P.Width - If(T = "", 0, G.MeasureString(T, P.Font, PointF.Empty, Fmt).Width)
        End Function

        Private Shared Function Finish(ByVal G As Graphics, ByVal L As Line, ByVal Width As Single) As Line
            For Each P As Piece In L.Pieces
                L.Height = Math.Max(L.Height, P.Font.GetHeight(G))
                L.Ascent = Math.Max(L.Ascent, P.Ascent)
            Next
            If L.Pieces.Count > 0 Then
                Dim Used As Single = L.Width - TrailingSpace(G, L.Pieces.Last())
                Dim Shift As Single = If(L.Align = HorizontalAlignment.Center, (Width - Used) / 2, If(L.Align = HorizontalAlignment.Right, Width - Used, 0))
                If Shift > 0 Then
                    For I As Integer = 0 To L.X.Count - 1
                        L.X(I) += Shift
                    Next
                End If
            End If
            Return L
        End Function

        ''' <summary>
        ''' Lines are measured on a 100 dpi picture, so one unit is a hundredth of an inch as on a
        ''' printer page, whatever the page's Graphics makes of its fonts.
        ''' </summary>
        Private Shared ReadOnly Measure As Graphics = MakeMeasure()
        Private Shared ReadOnly Mono As Boolean = Type.GetType("Mono.Runtime") IsNot Nothing

        Private Shared Function MakeMeasure() As Graphics
            Dim B As New Bitmap(1, 1)
            B.SetResolution(100, 100)
            Dim G As Graphics = Graphics.FromImage(B)
            G.PageUnit = GraphicsUnit.Pixel
            Return G
        End Function

        ''' <summary>The number of pages the text fills on the control's page size and margins.</summary>
        Public ReadOnly Property Pages As Integer
            Get
                Dim Lines As List(Of Line) = Layout(Measure, CSng(PageSize.Width - PageMargins.Left - PageMargins.Right))
                Dim Room As Single = CSng(PageSize.Height - PageMargins.Top - PageMargins.Bottom)
                Dim N As Integer = 1, Y As Single = 0
                For Each L As Line In Lines
                    If Y + L.Height > Room AndAlso Y > 0 Then N += 1 : Y = 0
                    Y += L.Height
                Next
                Return N
            End Get
        End Property

        ''' <summary>
        ''' Prints the text through the document: each page gets as many lines as fit in its margins,
        ''' after the document's own PrintPage handlers have drawn. The document keeps the handler, so
        ''' printing it again (an export) prints the text again. Where the page's event data offer a
        ''' text sink (IServiceProvider giving an Action(Of String, Font, Color, RectangleF)), the
        ''' words go there, with the box they take, instead of onto the Graphics.
        ''' </summary>
        Public Sub Print(ByVal document As PrintDocument)
            If Not Jobs.ContainsKey(document) Then
                Jobs(document) = New PrintJob
                AddHandler document.BeginPrint, Sub() Jobs(document) = New PrintJob
                AddHandler document.PrintPage, AddressOf PrintPage
            End If
            ' Mono sends a print to a file to the printer as well: such a print is only drawn.
            If Mono AndAlso document.PrinterSettings.PrintToFile Then
                document.PrintController = New PreviewPrintController
            ElseIf Mono AndAlso Not document.PrintController.IsPreview AndAlso Not TypeOf document.PrintController Is PrinterScale Then
                document.PrintController = New PrinterScale(document.PrintController)
            End If
            document.Print()
        End Sub

        ''' <summary>
        ''' Mono's printer (not preview) Graphics places and sizes strings at 100/72 of what is
        ''' asked and heeds only the transform for them, while pictures and lines follow the page
        ''' unit: each page gets a 72/100 transform with points as unit, so all that the document's
        ''' handlers draw lands where they ask.
        ''' </summary>
        Private Class PrinterScale
            Inherits PrintController
            Private ReadOnly Inner As PrintController

            Public Sub New(ByVal Inner As PrintController)
                Me.Inner = Inner
            End Sub

            Public Overrides Sub OnStartPrint(ByVal document As PrintDocument, ByVal e As PrintEventArgs)
                Inner.OnStartPrint(document, e)
            End Sub

            Public Overrides Function OnStartPage(ByVal document As PrintDocument, ByVal e As PrintPageEventArgs) As Graphics
                Dim G As Graphics = Inner.OnStartPage(document, e)
                G.PageUnit = GraphicsUnit.Point
                G.Transform = New Drawing2D.Matrix(0.72F, 0, 0, 0.72F, 0, 0)
                Return G
            End Function

            Public Overrides Sub OnEndPage(ByVal document As PrintDocument, ByVal e As PrintPageEventArgs)
                Inner.OnEndPage(document, e)
            End Sub

            Public Overrides Sub OnEndPrint(ByVal document As PrintDocument, ByVal e As PrintEventArgs)
                Inner.OnEndPrint(document, e)
            End Sub
        End Class

        Private Sub PrintPage(ByVal sender As Object, ByVal e As PrintPageEventArgs)
            Dim Job As PrintJob = Jobs(CType(sender, PrintDocument))
            Dim Area As Rectangle = e.MarginBounds
            If Job.Lines Is Nothing Then Job.Lines = Layout(Measure, Area.Width)
            Dim Sink = TryCast(TryCast(e, IServiceProvider)?.GetService(GetType(Action(Of String, Font, Color, RectangleF))), Action(Of String, Font, Color, RectangleF))
            Dim Y As Single = Area.Top
            Do While Job.Index < Job.Lines.Count
                Dim L As Line = Job.Lines(Job.Index)
                If Y + L.Height > Area.Bottom AndAlso Y > Area.Top Then Exit Do
                For I As Integer = 0 To L.Pieces.Count - 1
                    Dim P As Piece = L.Pieces(I)
                    Dim At As New PointF(Area.Left + L.X(I), Y + L.Ascent - P.Ascent)
                    If Sink IsNot Nothing Then
                        If P.Text.Trim() <> "" Then Sink(P.Text, P.Font, P.Color, New RectangleF(At, New SizeF(P.Width, L.Height)))
                    Else
                        Using B As New SolidBrush(P.Color)
                            e.Graphics.DrawString(P.Text, P.Font, B, At, Fmt)
                        End Using
                    End If
                Next
                Y += L.Height
                Job.Index += 1
            Loop
            e.HasMorePages = Job.Index < Job.Lines.Count
        End Sub

#End Region

    End Class

End Namespace
