Imports System.IO
' What the jobs' tests share beyond Behind: Mono's save-file and print dialogs answered, the PDF
' printer's folder (cups-pdf writes each job into ~/PDF of the job's user) and a PDF's text.
Friend Module Printed
    Private Const Inst As Reflection.BindingFlags = Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance

    ''' <summary>Answers a save-file dialog with the given path. The dialog is first taken to the
    ''' path's folder: Mono opens it in the folder it last used (kept in ~/.mono/mwf_config,
    ''' so perhaps a removed one) and refuses the answer while that folder is missing.</summary>
    Function SaveAs(ByVal FileName As String) As Action(Of Form)
        Return Sub(F As Form)
                   Dim Owner As Object = F.GetType.GetField("owner", Inst).GetValue(F)
                   Dim View As Object = GetType(FileDialog).GetField("mwfFileView", Inst).GetValue(Owner)
                   View.GetType.GetMethod("ChangeDirectory", {GetType(Object), GetType(String)}).Invoke(View, {Nothing, Path.GetDirectoryName(FileName)})
                   CType(GetType(FileDialog).GetField("fileNameComboBox", Inst).GetValue(Owner), ComboBox).Text = FileName
                   CType(GetType(FileDialog).GetField("openSaveButton", Inst).GetValue(Owner), Button).PerformClick()
               End Sub
    End Function

    ''' <summary>Answers a print dialog with OK (the default printer).</summary>
    Function PrintOK() As Action(Of Form)
        Return Sub(F As Form)
                   Dim Owner As Object = F.GetType.GetField("owner", Inst).GetValue(F)
                   CType(GetType(PrintDialog).GetField("accept_button", Inst).GetValue(Owner), Button).PerformClick()
               End Sub
    End Function

    Function PdfText(ByVal File As String) As String
        Dim P As New ProcessStartInfo("pdftotext", "-layout """ & File & """ -") With {.UseShellExecute = False, .RedirectStandardOutput = True}
        Using Pr As Process = Process.Start(P)
            Dim T As String = Pr.StandardOutput.ReadToEnd()
            Pr.WaitForExit()
            Return T
        End Using
    End Function

    ''' <summary>The first PDF the printer writes from Since on (waits up to Tenths tenths of a second); Nothing if none.</summary>
    Function PrintedFile(ByVal Since As Date, Optional ByVal Tenths As Integer = 300) As String
        Dim User As String = Environment.UserName
        Dim Dir As String = Path.Combine(File.ReadAllLines("/etc/passwd").First(Function(L) L.StartsWith(User & ":")).Split(":"c)(5), "PDF")
        For I As Integer = 1 To Tenths
            If Directory.Exists(Dir) Then
                Dim F As String = Directory.GetFiles(Dir, "*.pdf").FirstOrDefault(Function(X) File.GetLastWriteTime(X) >= Since AndAlso New FileInfo(X).Length > 0)
                If F IsNot Nothing Then
                    Threading.Thread.Sleep(500)
                    Return F
                End If
            End If
            Threading.Thread.Sleep(100)
        Next
        Return Nothing
    End Function

    ''' <summary>The text of the first PDF the printer writes from Since on (waits up to 30 s).</summary>
    Function PrintedText(ByVal Since As Date) As String
        Dim F As String = PrintedFile(Since)
        If F Is Nothing Then Throw New TimeoutException("nothing printed to ~/PDF")
        Return PdfText(F)
    End Function
End Module
