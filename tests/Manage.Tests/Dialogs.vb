' Drives the program's own modal forms from a test: each queued action runs once, in order, on the
' next shown form of its type (ShowDialog runs a message loop, so the timer ticks inside it).
Public NotInheritable Class Dialogs
    Implements IDisposable

    Private ReadOnly Queue As New List(Of KeyValuePair(Of Type, Action(Of Form)))
    Private ReadOnly Seen As New HashSet(Of Form)
    Private ReadOnly Ticker As New Timer With {.Interval = 50}

    Public Sub New()
        AddHandler Ticker.Tick, AddressOf Tick
        Ticker.Start()
    End Sub

    Public Sub [On](Of T As Form)(ByVal Act As Action(Of T))
        Queue.Add(New KeyValuePair(Of Type, Action(Of Form))(GetType(T), Sub(F) Act(CType(F, T))))
    End Sub

    ''' <summary>Actions whose form has not shown yet.</summary>
    Public ReadOnly Property Pending As Integer
        Get
            Return Queue.Count
        End Get
    End Property

    Private Sub Tick(ByVal sender As Object, ByVal e As EventArgs)
        If Queue.Count = 0 Then Return
        Dim K = Queue(0)
        For Each F As Form In Application.OpenForms.Cast(Of Form).ToList()
            If F.GetType() Is K.Key AndAlso F.Visible AndAlso Seen.Add(F) Then
                Queue.RemoveAt(0)
                ' Run from the message loop, not inside Tick: a timer doesn't tick again while its
                ' handler runs, and the action may open the next dialog.
                F.BeginInvoke(New Action(Sub() Run(K.Value, F)))
                Return
            End If
        Next
    End Sub

    ' A failing action closes its form (a modal left open would block the test) and fails the
    ' test when the driver is disposed.
    Private Failure As Exception

    Private Sub Run(ByVal Act As Action(Of Form), ByVal F As Form)
        Try
            Act(F)
        Catch ex As Exception
            If Failure Is Nothing Then Failure = ex
            F.Close()
        End Try
    End Sub

    ''' <summary>Calls a control's protected handler (OnMouseDown, OnKeyDown, ...) as its window
    ''' messages do.</summary>
    Public Shared Sub Raise(ByVal C As Control, ByVal Name As String, ByVal E As EventArgs)
        C.GetType().GetMethod(Name, Reflection.BindingFlags.Instance Or Reflection.BindingFlags.Public Or Reflection.BindingFlags.NonPublic).Invoke(C, {E})
    End Sub

    ''' <summary>For ManageEnv.OnForm("MessageBoxForm"): keeps the text in M.Messages, as ManageEnv
    ''' does, and presses the named button, else OK (ManageEnv itself presses OK).</summary>
    Public Shared Function Answer(ByVal M As ManageEnv, ByVal Button As String) As Action(Of Form)
        Return Sub(F)
                   M.Messages.Add(CStr(F.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(F)))
                   Dim Buttons = F.Controls.OfType(Of Button)().ToList()
                   If Buttons.Count = 0 Then F.Close() : Return
                   Dim Pick = If(Buttons.FirstOrDefault(Function(B) B.Text.Replace("&", "") = Button), Buttons.First(Function(B) B.Text.Replace("&", "") = "OK"))
                   Pick.PerformClick()
               End Sub
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        Ticker.Stop()
        Ticker.Dispose()
        If Failure IsNot Nothing Then Throw New InvalidOperationException("a dialog's action failed", Failure)
    End Sub

End Class
