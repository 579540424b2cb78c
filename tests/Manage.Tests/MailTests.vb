Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports Xunit

' Client-retention e-mails (Reports & Client Retention tab, CDocument.EmailDocument) sent to an SMTP
' listener on 127.0.0.1 that the test starts; the program's settings name it as the mail server.
Public Class MailTests
    Implements IDisposable

    ''' <summary>A small SMTP server: keeps each message's envelope and data; RCPT TO an address in
    ''' Refuse is answered 550.</summary>
    Private NotInheritable Class SmtpListener
        Public ReadOnly Port As Integer
        Public ReadOnly Messages As New List(Of (From As String, [To] As List(Of String), Data As String))
        Public ReadOnly Refuse As New List(Of String)
        Private ReadOnly Listener As New TcpListener(IPAddress.Loopback, 0)

        Public Sub New()
            Listener.Start()
            Port = CType(Listener.LocalEndpoint, IPEndPoint).Port
            Dim T As New Threading.Thread(AddressOf Serve) With {.IsBackground = True}
            T.Start()
        End Sub

        Private Sub Serve()
            Try
                Do
                    Using C = Listener.AcceptTcpClient(), S = C.GetStream(), R As New StreamReader(S), W As New StreamWriter(S) With {.NewLine = vbCrLf, .AutoFlush = True}
                        Dim From = "", [To] As New List(Of String)
                        W.WriteLine("220 localhost test SMTP")
                        Do
                            Dim L = R.ReadLine()
                            If L Is Nothing Then Exit Do
                            Dim Cmd = L.ToUpperInvariant()
                            If Cmd.StartsWith("EHLO") OrElse Cmd.StartsWith("HELO") Then
                                W.WriteLine("250 localhost")
                            ElseIf Cmd.StartsWith("MAIL FROM:") Then
                                From = L.Substring(10).Trim() : [To] = New List(Of String) : W.WriteLine("250 OK")
                            ElseIf Cmd.StartsWith("RCPT TO:") Then
                                Dim A = L.Substring(8).Trim()
                                If Refuse.Contains(A.Trim("<"c, ">"c)) Then W.WriteLine("550 No such user") Else [To].Add(A) : W.WriteLine("250 OK")
                            ElseIf Cmd = "DATA" Then
                                W.WriteLine("354 End data with <CR><LF>.<CR><LF>")
                                Dim D As New Text.StringBuilder
                                Do
                                    L = R.ReadLine()
                                    If L Is Nothing OrElse L = "." Then Exit Do
                                    D.Append(If(L.StartsWith(".."), L.Substring(1), L)).Append(vbLf)
                                Loop
                                SyncLock Messages
                                    Messages.Add((From, [To], D.ToString()))
                                End SyncLock
                                W.WriteLine("250 Queued")
                            ElseIf Cmd = "QUIT" Then
                                W.WriteLine("221 Bye") : Exit Do
                            Else
                                W.WriteLine("250 OK")
                            End If
                        Loop
                    End Using
                Loop
            Catch ex As Exception When TypeOf ex Is SocketException OrElse TypeOf ex Is ObjectDisposedException OrElse TypeOf ex Is IOException
            End Try
        End Sub

        Public Sub [Stop]()
            Listener.Stop()
        End Sub
    End Class

    Private ReadOnly M As New ManageEnv
    Private ReadOnly Smtp As New SmtpListener

    Public Sub New()
        SetReg("MailServer", "127.0.0.1:" & Smtp.Port)
        SetReg("EmailFrom", "desk@northside.example")
        SetReg("Facility", "Northside Gym")
        File.WriteAllText(M.Env.Folder & "miss-you.htm", "<html><body>" & vbLf & "<p>We have not seen you for a while.</p>" & vbLf & "<p>Come back for a free session!</p>" & vbLf & "</body></html>" & vbLf)
        M.Exec("Insert into Documents (DocId, DocName, DocType, FileName) Values (1, 'We miss you', 'E', 'miss-you.htm')")
        Dim N = 2
        For Each C In {"Carl Client|carl@example.com", "Dana Doe|dana@example.com", "Eve Nomail|"}
            Dim P = C.Split("|"c)
            M.Exec("Insert into Client (ClientId, ClientPTId, Name, Gender, Height, Status, CreateDate, StartDate, Practitioner_Code, HeightUnitsCode, DOB, DoNotContact) " &
                   "Values (" & N & ", '" & N & "', '" & P(0) & "', 'F', 65, 'A', #01/01/2020#, #01/01/2020#, 2, 2, #01/01/1980#, False)")
            If P(1) <> "" Then M.Exec("Insert into ClientLists (ClientId, ListType, ListId, Value1) Values (" & N & ", 'E', 1, '" & P(1) & "')")
            N += 1
        Next
        M.LoggedIn().OpenMain()
        Dim Tabs = FMain.PBAddMembership
        Tabs.SelectedTab = Tabs.Tabs.Cast(Of Infragistics.Win.UltraWinTabControl.UltraTab).First(Function(T) T.Text.Replace("&&", "&") = "Reports & Client Retention")
        FMain.RBClientEmails.Checked = True
        FMain.RBSendAll.Checked = True
        FMain.CmSendAll.SelectedIndex = 0
        M.OnForm("MessageBoxForm") = Dialogs.Answer(M, "Yes")
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Smtp.Stop()
        M.Dispose()
    End Sub

    ''' <summary>A message's body with its quoted-printable or base64 transfer encoding undone.</summary>
    Private Shared Function Body(ByVal Data As String) As String
        Dim Parts = Data.Split({vbLf & vbLf}, 2, StringSplitOptions.None)
        Dim Head = Parts(0), B = Parts(1)
        If Head.Contains("Content-Transfer-Encoding: base64") Then Return Text.Encoding.UTF8.GetString(Convert.FromBase64String(B.Replace(vbLf, "")))
        If Head.Contains("Content-Transfer-Encoding: quoted-printable") Then
            B = B.Replace("=" & vbLf, "")
            B = Text.RegularExpressions.Regex.Replace(B, "=([0-9A-F]{2})", Function(X) ChrW(Convert.ToInt32(X.Groups(1).Value, 16)))
        End If
        Return B
    End Function

    <Fact>
    Public Sub ARetentionEmailReachesEachClientWithAnAddress()
        FMain.PBSendPrint.PerformClick()
        Assert.Equal({"3 Emails are about to be sent. Do you want to continue?", "Unable to find the Email address for Eve Nomail.", "2 Emails sent."}, M.Messages)
        Assert.Equal(2, Smtp.Messages.Count)
        Assert.Equal({"<carl@example.com>", "<dana@example.com>"}, Smtp.Messages.Select(Function(Msg) Msg.To.Single()))
        For Each Msg In Smtp.Messages
            Assert.Equal("<desk@northside.example>", Msg.From)
            Assert.Contains("Subject: We miss you" & vbLf, Msg.Data)
            Assert.Matches("From: ""?Northside Gym""? <desk@northside.example>", Msg.Data)
            Assert.Contains("Content-Type: text/html", Msg.Data)
            Assert.Equal("<html><body><p>We have not seen you for a while.</p><p>Come back for a free session!</p></body></html>", Body(Msg.Data).Trim())
        Next
    End Sub

    ''' <summary>A refused recipient stops the sending there: the ones before it got the e-mail,
    ''' the user is told to check the settings, and no success is reported.</summary>
    <Fact>
    Public Sub ARefusedRecipientStopsTheSending()
        Smtp.Refuse.Add("dana@example.com")
        FMain.PBSendPrint.PerformClick()
        Assert.Equal("<carl@example.com>", Smtp.Messages.Single().To.Single())
        Assert.Equal(3, M.Messages.Count)
        Assert.StartsWith("Error emailing, please check your email settings.", M.Messages(2))
    End Sub

End Class
