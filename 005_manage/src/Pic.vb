''' <summary>
''' Stands in for a few Windows API calls in managed code and adds INI and printer-margin helpers on
''' top of them. CreateDC records a PrinterSettings in DCPrinters and returns a handle equal to its
''' position plus one; GetDeviceCaps resolves that handle back to the entry, and GetHardMargins
''' combines its answers into inches. GetIni and SetIni wrap the profile functions, which reread the
''' whole INI file on every call with no caching.
''' </summary>
Module Pic
    ' gdi32's printer device context, which Mono can't call: CreateDC names a printer, and
    ' GetDeviceCaps answers from its default page at 100 pixels per inch (sizes in millimetres).
    Private DCPrinters As New List(Of System.Drawing.Printing.PrinterSettings)
    Public Function GetDeviceCaps(ByVal hDc As IntPtr, ByVal funct As Integer) As Integer
        ' A handle is a 1-based position in DCPrinters, so handle 1 reads entry 0; a zero or
        ' never-issued handle throws.
        Dim S = DCPrinters(hDc.ToInt32() - 1).DefaultPageSettings
        ' The printable area is the paper minus one hard margin on each side, in hundredths of an
        ' inch: Letter 850 wide with margin 25 gives W = 800.
        Dim W = S.PaperSize.Width - 2 * S.HardMarginX, H = S.PaperSize.Height - 2 * S.HardMarginY
        Select Case funct
            Case PHYSICALOFFSETX : Return CInt(S.HardMarginX)
            Case PHYSICALOFFSETY : Return CInt(S.HardMarginY)
            Case HORZRES : Return CInt(W)
            Case VERTRES : Return CInt(H)
            ' Converts hundredths of an inch to millimetres: 800 * 0.254 = 203.2, rounded to 203.
            Case HORZSIZE : Return CInt(W * 0.254)
            Case VERTSIZE : Return CInt(H * 0.254)
        End Select
        Return 0
    End Function
    Public Function CreateDC(ByVal lpDriverName As String, ByVal lpDeviceName As String, ByVal lpOutput As String, ByVal lpInitData As IntPtr) As IntPtr
        ' Each call adds a fresh entry, even for a printer name already listed, so handles keep
        ' counting up.
        DCPrinters.Add(New System.Drawing.Printing.PrinterSettings With {.PrinterName = lpDeviceName})
        Return New IntPtr(DCPrinters.Count)
    End Function
    Public Function DeleteDC(ByRef hDC As IntPtr) As Boolean
        Return True
    End Function

    ' kernel32's GetPrivateProfileStringA, which Mono can't call: copies the value of lpKeyName in
    ' section [lpApplicationName] of the INI file lpFileName (or lpDefault) into lpReturnedString,
    ' cut to nSize - 1 characters, and returns its length.
    Private Function GetPrivateProfileString(ByVal lpApplicationName As String, ByVal lpKeyName As String, ByVal lpDefault As String, ByVal lpReturnedString As Text.StringBuilder, ByVal nSize As Integer, ByVal lpFileName As String) As Integer
        ' Value stays lpDefault when the file is missing, no section or key matches, or reading
        ' fails.
        Dim Line As String, InSection As Boolean = False, Value As String = lpDefault
        Try
            If IO.File.Exists(lpFileName) Then
                For Each Line In IO.File.ReadAllLines(lpFileName)
                    Line = Line.Trim
                    If Line.StartsWith("[") Then
                        ' Each header switches InSection on or off; the comparison ignores case
                        ' but needs the trimmed line to match exactly, brackets included.
                        InSection = String.Compare(Line, "[" & lpApplicationName & "]", True) = 0
                    ElseIf InSection And InStr(Line, "=") > 0 Then
                        ' The key is the trimmed text before the first '=', and the first match
                        ' wins: for "Name = x", InStr gives 6, so the key is "Name" and the value
                        ' is "x".
                        If String.Compare(Line.Substring(0, InStr(Line, "=") - 1).Trim, lpKeyName, True) = 0 Then
                            Value = Line.Substring(InStr(Line, "=")).Trim
                            Exit For
                        End If
                    End If
                Next
            End If
        Catch
        End Try
        ' With nSize 250, at most 249 characters come back.
        If Value.Length > nSize - 1 Then Value = Value.Substring(0, nSize - 1)
        ' Clears the builder so no earlier text survives in front of the value.
        lpReturnedString.Length = 0
        lpReturnedString.Append(Value)
        Return Value.Length
    End Function
    ' kernel32's WritePrivateProfileStringA: sets lpKeyName=lpString in section [lpApplicationName]
    ' of lpFileName, adding the file, section or key as needed. Returns 0 when it can't be written.
    Private Function WritePrivateProfileString(ByVal lpApplicationName As String, ByVal lpKeyName As String, ByVal lpString As String, ByVal lpFileName As String) As Integer
        ' Sec is the matching header's index; Last is the last non-blank line seen in that
        ' section, reset to -1 once the key is replaced in place.
        Dim Lines As New List(Of String), I As Integer, Sec As Integer = -1, Last As Integer = -1
        Try
            If IO.File.Exists(lpFileName) Then Lines.AddRange(IO.File.ReadAllLines(lpFileName))
            For I = 0 To Lines.Count - 1
                If Lines(I).Trim.StartsWith("[") Then
                    ' The next header after the matched section ends the search, so only the first
                    ' matching section is used.
                    If Sec >= 0 Then Exit For
                    If String.Compare(Lines(I).Trim, "[" & lpApplicationName & "]", True) = 0 Then Sec = I : Last = I
                ElseIf Sec >= 0 And Lines(I).Trim <> "" Then
                    Last = I
                    If String.Compare(Lines(I).Split("="c)(0).Trim, lpKeyName, True) = 0 Then
                        ' The rewritten line drops the old spacing and takes lpKeyName's letter
                        ' case.
                        Lines(I) = lpKeyName & "=" & lpString
                        Last = -1
                        Exit For
                    End If
                End If
            Next
            If Sec < 0 Then
                Lines.Add("[" & lpApplicationName & "]")
                Lines.Add(lpKeyName & "=" & lpString)
            ElseIf Last >= 0 Then
                ' The new key goes after the last non-blank line, ahead of any blank lines:
                ' ["[A]","x=1","","[B]"] with key y becomes ["[A]","x=1","y=2","","[B]"].
                Lines.Insert(Last + 1, lpKeyName & "=" & lpString)
            End If
            IO.File.WriteAllLines(lpFileName, Lines.ToArray)
            Return 1
        Catch
            Return 0
        End Try
    End Function
    Private Const PHYSICALOFFSETX As Integer = 112
    Private Const PHYSICALOFFSETY As Integer = 113
    Private Const HORZRES As Integer = 8
    Private Const VERTRES As Integer = 10
    Private Const HORZSIZE As Integer = 4
    Private Const VERTSIZE As Integer = 6
    Public Const SW_SHOWNORMAL As Short = 1

    ' user32's GetDesktopWindow: there is no desktop window handle to give here.
    Function GetDesktopWindow() As Integer
        Return 0
    End Function
    ' shell32's ShellExecuteA: opens lpFile with the program the system associates with it.
    ' Returns a value above 32 on success, 2 (file not found) or 31 (no association) otherwise.
    Function ShellExecute(ByVal hwnd As Integer, ByVal lpOperation As String, ByVal lpFile As String, ByVal lpParameters As String, ByVal lpDirectory As String, ByVal nShowCmd As Integer) As Integer
        ' File.Exists is false for anything that isn't an existing file path.
        If Not IO.File.Exists(lpFile) Then Return 2
        Try
            ' Only lpFile and lpParameters are used; the operation, directory, window and show
            ' arguments are ignored.
            Process.Start(New ProcessStartInfo(lpFile, lpParameters) With {.UseShellExecute = True})
            ' Any value above 32 passes the success test described above.
            Return 42
        Catch
            Return 31
        End Try
    End Function

    Public Function GetIni(ByVal Section As String, ByVal Key As String, ByVal Filename As String) As String
        Dim rtn As Integer
        Dim Sb As New System.Text.StringBuilder(250)
        rtn = GetPrivateProfileString(Section, Key, "", Sb, 250, Filename)
        Return Sb.ToString
    End Function
    Public Sub SetIni(ByVal Section As String, ByVal Key As String, ByVal Filename As String, ByVal Val As String)
        Dim rtn As Integer
        rtn = WritePrivateProfileString(Section, Key, Val, Filename)
    End Sub
    ''' <summary>
    ''' For Letter with 25 margins: W = 800 and HORZSIZE = 203 give PrinterResX ≈ 7.99 and
    ''' ScreenResX ≈ 100.1, so Left ≈ 0.25 and Right ≈ 8.24; H = 1050 and VERTSIZE = 267 give Top ≈
    ''' 0.25 and Bottom ≈ 10.76.
    ''' </summary>
    Public Sub GetHardMargins(ByVal hDC As IntPtr, ByRef Left As Single, ByRef Top As Single, ByRef Right As Single, ByRef Bottom As Single)
        Dim HardMarginX As Single
        Dim HardMarginY As Single
        Dim PaperWidth As Single
        Dim PaperHeight As Single
        Dim ScreenResX As Single
        Dim ScreenResY As Single
        Dim PrinterResX As Single
        Dim PrinterResY As Single
        HardMarginX = Convert.ToSingle(GetDeviceCaps(hDC, PHYSICALOFFSETX))
        HardMarginY = Convert.ToSingle(GetDeviceCaps(hDC, PHYSICALOFFSETY))
        PaperWidth = Convert.ToSingle(GetDeviceCaps(hDC, HORZRES))
        PaperHeight = Convert.ToSingle(GetDeviceCaps(hDC, VERTRES))
        PrinterResX = Convert.ToSingle(GetDeviceCaps(hDC, HORZSIZE)) / 25.4F
        PrinterResY = Convert.ToSingle(GetDeviceCaps(hDC, VERTSIZE)) / 25.4F
        ScreenResX = PaperWidth / PrinterResX
        ScreenResY = PaperHeight / PrinterResY
        Left = HardMarginX / ScreenResX
        Top = HardMarginY / ScreenResY
        Bottom = Top + PrinterResY
        Right = Left + PrinterResX
    End Sub
End Module
