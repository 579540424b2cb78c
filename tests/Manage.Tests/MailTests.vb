Imports System.IO
Imports Xunit

' Client-retention e-mails (Reports & Client Retention tab, CDocument.EmailDocument) sent to an SMTP
' listener on 127.0.0.1 that the test starts; the program's settings name it as the mail server.
Public Class MailTests
    Implements IDisposable

    Private ReadOnly M As New ManageEnv
    ''' <summary>
    ''' Both are made per test, and Dispose stops the listener before the environment.
    ''' </summary>
    Private ReadOnly Smtp As New SmtpListener

    Public Sub New()
        ' The mail server setting names the listener's own port on 127.0.0.1.
        SetReg("MailServer", "127.0.0.1:" & Smtp.Port)
        SetReg("EmailFrom", "desk@northside.example")
        SetReg("Facility", "Northside Gym")
        ' The page is written with line breaks, which the body check below expects to be gone.
        File.WriteAllText(M.Env.Folder & "miss-you.htm", "<html><body>" & vbLf & "<p>We have not seen you for a while.</p>" & vbLf & "<p>Come back for a free session!</p>" & vbLf & "</body></html>" & vbLf)
        M.Exec("Insert into Documents (DocId, DocName, DocType, FileName) Values (1, 'We miss you', 'E', 'miss-you.htm')")
        Dim N = 2
        ' Each entry is "name|address". Eve has no address, so she gets no ClientLists row.
        For Each C In {"Carl Client|carl@example.com", "Dana Doe|dana@example.com", "Eve Nomail|"}
            Dim P = C.Split("|"c)
            M.Exec("Insert into Client (ClientId, ClientPTId, Name, Gender, Height, Status, CreateDate, StartDate, Practitioner_Code, HeightUnitsCode, DOB, DoNotContact) " &
                   "Values (" & N & ", '" & N & "', '" & P(0) & "', 'F', 65, 'A', #01/01/2020#, #01/01/2020#, 2, 2, #01/01/1980#, False)")
            If P(1) <> "" Then M.Exec("Insert into ClientLists (ClientId, ListType, ListId, Value1) Values (" & N & ", 'E', 1, '" & P(1) & "')")
            N += 1
        Next
        M.LoggedIn().OpenMain()
        Dim Tabs = FMain.TBMain
        ' The tab's text escapes & as &&, so it is unescaped before comparing.
        Tabs.SelectedTab = Tabs.Tabs.Cast(Of Infragistics.Win.UltraWinTabControl.UltraTab).First(Function(T) T.Text.Replace("&&", "&") = "Reports & Client Retention")
        FMain.RBClientEmails.Checked = True
        FMain.RBSendAll.Checked = True
        FMain.CmSendAll.SelectedIndex = 0
        ' Every message box is recorded in M.Messages and answered Yes.
        M.OnForm("MessageBoxForm") = Dialogs.Answer(M, "Yes")
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Smtp.Dispose()
        M.Dispose()
    End Sub

    ''' <summary>A message's body with its quoted-printable or base64 transfer encoding undone.</summary>
    Private Shared Function Body(ByVal Data As String) As String
        ' Headers and body are split at the first blank line; lines are taken to end in LF.
        Dim Parts = Data.Split({vbLf & vbLf}, 2, StringSplitOptions.None)
        Dim Head = Parts(0), B = Parts(1)
        If Head.Contains("Content-Transfer-Encoding: base64") Then Return Text.Encoding.UTF8.GetString(Convert.FromBase64String(B.Replace(vbLf, "")))
        If Head.Contains("Content-Transfer-Encoding: quoted-printable") Then
            ' Soft line breaks ("=" at a line's end) are joined first, then each =XX becomes its
            ' character; for example "=3D" becomes "=".
            B = B.Replace("=" & vbLf, "")
            B = Text.RegularExpressions.Regex.Replace(B, "=([0-9A-F]{2})", Function(X) ChrW(Convert.ToInt32(X.Groups(1).Value, 16)))
        End If
        Return B
    End Function

    <Fact>
    Public Sub ARetentionEmailReachesEachClientWithAnAddress()
        FMain.PBSendPrint.PerformClick()
        ' Three clients are counted, Eve is reported as having no address, and only two sends are
        ' counted as sent.
        Assert.Equal({"3 Emails are about to be sent. Do you want to continue?", "Unable to find the Email address for Eve Nomail.", "2 Emails sent."}, M.Messages)
        Assert.Equal(2, Smtp.Messages.Count)
        ' Recipients come in angle brackets, in client order: Carl, then Dana.
        Assert.Equal({"<carl@example.com>", "<dana@example.com>"}, Smtp.Messages.Select(Function(Msg) Msg.To.Single()))
        For Each Msg In Smtp.Messages
            Assert.Equal("<desk@northside.example>", Msg.From)
            Assert.Contains("Subject: We miss you" & vbLf, Msg.Data)
            ' The sender's display name may or may not be quoted.
            Assert.Matches("From: ""?Northside Gym""? <desk@northside.example>", Msg.Data)
            Assert.Contains("Content-Type: text/html", Msg.Data)
            ' The body arrives as the file's HTML with its line breaks gone.
            Assert.Equal("<html><body><p>We have not seen you for a while.</p><p>Come back for a free session!</p></body></html>", Body(Msg.Data).Trim())
        Next
    End Sub

    ''' <summary>A client's two addresses kept with only a comma between them each get the e-mail.</summary>
    <Fact>
    Public Sub AddressesSplitByACommaWithoutASpaceAreEachSent()
        M.Exec("Update ClientLists Set Value1 = 'dana@example.com,dan@example.com' where ClientId = 3")
        FMain.PBSendPrint.PerformClick()
        Assert.Equal({"<carl@example.com>", "<dana@example.com>", "<dan@example.com>"}, Smtp.Messages.Select(Function(Msg) Msg.To.Single()))
    End Sub

    ''' <summary>A refused recipient stops the sending there: the ones before it got the e-mail,
    ''' the user is told to check the settings, and no success is reported.</summary>
    <Fact>
    Public Sub ARefusedRecipientStopsTheSending()
        ' Dana is refused, so only Carl's message arrives.
        Smtp.Refuse.Add("dana@example.com")
        FMain.PBSendPrint.PerformClick()
        Assert.Equal("<carl@example.com>", Smtp.Messages.Single().To.Single())
        Assert.Equal(3, M.Messages.Count)
        ' The third message is the error, so no "Emails sent" line follows it.
        Assert.StartsWith("Error emailing, please check your email settings.", M.Messages(2))
    End Sub

End Class
