' Stand-in for Keyoti RapidSpell's as-you-type checker and its TX Text Control adapter
' (namespace Keyoti.RapidSpell). Words are checked by WeCantSpell.Hunspell against Debian's
' hunspell-en-us dictionary and the user dictionary file; misspelt words get a red wavy line
' drawn over the text, and a right click on one offers suggestions and "Add to Dictionary".
Imports System.Drawing
Imports System.Windows.Forms
Imports WeCantSpell.Hunspell

Namespace Keyoti.RapidSpell

    ''' <summary>Connects the checker to a TX TextControl.</summary>
    Public Class TXTextControlAdapter
        Friend ReadOnly Control As TXTextControl.TextControl

        Public Sub New(ByVal textControl As TXTextControl.TextControl)
            Control = textControl
        End Sub
    End Class

    Public Class RapidSpellAsYouType
        Implements IDisposable

        Private Const DicPath As String = "/usr/share/hunspell/en_US"
        Private Shared ReadOnly Words As New Lazy(Of WordList)(
            Function() If(System.IO.File.Exists(DicPath & ".dic"), WordList.CreateFromFiles(DicPath & ".dic", DicPath & ".aff"), Nothing))
        Private Shared ReadOnly WordPattern As New System.Text.RegularExpressions.Regex("[A-Za-z]+(?:'[A-Za-z]+)*")

        Private Adapter As TXTextControlAdapter
        Private ReadOnly UserWords As New HashSet(Of String)(StringComparer.OrdinalIgnoreCase)
        Private UserFile As String = ""
        ''' <summary>Start and length of each misspelt word found by the last check.</summary>
        Private Marks As New List(Of KeyValuePair(Of Integer, Integer))
        Private WithEvents Delay As New Timer With {.Interval = 400}

        ''' <summary>One word a line; words added from the menu are appended.</summary>
        Public Property UserDictionaryFile As String
            Get
                Return UserFile
            End Get
            Set(ByVal value As String)
                UserFile = value
                UserWords.Clear()
                If System.IO.File.Exists(value) Then
                    For Each W As String In System.IO.File.ReadAllLines(value)
                        If W.Trim() <> "" Then UserWords.Add(W.Trim())
                    Next
                End If
            End Set
        End Property

        Public Property TextComponent As Object
            Get
                Return Adapter
            End Get
            Set(ByVal value As Object)
                If Adapter IsNot Nothing Then
                    RemoveHandler Adapter.Control.TextChanged, AddressOf Restart
                    RemoveHandler Adapter.Control.Paint, AddressOf DrawMarks
                    RemoveHandler Adapter.Control.MouseUp, AddressOf ShowMenu
                End If
                Adapter = TryCast(value, TXTextControlAdapter)
                Marks.Clear()
                If Adapter IsNot Nothing Then
                    AddHandler Adapter.Control.TextChanged, AddressOf Restart
                    AddHandler Adapter.Control.Paint, AddressOf DrawMarks
                    AddHandler Adapter.Control.MouseUp, AddressOf ShowMenu
                End If
            End Set
        End Property

        Private Function IsKnown(ByVal W As String) As Boolean
            ' Words in capitals (abbreviations) are let through, as the original does by default.
            If W.ToUpperInvariant() = W OrElse UserWords.Contains(W) OrElse Words.Value Is Nothing Then Return True
            Return Words.Value.Check(W)
        End Function

        ''' <summary>Checks the whole text now and marks the misspelt words.</summary>
        Public Sub ForceCheckAll()
            Delay.Stop()
            If Adapter Is Nothing Then Return
            Marks = (From M As System.Text.RegularExpressions.Match In WordPattern.Matches(Adapter.Control.Text)
                     Where Not IsKnown(M.Value)
                     Select New KeyValuePair(Of Integer, Integer)(M.Index, M.Length)).ToList()
            Adapter.Control.Invalidate()
        End Sub

        Private Sub Restart(ByVal sender As Object, ByVal e As EventArgs)
            Delay.Stop()
            Delay.Start()
        End Sub

        Private Sub Delay_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles Delay.Tick
            ForceCheckAll()
        End Sub

        Private Sub DrawMarks(ByVal sender As Object, ByVal e As PaintEventArgs)
            Dim T As TXTextControl.TextControl = Adapter.Control
            Using P As New Pen(Color.Red)
                For Each M As KeyValuePair(Of Integer, Integer) In Marks
                    If M.Key + M.Value > T.TextLength Then Continue For
                    Dim A As Point = T.GetPositionFromCharIndex(M.Key)
                    Dim Z As Point = T.GetPositionFromCharIndex(M.Key + M.Value - 1)
                    Dim Last As Single = If(M.Value > 1 AndAlso Z.Y = A.Y, (Z.X - A.X) / (M.Value - 1), T.Font.Size)
                    Dim X2 As Single = If(Z.Y = A.Y, Z.X + Last, A.X + Last * M.Value)
                    ' The line sits at the bottom of the text line: the top of the next one.
                    Dim Line As Integer = T.GetLineFromCharIndex(M.Key)
                    Dim NextStart As Integer = T.GetFirstCharIndexFromLine(Line + 1)
                    Dim Y As Single = If(NextStart > M.Key, T.GetPositionFromCharIndex(NextStart).Y - 2, A.Y + T.Font.Height - 1)
                    Dim Pts As New List(Of PointF)
                    For X As Single = A.X To X2 Step 2
                        Pts.Add(New PointF(X, If(Pts.Count Mod 2 = 0, Y, Y - 2)))
                    Next
                    If Pts.Count > 1 Then e.Graphics.DrawLines(P, Pts.ToArray())
                Next
            End Using
        End Sub

        Private Sub ShowMenu(ByVal sender As Object, ByVal e As MouseEventArgs)
            If e.Button <> MouseButtons.Right Then Return
            Dim T As TXTextControl.TextControl = Adapter.Control
            Dim At As Integer = T.GetCharIndexFromPosition(e.Location)
            Dim Hit = Marks.FirstOrDefault(Function(M) At >= M.Key AndAlso At < M.Key + M.Value)
            If Hit.Value = 0 Then Return
            Dim Word As String = T.Text.Substring(Hit.Key, Hit.Value)
            Dim Menu As New ContextMenuStrip
            For Each S As String In If(Words.Value Is Nothing, Enumerable.Empty(Of String)(), Words.Value.Suggest(Word).Take(6))
                Menu.Items.Add(S, Nothing, Sub()
                                               T.Select(Hit.Key, Hit.Value)
                                               T.SelectedText = S
                                           End Sub)
            Next
            If Menu.Items.Count = 0 Then Menu.Items.Add("(no suggestions)").Enabled = False
            Menu.Items.Add(New ToolStripSeparator)
            Menu.Items.Add("Add to Dictionary", Nothing, Sub()
                                                             UserWords.Add(Word)
                                                             If UserFile <> "" Then System.IO.File.AppendAllText(UserFile, Word & vbLf)
                                                             ForceCheckAll()
                                                         End Sub)
            Menu.Show(T, e.Location)
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            TextComponent = Nothing
            Delay.Dispose()
        End Sub
    End Class

End Namespace
