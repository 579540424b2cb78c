' Answers the modal windows the code under test opens, from a timer on the UI thread: a message box
' gets its first button (OK/Yes) unless Buttons names another, and its text is kept in Said; any
' other dialog is handed to the next of Drive.
Friend Class Dialogs
    Implements IDisposable
    Public ReadOnly Said As New List(Of String)
    Public ReadOnly Buttons As New Queue(Of Integer)
    Public ReadOnly Drive As New Queue(Of Action(Of Form))
    Private ReadOnly Seen As New HashSet(Of Form)
    Private WithEvents Tick As New Timer With {.Interval = 100, .Enabled = True}

    Private Sub Answer(ByVal sender As Object, ByVal e As EventArgs) Handles Tick.Tick
        Const Inst As Reflection.BindingFlags = Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance
        For Each F As Form In Application.OpenForms.Cast(Of Form).ToArray
            If Not F.Modal OrElse Not F.Visible OrElse Not Seen.Add(F) Then Continue For
            If F.GetType.Name = "MessageBoxForm" Then
                Said.Add(CStr(F.GetType.GetField("msgbox_text", Inst).GetValue(F)))
                CType(F.GetType.GetField("buttons", Inst).GetValue(F), Button())(If(Buttons.Count > 0, Buttons.Dequeue, 0)).PerformClick()
            Else
                ' Run once this tick has returned, so the drive may open further modal windows.
                Dim Act As Action(Of Form) = Drive.Dequeue()
                F.BeginInvoke(New MethodInvoker(Sub() Act(F)))
            End If
        Next
    End Sub

    ''' <summary>A drive whose failure closes the dialog (kept in Failed) rather than leaving it open.</summary>
    Public Failed As Exception
    Public Function Safe(ByVal Act As Action(Of Form)) As Action(Of Form)
        Return Sub(F As Form)
                   Try
                       Act(F)
                   Catch Ex As Exception
                       Failed = Ex
                       F.Dispose()
                   End Try
               End Sub
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        Tick.Dispose()
    End Sub
End Class
