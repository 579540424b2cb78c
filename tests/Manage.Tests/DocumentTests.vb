Imports Xunit

' Client communications: the documents FmAddDocument keeps, the e-mail CDocument sends through
' the server the E-mail Settings page saves, and the postcards it prints.
Public Class DocumentTests

    ''' <summary>
    ''' Shows the form without ShowDialog, fills it and clicks OK. A non-empty FileName makes the
    ''' form edit that stored document instead of adding one.
    ''' </summary>
    Private Shared Function AddDocument(ByVal DocType As String, ByVal Name As String, ByVal Text As String, Optional ByVal FileName As String = "") As FmAddDocument
        Dim F As New FmAddDocument With {.DocType = DocType, .FileName = FileName}
        F.Show()
        ' Nothing leaves a field as the form loaded it. An empty string is really typed in, which
        ' the no-name case below relies on.
        If Name IsNot Nothing Then F.EnName.Text = Name
        If Text IsNot Nothing Then F.TX.Text = Text
        F.PBOk.PerformClick()
        Return F
    End Function

    <Fact>
    Public Sub EmailsAreKeptAsHtmlAndSentThroughTheServerTheSettingsPageSaves()
        Using M As New ManageEnv, Server As New SmtpListener
            M.LoggedIn().OpenMain()
            FMain.TBMain.SelectedTab = FMain.TBMain.Tabs(6)
            ' The server and sender are typed on Tabs(7), then the test moves off the page; the
            ' e-mail sent later must use these values.
            FMain.TBAdmin.SelectedTab = FMain.TBAdmin.Tabs(7)
            FMain.EnServer.Text = "127.0.0.1:" & Server.Port
            FMain.EnEmailFrom.Text = "studio@example.com"
            FMain.TBAdmin.SelectedTab = FMain.TBAdmin.Tabs(0)

            Dim F = AddDocument("E", "Spring offer", "Half price in May")
            ' A valid OK disposes the form.
            Assert.True(F.IsDisposed)
            Assert.Equal("E", M.Value("Select DocType from Documents where DocName = 'Spring offer'"))
            Dim FileName = CStr(M.Value("Select FileName from Documents where DocName = 'Spring offer'"))
            ' FileName is stored relative to the environment folder, so it is joined to Env.Folder
            ' before reading.
            Dim Html = IO.File.ReadAllText(M.Env.Folder & FileName)
            Assert.Contains("<html>", Html)
            Assert.Contains("Half price in May", Html)

            ' Built from the stored row's id, name and file. EmailDocument returns True when the
            ' send succeeded.
            Dim Doc As New CDocument(CLng(M.Value("Select DocId from Documents")), "Spring offer", FileName, "E")
            Assert.True(Doc.EmailDocument("carl@example.com"))
            ' Single() also checks that exactly one message reached the listener.
            Assert.Contains("Subject: Spring offer", Server.Messages.Single().Data)
            Assert.Contains("Half price in May", Server.Messages.Single().Data)
            Assert.Contains("studio@example.com", Server.Messages.Single().Data)
            Assert.Empty(M.Messages)
        End Using
    End Sub

    <Fact>
    Public Sub PostcardsAreKeptAsRichTextAndEditedUnderTheirFileName()
        Using M As New ManageEnv
            M.LoggedIn()
            AddDocument("P", "Welcome", "Welcome to the studio")
            Dim FileName = CStr(M.Value("Select FileName from Documents where DocType = 'P'"))
            Assert.StartsWith("{\rtf", IO.File.ReadAllText(M.Env.Folder & FileName))

            ' Edits the stored postcard under the same FileName, with Nothing for the text. The
            ' count stays 1, the name becomes "Welcome back" and the file keeps its text.
            Dim F = AddDocument("P", "Welcome back", Nothing, FileName)
            Assert.Equal(1, CInt(M.Value("Select Count(*) from Documents")))
            Assert.Equal("Welcome back", M.Value("Select DocName from Documents where FileName = '" & FileName & "'"))
            Assert.Contains("Welcome to the studio", IO.File.ReadAllText(M.Env.Folder & FileName))

            ' No name, no document.
            AddDocument("E", "", "Text")
            ' An empty name is refused with this message, and no row is added.
            Assert.Contains("A Name must be entered.", M.Messages)
            Assert.Equal(1, CInt(M.Value("Select Count(*) from Documents")))
        End Using
    End Sub

    ' The postcard text lands where the layout of the size chosen in the settings puts it: 3 x 5 (the
    ' default) lower on the card than 4 x 6.
    <Fact>
    Public Sub APostcardPrintsInTheLayoutOfTheSizeChosenInTheSettings()
        Using M As New ManageEnv
            M.LoggedIn()
            AddDocument("P", "Welcome", "Welcome to the studio")
            Dim Doc As New CDocument(1, "Welcome", CStr(M.Value("Select FileName from Documents")), "P")
            ' Prints the card and returns the yMin of the word "Welcome" from pdftotext's bounding
            ' boxes; a larger yMin lies lower on the page.
            Dim Top = Function()
                           ' Taken before printing, so PrintedFile picks a file written by this
                           ' print.
                           Dim Since = Date.Now
                           Doc.PrintDocument(1)
                           ' Other tests print into the same folder: the file is read until it holds the card.
                           For I = 1 To 20
                               ' UseShellExecute must be False for standard output to be
                               ' redirected.
                               Dim P As New ProcessStartInfo("pdftotext", "-bbox """ & PrintedFile(Since) & """ -") With {.UseShellExecute = False, .RedirectStandardOutput = True}
                               Using Pr = Process.Start(P)
                                   Dim Y = Text.RegularExpressions.Regex.Match(Pr.StandardOutput.ReadToEnd(), "yMin=""([0-9.]+)""[^>]*>Welcome<")
                                   If Y.Success Then Return CDbl(Y.Groups(1).Value)
                               End Using
                               ' Tries up to 20 times, half a second apart (about 10 s), before
                               ' giving up.
                               Threading.Thread.Sleep(500)
                           Next
                           Throw New TimeoutException("the postcard was not printed")
                       End Function
            Dim Top35 = Top()
            ' Postcard35 False chooses the 4 x 6 layout for the second print.
            SetReg("Postcard35", "False")
            Dim Top46 = Top()
            Assert.True(Top35 > Top46, Top35 & " <= " & Top46)
            Assert.Empty(M.Messages)
        End Using
    End Sub

End Class
