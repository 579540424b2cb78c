Imports System.IO
' Forms & Topics with a default logo set (Admin › Logos keeps "name|file stem", the picture as
' PicPath & stem & ".cmp"): a form and a topic printed hold the body, CTopic's header and footer
' and the logo; a form e-mailed to an SMTP listener on 127.0.0.1 carries its PDF, and nothing
' reaches the printer.
Public Class FormTopicPrintTests
    Inherits ClientTest

    Public Sub New()
        File.WriteAllText(Env.Folder & "health.tx", "{\rtf1\ansi List any injuries.\par}")
        File.WriteAllText(Env.Folder & "stretch.tx", "{\rtf1\ansi Hold each stretch.\par}")
        Dim Sql As String = "Insert into Forms (FormId, FormCode, FormType, FormName, FormFile, NutFlag) Values (?, ?, ?, ?, ?, ?)"
        DBExecute(Sql, 1, "U", "F", "Intake Form", "health", False)
        DBExecute(Sql, 2, "U", "H", "Stretching", "stretch", False)
        DBExecute("Insert into ListCode (ListCode, Code, LanguageCode, Description, [Default], Locked) Values (?, ?, ?, ?, ?, ?)", 30, 0, 0, "Clinic|clinic", True, False)
        Using B As New Bitmap(400, 200)
            Graphics.FromImage(B).Clear(Color.Navy)
            B.Save(Env.Folder & "clinic.cmp", Imaging.ImageFormat.Png)
        End Using
        FMain.TBMain.SelectedTab = FMain.TBMain.Tabs(13)
    End Sub

    ''' <summary>Whether the page is navy at (0.5", 0.2"), inside the logo drawn at the top left.</summary>
    Private Function LogoShown(ByVal Pdf As String) As Boolean
        Process.Start(New ProcessStartInfo("pdftoppm", "-r 10 -png -singlefile """ & Pdf & """ " & Env.Folder & "page") With {.UseShellExecute = False}).WaitForExit()
        Using B As New Bitmap(Env.Folder & "page.png")
            Dim C As Color = B.GetPixel(5, 2)
            Return C.B > 100 AndAlso C.R < 20 AndAlso C.G < 20
        End Using
    End Function

    Private Sub PrintsWhole(ByVal Print As Button, ByVal Body As String)
        Dim Since As Date = Now.AddSeconds(-1)
        Print.PerformClick()
        Dim Pdf As String = PrintedFile(Since)
        Dim T As String = PdfText(Pdf)
        For Each S As String In {Body, "Date:", "Page: 1", "This information is to be used only under the direction of a licensed", "Except as to user supplied materials, Copyright 1995-2019"}
            Assert.Contains(S, T)
        Next
        Assert.True(LogoShown(Pdf))
    End Sub

    <Fact>
    Public Sub AFormPrintsWithHeaderFooterAndLogo()
        FMain.GRForms.ActiveRow = FMain.GRForms.Rows(0)
        PrintsWhole(FMain.PBPrintForm, "List any injuries.")
    End Sub

    <Fact>
    Public Sub ATopicPrintsWithHeaderFooterAndLogo()
        FMain.GRTopics.ActiveRow = FMain.GRTopics.Rows(0)
        PrintsWhole(FMain.PBPrintTopic, "Hold each stretch.")
    End Sub

    <Fact>
    Public Sub AnEmailedFormCarriesItsPdfAndIsNotPrinted()
        Dim Smtp = EmailToClient()
        D.Drive.Enqueue(Sub(F As Form)
                            D.Drive.Enqueue(Sub(P As Form)
                                            End Sub)
                            CType(F, FmEmail).PBEmail.PerformClick()
                            If F.Visible Then F.Close()
                        End Sub)
        Dim Since As Date = Now.AddSeconds(-1)
        FMain.GRForms.ActiveRow = FMain.GRForms.Rows(0)
        FMain.PBEmailForm.PerformClick()
        Smtp.Dispose()
        ' The attachment: its base64 lines after its headers, up to the next boundary.
        Dim Part As String = Smtp.Messages.Single().Data.Split({"application/pdf"}, StringSplitOptions.None)(1)
        Dim Pdf As String = Env.Folder & "mailed.pdf"
        File.WriteAllBytes(Pdf, Convert.FromBase64String(Part.Substring(Part.IndexOf(vbLf & vbLf)).Split("-"c)(0)))
        Assert.Contains("List any injuries.", PdfText(Pdf))
        Assert.True(LogoShown(Pdf))
        Assert.Null(PrintedFile(Since, 50))
        Assert.Empty(D.Said)
    End Sub
End Class
