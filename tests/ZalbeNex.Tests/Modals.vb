' Answers the modal windows the code under test opens, from a timer on the UI thread: a message box
' gets its first button (OK/Yes) and its text is kept in Said; an InputBox gets the next of Typed;
' any other dialog is handed to the next of Drive.
Friend Class Modals
    Implements IDisposable
    Public ReadOnly Said As New List(Of String)
    Public ReadOnly Typed As New Queue(Of String)
    Public ReadOnly Drive As New Queue(Of Action(Of Form))
    Private ReadOnly Seen As New HashSet(Of Form)
    Private WithEvents Tick As New Timer With {.Interval = 100, .Enabled = True}

    Private Sub Answer(ByVal sender As Object, ByVal e As EventArgs) Handles Tick.Tick
        Const Inst As Reflection.BindingFlags = Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance
        For Each F As Form In Application.OpenForms.Cast(Of Form).ToArray
            If Not F.Modal OrElse Not F.Visible OrElse Not Seen.Add(F) Then Continue For
            Dim Act As Action(Of Form)
            If F.GetType.Name = "MessageBoxForm" Then
                Said.Add(CStr(F.GetType.GetField("msgbox_text", Inst).GetValue(F)))
                Act = Sub(B) CType(B.GetType.GetField("buttons", Inst).GetValue(B), Button())(0).PerformClick()
            ElseIf F.GetType Is GetType(Form) Then
                Dim Text As String = Typed.Dequeue
                Act = Sub(B)
                          B.Controls.OfType(Of TextBox).First.Text = Text
                          B.Controls.OfType(Of Button).First(Function(O) O.Text = "OK").PerformClick()
                      End Sub
            Else
                Act = Drive.Dequeue()
            End If
            ' Run after this tick: the timer doesn't tick again while its handler runs, and the
            ' action may open the next modal window.
            F.BeginInvoke(Act, F)
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Tick.Dispose()
    End Sub
End Class
