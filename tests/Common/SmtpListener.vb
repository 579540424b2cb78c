' Test helper linked into each test project: an SMTP server on 127.0.0.1 that the test starts and
' the program's settings name as the mail server.
Imports System.IO
Imports System.Net
Imports System.Net.Sockets

''' <summary>A small SMTP server: keeps each message's envelope and data; RCPT TO an address in
''' Refuse is answered 550.</summary>
Public NotInheritable Class SmtpListener
    Implements IDisposable
    ''' <summary>
    ''' Listener.Start binds port 0, which lets the system choose a free port, so this is read from
    ''' LocalEndpoint only after the start; tests give this value to the program as its mail server
    ''' port.
    ''' </summary>
    Public ReadOnly Port As Integer
    ''' <summary>
    ''' One entry for each completed DATA command. From and To keep the angle brackets the client
    ''' sent. Data has dot-stuffing undone and its lines joined with LF, not CRLF. The server thread
    ''' adds entries while holding a lock on this list.
    ''' </summary>
    Public ReadOnly Messages As New List(Of (From As String, [To] As List(Of String), Data As String))
    ''' <summary>
    ''' Matched exactly (case-sensitive List.Contains) against the RCPT address with its angle
    ''' brackets trimmed, so add "bob@x", not "&lt;bob@x&gt;".
    ''' </summary>
    Public ReadOnly Refuse As New List(Of String)
    Private ReadOnly Listener As New TcpListener(IPAddress.Loopback, 0)

    Public Sub New()
        Listener.Start()
        Port = CType(Listener.LocalEndpoint, IPEndPoint).Port
        ' A background thread, so a server left running never keeps the test process alive. It
        ' serves one connection at a time, in order.
        Dim T As New Threading.Thread(AddressOf Serve) With {.IsBackground = True}
        T.Start()
    End Sub

    ''' <summary>
    ''' Loops on Accept until Dispose stops the listener. The socket, disposed or IO exception that
    ''' follows is swallowed, ending the thread quietly.
    ''' </summary>
    Private Sub Serve()
        Try
            Do
                Using C = Listener.AcceptTcpClient(), S = C.GetStream(), R As New StreamReader(S), W As New StreamWriter(S) With {.NewLine = vbCrLf, .AutoFlush = True}
                    Dim From = "", [To] As New List(Of String)
                    W.WriteLine("220 localhost test SMTP")
                    Do
                        Dim L = R.ReadLine()
                        If L Is Nothing Then Exit Do
                        ' Upper-casing is only for matching the command. The substrings below come
                        ' from the original line, so addresses keep their case; "MAIL FROM:" is 10
                        ' characters and "RCPT TO:" is 8.
                        Dim Cmd = L.ToUpperInvariant()
                        If Cmd.StartsWith("EHLO") OrElse Cmd.StartsWith("HELO") Then
                            W.WriteLine("250 localhost")
                        ElseIf Cmd.StartsWith("MAIL FROM:") Then
                            ' MAIL FROM starts a new transaction with a new recipient list, so
                            ' lists already stored in Messages are not changed.
                            From = L.Substring(10).Trim() : [To] = New List(Of String) : W.WriteLine("250 OK")
                        ElseIf Cmd.StartsWith("RCPT TO:") Then
                            Dim A = L.Substring(8).Trim()
                            ' "RCPT TO: <bob@x>" gives A = "<bob@x>" and checks Refuse for
                            ' "bob@x". A refused address is answered 550 and left out of To.
                            If Refuse.Contains(A.Trim("<"c, ">"c)) Then W.WriteLine("550 No such user") Else [To].Add(A) : W.WriteLine("250 OK")
                        ElseIf Cmd = "DATA" Then
                            W.WriteLine("354 End data with <CR><LF>.<CR><LF>")
                            Dim D As New Text.StringBuilder
                            Do
                                L = R.ReadLine()
                                If L Is Nothing OrElse L = "." Then Exit Do
                                ' Undoes SMTP dot-stuffing: a sent "..x" is stored as ".x", and a
                                ' lone "." ends the data.
                                D.Append(If(L.StartsWith(".."), L.Substring(1), L)).Append(vbLf)
                            Loop
                            SyncLock Messages
                                Messages.Add((From, [To], D.ToString()))
                            End SyncLock
                            W.WriteLine("250 Queued")
                        ElseIf Cmd = "QUIT" Then
                            W.WriteLine("221 Bye") : Exit Do
                        Else
                            ' Any other command, such as RSET or NOOP, gets 250 so the client
                            ' carries on.
                            W.WriteLine("250 OK")
                        End If
                    Loop
                End Using
            Loop
        Catch ex As Exception When TypeOf ex Is SocketException OrElse TypeOf ex Is ObjectDisposedException OrElse TypeOf ex Is IOException
        End Try
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Makes the pending AcceptTcpClient throw, which Serve catches and exits on.
        Listener.Stop()
    End Sub
End Class
