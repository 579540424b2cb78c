' Stand-in for TX Text Control's ButtonBar, RulerBar and StatusBar (namespace TXTextControl) and
' the paragraph and find/replace dialogs of TextControl, on WinForms ToolStrip/StatusStrip.
Imports System.Drawing
Imports System.Windows.Forms

Namespace TXTextControl

    ''' <summary>Font, size, bold/italic/underline and alignment of the attached control's selection.</summary>
    Public Class ButtonBar
        Inherits ToolStrip

        Private Tx As TextControl
        Private ReadOnly FontBox As New ToolStripComboBox With {.DropDownStyle = ComboBoxStyle.DropDownList, .Width = 150}
        Private ReadOnly SizeBox As New ToolStripComboBox With {.Width = 45}
        Private ReadOnly Styles As New Dictionary(Of ToolStripButton, FontStyle)
        Private ReadOnly Aligns As New Dictionary(Of ToolStripButton, HorizontalAlignment)
        Private Updating As Boolean

        Public Sub New()
            MyBase.New(New ToolStripItem() {})
            GripStyle = ToolStripGripStyle.Hidden
            FontBox.Items.AddRange(FontFamily.Families.Select(Function(F) F.Name).ToArray())
            SizeBox.Items.AddRange(New Object() {"8", "9", "10", "11", "12", "14", "16", "18", "20", "24", "28", "36", "48", "72"})
            Items.AddRange(New ToolStripItem() {FontBox, SizeBox, New ToolStripSeparator})
            For Each S As FontStyle In {FontStyle.Bold, FontStyle.Italic, FontStyle.Underline}
                Dim B As New ToolStripButton(S.ToString().Substring(0, 1)) With {.CheckOnClick = True, .ToolTipText = S.ToString()}
                B.Font = New Font(B.Font, S)
                Styles(B) = S
                AddHandler B.Click, AddressOf StyleClick
                Items.Add(B)
            Next
            Items.Add(New ToolStripSeparator)
            For Each A As HorizontalAlignment In {HorizontalAlignment.Left, HorizontalAlignment.Center, HorizontalAlignment.Right}
                Dim B As New ToolStripButton(A.ToString()) With {.ToolTipText = "Align " & A.ToString()}
                Aligns(B) = A
                AddHandler B.Click, Sub(s, e) If Tx IsNot Nothing Then Tx.SelectionAlignment = Aligns(CType(s, ToolStripButton)) : ShowSelection()
                Items.Add(B)
            Next
            AddHandler FontBox.SelectedIndexChanged, Sub() SetFont(FontBox.Text, Nothing)
            AddHandler SizeBox.SelectedIndexChanged, Sub() SetFont(Nothing, SizeBox.Text)
            AddHandler SizeBox.KeyDown, Sub(s, e) If e.KeyCode = Keys.Enter Then SetFont(Nothing, SizeBox.Text)
        End Sub

        Friend Sub Attach(ByVal T As TextControl)
            Tx = T
            AddHandler T.SelectionChanged, Sub() ShowSelection()
            ShowSelection()
        End Sub

        Private Sub ShowSelection()
            If Tx Is Nothing Then Return
            Updating = True
            Dim F As Font = Tx.Font
            ' Mono's RichTextBox fails to give the font of a caret placed after the last line.
            Try
                F = If(Tx.SelectionFont, Tx.Font)
            Catch ex As NullReferenceException
            End Try
            FontBox.SelectedItem = F.Name
            SizeBox.Text = CStr(F.SizeInPoints)
            For Each B As ToolStripButton In Styles.Keys
                B.Checked = (F.Style And Styles(B)) <> 0
            Next
            For Each B As ToolStripButton In Aligns.Keys
                B.Checked = Tx.SelectionAlignment = Aligns(B)
            Next
            Updating = False
        End Sub

        Private Sub SetFont(ByVal Name As String, ByVal Size As String)
            If Updating OrElse Tx Is Nothing Then Return
            Dim F As Font = If(Tx.SelectionFont, Tx.Font)
            Dim Pt As Single
            If Size IsNot Nothing AndAlso Not Single.TryParse(Size, Pt) Then Return
            Tx.SelectionFont = New Font(If(Name, F.Name), If(Size Is Nothing, F.Size, Pt), F.Style)
            Tx.Focus()
        End Sub

        Private Sub StyleClick(ByVal sender As Object, ByVal e As EventArgs)
            If Tx Is Nothing Then Return
            Dim B As ToolStripButton = CType(sender, ToolStripButton)
            Dim F As Font = If(Tx.SelectionFont, Tx.Font)
            Tx.SelectionFont = New Font(F, If(B.Checked, F.Style Or Styles(B), F.Style And Not Styles(B)))
            Tx.Focus()
        End Sub
    End Class

    ''' <summary>An inch ruler over the text, marking the indents of the current paragraph.</summary>
    Public Class RulerBar
        Inherits Control

        Private Tx As TextControl

        Public Sub New()
            SetStyle(ControlStyles.ResizeRedraw Or ControlStyles.OptimizedDoubleBuffer, True)
            BackColor = SystemColors.Control
        End Sub

        Friend Sub Attach(ByVal T As TextControl)
            Tx = T
            AddHandler T.SelectionChanged, Sub() Invalidate()
        End Sub

        ''' <summary>
        ''' The ruler is only drawn and takes no mouse input, so indents and tabs can't be set on it
        ''' as they can on TX Text Control's RulerBar.
        ''' </summary>
        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim Dpi As Single = e.Graphics.DpiX
            Dim Left As Integer = If(Tx Is Nothing, 0, Tx.Left - Me.Left + 2)
            e.Graphics.FillRectangle(Brushes.White, Left, 3, Width - Left, Height - 6)
            Using F As New Font(Font.FontFamily, 6.5F)
                For I As Integer = 1 To CInt(Width / Dpi * 8)
                    Dim X As Single = Left + I * Dpi / 8
                    Dim H As Integer = If(I Mod 8 = 0, 8, If(I Mod 4 = 0, 5, 3))
                    e.Graphics.DrawLine(Pens.Gray, X, Height - 4 - H, X, Height - 4)
                    If I Mod 8 = 0 Then e.Graphics.DrawString(CStr(I \ 8), F, Brushes.Black, X + 1, 3)
                Next
            End Using
            If Tx IsNot Nothing Then
                Dim X As Integer = Left + Tx.SelectionIndent
                e.Graphics.FillPolygon(Brushes.DimGray, {New Point(X - 4, Height - 3), New Point(X + 4, Height - 3), New Point(X, Height - 8)})
            End If
        End Sub
    End Class

    ''' <summary>Line and column of the caret in the attached control.</summary>
    Public Class StatusBar
        Inherits StatusStrip

        Private ReadOnly Where As New ToolStripStatusLabel

        Public Sub New()
            MyBase.New()
            SizingGrip = False
            Items.Add(Where)
        End Sub

        Friend Sub Attach(ByVal T As TextControl)
            AddHandler T.SelectionChanged,
                Sub()
                    Dim Line As Integer = T.GetLineFromCharIndex(T.SelectionStart)
                    Where.Text = "Line " & (Line + 1) & "   Column " & (T.SelectionStart - T.GetFirstCharIndexFromLine(Line) + 1)
                End Sub
        End Sub
    End Class

    ''' <summary>Alignment and indents (points) of the selected paragraphs.</summary>
    Friend Class ParagraphForm
        Inherits Form

        Public Sub New(ByVal Tx As TextControl)
            Text = "Paragraph"
            FormBorderStyle = FormBorderStyle.FixedDialog
            MinimizeBox = False : MaximizeBox = False
            ClientSize = New Size(260, 150)
            Dim Align As New ComboBox With {.DropDownStyle = ComboBoxStyle.DropDownList, .Location = New Point(110, 12), .Width = 130}
            Align.Items.AddRange(New Object() {HorizontalAlignment.Left, HorizontalAlignment.Center, HorizontalAlignment.Right})
            Align.SelectedItem = Tx.SelectionAlignment
            Dim LeftIn As New NumericUpDown With {.Location = New Point(110, 42), .Maximum = 1000, .Value = Math.Max(0, Tx.SelectionIndent)}
            Dim RightIn As New NumericUpDown With {.Location = New Point(110, 72), .Maximum = 1000, .Value = Math.Max(0, Tx.SelectionRightIndent)}
            Dim Ok As New Button With {.Text = "OK", .DialogResult = DialogResult.OK, .Location = New Point(84, 112)}
            Dim Cancel As New Button With {.Text = "Cancel", .DialogResult = DialogResult.Cancel, .Location = New Point(168, 112)}
            Controls.AddRange(New Control() {New Label With {.Text = "Alignment", .Location = New Point(12, 15)}, Align,
                New Label With {.Text = "Left indent", .Location = New Point(12, 45)}, LeftIn,
                New Label With {.Text = "Right indent", .Location = New Point(12, 75)}, RightIn, Ok, Cancel})
            AcceptButton = Ok : CancelButton = Cancel
            AddHandler Ok.Click,
                Sub()
                    Tx.SelectionAlignment = CType(Align.SelectedItem, HorizontalAlignment)
                    Tx.SelectionIndent = CInt(LeftIn.Value)
                    Tx.SelectionRightIndent = CInt(RightIn.Value)
                End Sub
        End Sub
    End Class

    ''' <summary>Find (and with WithReplace, replace) text in the control, from the caret on.</summary>
    Friend Class FindForm
        Inherits Form

        Public Sub New(ByVal Tx As TextControl, ByVal WithReplace As Boolean)
            Text = If(WithReplace, "Replace", "Find")
            FormBorderStyle = FormBorderStyle.FixedToolWindow
            ClientSize = New Size(360, If(WithReplace, 110, 80))
            Dim What As New TextBox With {.Location = New Point(90, 12), .Width = 160}
            Dim With_ As New TextBox With {.Location = New Point(90, 42), .Width = 160, .Visible = WithReplace}
            Dim Case_ As New CheckBox With {.Text = "Match case", .Location = New Point(12, If(WithReplace, 75, 45))}
            Dim Next_ As New Button With {.Text = "Find Next", .Location = New Point(265, 10), .Width = 85}
            Dim Rep As New Button With {.Text = "Replace", .Location = New Point(265, 40), .Width = 85, .Visible = WithReplace}
            Dim All As New Button With {.Text = "Replace All", .Location = New Point(265, 70), .Width = 85, .Visible = WithReplace}
            Controls.AddRange(New Control() {New Label With {.Text = "Find what", .Location = New Point(12, 15), .Width = 75}, What,
                New Label With {.Text = "Replace with", .Location = New Point(12, 45), .Width = 75, .Visible = WithReplace}, With_, Case_, Next_, Rep, All})
            AcceptButton = Next_
            Dim FindNext As Func(Of Integer, Boolean) =
                Function(From As Integer)
                    If What.Text = "" Then Return False
                    Dim Opt As RichTextBoxFinds = If(Case_.Checked, RichTextBoxFinds.MatchCase, RichTextBoxFinds.None)
                    Return From <= Tx.TextLength AndAlso Tx.Find(What.Text, From, Opt) >= 0
                End Function
            AddHandler Next_.Click, Sub() If Not FindNext(Tx.SelectionStart + Tx.SelectionLength) Then MsgBox("The text was not found.", MsgBoxStyle.Information, Text)
            AddHandler Rep.Click,
                Sub()
                    If String.Compare(Tx.SelectedText, What.Text, Not Case_.Checked) = 0 AndAlso What.Text <> "" Then Tx.SelectedText = With_.Text
                    FindNext(Tx.SelectionStart + Tx.SelectionLength)
                End Sub
            AddHandler All.Click,
                Sub()
                    Dim At As Integer = 0
                    Do While FindNext(At)
                        Tx.SelectedText = With_.Text
                        At = Tx.SelectionStart + Tx.SelectionLength
                    Loop
                End Sub
        End Sub
    End Class

End Namespace
