Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports System.Data.OleDb

Module Module1
    ' kernel32's WritePrivateProfileStringA, which Mono can't call: sets lpKeyName=lpString in section
    ' [lpApplicationName] of the INI file lpFileName, creating the file, section or key as needed.
    ' Returns 0 when the file can't be written.
    Public Function WritePrivateProfileString(ByVal lpApplicationName As String, ByVal lpKeyName As String, ByVal lpString As String, ByVal lpFileName As String) As Integer
        ' The whole file is read into memory and written back, so other sections and lines keep
        ' their order.
        Dim Lines As New List(Of String)
        Dim I As Integer, Sec As Integer = -1, Last As Integer = -1
        Try
            If IO.File.Exists(lpFileName) Then Lines.AddRange(IO.File.ReadAllLines(lpFileName))
            For I = 0 To Lines.Count - 1
                ' Sec is the index of the matching section header and Last the last non-blank line
                ' in that section; the scan stops at the next header after it.
                If Lines(I).Trim.StartsWith("[") Then
                    If Sec >= 0 Then Exit For
                    If String.Compare(Lines(I).Trim, "[" & lpApplicationName & "]", True) = 0 Then Sec = I : Last = I
                ElseIf Sec >= 0 And Lines(I).Trim <> "" Then
                    Last = I
                    If String.Compare(Lines(I).Split("="c)(0).Trim, lpKeyName, True) = 0 Then
                        ' An existing key, matched without regard to case against the text before
                        ' the first "=", is replaced in place, and Last = -1 signals that no
                        ' insert is needed.
                        Lines(I) = lpKeyName & "=" & lpString
                        Last = -1
                        Exit For
                    End If
                End If
            Next
            ' With no section, the header and key are appended at the end; with a section but no
            ' key, the key goes right after the section's last non-blank line, ahead of any blank
            ' lines before the next header.
            If Sec < 0 Then
                Lines.Add("[" & lpApplicationName & "]")
                Lines.Add(lpKeyName & "=" & lpString)
            ElseIf Last >= 0 Then
                Lines.Insert(Last + 1, lpKeyName & "=" & lpString)
            End If
            IO.File.WriteAllLines(lpFileName, Lines.ToArray)
            Return 1
        Catch
            Return 0
        End Try
    End Function

    ''' <summary>
    ''' Encrypts one character at a time: each code is XORed with the next key character (cycling
    ''' through the key string), with the previous plaintext character (29 before the first) and
    ''' with a term from the position i / 7, so the same text always gives the same output; BinHex
    ''' turns the result into hex, and PlainText is left unchanged despite ByRef.
    ''' </summary>
    Public Function Crypt(ByRef PlainText As String) As String

        ' ** Function: Crypt **

        'This function will encrypt any text passed to it.
        'To retrieve your unencrypted text use Decrypt.
        Dim A As Short
        Dim Ret As String
        Dim i, Ki, KeySize, Tmp1, Tmp2 As Short
        Dim Key As String
        Dim B() As Short

        Ret = ""
        ReDim B(255)

        Key = PlainText

        Tmp2 = 29
        Ki = 1
        KeySize = Len("LICENSE_KEY_PLACEHOLDER")

        For i = 1 To KeySize
            B(i) = Asc(VB.Mid("LICENSE_KEY_PLACEHOLDER", i, 1)) 'Create key array.
        Next i
        For i = 1 To Len(Key)

            'Get next Asc value to be coded
            A = Asc(Mid(Key, i, 1))

            ' Encryption

            ' Use secret key number Ki from array. Then increment it
            ' for next iteration. Wrap back to 1 at KeySize.

            Tmp1 = (A Xor B(Ki) Xor Tmp2 Xor (i / 7) Mod 255)
            Ret = Ret & Chr(Tmp1)
            ' Chaining on the plain character is what lets Decrypt, which feeds back its own
            ' output, rebuild the same sequence.
            Tmp2 = A
            Ki = Ki + 1
            If Ki > KeySize Then Ki = 1

        Next i

        Crypt = Ret

    End Function

    ''' <summary>
    ''' Turns a hex license code into a user count by decoding the hex, decrypting it and expecting
    ''' SNumber, then "N", then the count; with SNumber "A12", text that decrypts to "A12N10" gives
    ''' 10. A mismatch or undecodable input gives 0, which callers treat as invalid, and an empty
    ''' code gives 1.
    ''' </summary>
    Public Function DecryptNetwork(ByVal S As String, ByVal SNumber As String) As Short
        Dim Temp As String

        Temp = Decrypt(HexBin(S))

        If S = "" Then
            DecryptNetwork = 1
        ElseIf Temp = "" Then
            DecryptNetwork = 0
        ElseIf Temp.Length < 6 Then
            DecryptNetwork = CInt(Temp)
        ElseIf Temp.Substring(0, SNumber.Trim.Length) <> SNumber Then
            DecryptNetwork = 0
        ElseIf Temp.Substring(SNumber.Trim.Length, 1) <> "N" Then
            DecryptNetwork = 0
        Else
            DecryptNetwork = CInt(Temp.Substring(SNumber.Trim.Length + 1))
        End If

    End Function

    ''' <summary>
    ''' Converts pairs of hex digits back to characters, so "4142" gives "AB"; an odd-length string
    ''' or a pair that isn't hex gives an empty result, which DecryptNetwork reads as invalid.
    ''' </summary>
    Public Function HexBin(ByVal HexStr As String) As String

        ' ** Function: HexBin **

        Dim i As Short
        Dim Ret As String

        Ret = ""

        On Error GoTo Cleanup

        For i = 1 To VB.Len(HexStr) Step 2
            ' i reaching the last character means a single digit is left over, so the whole result
            ' is discarded.
            If i >= VB.Len(HexStr) Then
                Ret = ""
                Exit For
            Else
                Ret = Ret & VB.Chr(CDbl("&H" & VB.Mid(HexStr, i, 2)))
            End If
        Next i

        HexBin = Ret
        Exit Function

Cleanup:
        HexBin = ""

    End Function

    ''' <summary>
    ''' Reverses Crypt with the same key cycle, start value 29 and position term; since XOR undoes
    ''' itself, each recovered character becomes the feedback for the next one, which matches what
    ''' Crypt used. A runtime error returns an empty string.
    ''' </summary>
    Public Function Decrypt(ByVal S As String) As String

        ' ** Function: Decrypt **

        'This function will decrypt any text encrypted by the
        ' Crypt function
        Dim A As Integer
        Dim tx As String
        Dim i, Ki, KeySize As Integer
        Dim Tmp1, Tmp2 As Integer
        Dim B() As Integer

        Decrypt = ""
        ReDim B(255)

        On Error GoTo Cleanup

        tx = S

        Tmp2 = 29
        Ki = 1
        KeySize = Len("LICENSE_KEY_PLACEHOLDER")

        For i = 1 To KeySize
            B(i) = Asc(VB.Mid("LICENSE_KEY_PLACEHOLDER", i, 1)) 'Create key array.
        Next i

        For i = 1 To Len(tx)
            A = Asc(Mid(tx, i, 1))
            Tmp1 = A Xor B(Ki) Xor Tmp2 Xor (i / 7) Mod 255
            Decrypt = Decrypt & Chr(Tmp1)
            Tmp2 = Tmp1
            Ki = Ki + 1
            If Ki > KeySize Then Ki = 1
        Next i
        ' Returning here skips the Cleanup label, which would otherwise clear the result.
        Return Decrypt
Cleanup:

        Decrypt = ""

    End Function

    ''' <summary>
    ''' Reads a value stored by the Visual Basic settings functions under the ZalbeNex application
    ''' and section, and returns Def when none is stored.
    ''' </summary>
    Public Function GetReg(ByRef Name As String, ByRef Def As String) As String

        GetReg = GetSetting("ZalbeNex", "ZalbeNex", Name, Def)

    End Function

    ''' <summary>
    ''' Handles exceptions thrown on the UI thread during Application.Run by showing the message and
    ''' logging it with its stack trace, so the application keeps running.
    ''' </summary>
    Public Sub Application_ThreadException(ByVal sender As Object, ByVal e As System.Threading.ThreadExceptionEventArgs)
        MsgBox("A fatal error has occured in the application. Unable to perform this action. For more details please see the event log. It is recommended that you restart your application. Error: " & e.Exception.Message)
        WriteEvent("Fatal Error: " & e.Exception.Message & " " & e.Exception.StackTrace)
    End Sub

    <STAThread()>
    Public Sub Main()
        ' Registered before Application.Run so that every UI-thread exception, from the first form
        ' on, reaches the handler.
        AddHandler Application.ThreadException, AddressOf Application_ThreadException

        Application.Run(New FmUpgrade)
    End Sub

    ''' <summary>
    ''' Writes S as an Error entry from the ElteTo Software source to the Application log, creating
    ''' the source first if it is missing; creating a source needs administrative rights, and any
    ''' failure is swallowed so that logging never raises an error of its own.
    ''' </summary>
    Public Sub WriteEvent(ByVal S As String)
        Try
            Dim EventLog1 As New EventLog
            If Not System.Diagnostics.EventLog.SourceExists("ElteTo Software") Then
                System.Diagnostics.EventLog.CreateEventSource("ElteTo Software", "Application")
            End If

            EventLog1.Log = "Application"
            EventLog.WriteEntry("ElteTo Software", S, EventLogEntryType.Error, 0)
        Catch
        End Try

    End Sub

    ''' <summary>
    ''' Moves every client, appointment staff link, hours row and owned appointment from
    ''' practitioner Source to Target, then deletes Source, all on the caller's transaction;
    ''' reassigning before the delete keeps rows from pointing at a removed practitioner.
    ''' </summary>
    Public Sub MergeUsers(ByVal Source As Short, ByVal Target As Short, ByRef DB As OleDbConnection, ByRef Trans As OleDbTransaction)
        Dim S As String
        Dim Comm As CADOCommand
        Comm = New CADOCommand(DB)
        Try
            S = "Update Client Set Practitioner_Code = " & Target.ToString & " where "
            S = S & "Practitioner_Code = " & Source.ToString
            Comm.Execute(S, Trans)
            S = "Update AppointmentStaff Set Practitioner_Code = " & Target.ToString & " where "
            S = S & "Practitioner_Code = " & Source.ToString
            Comm.Execute(S, Trans)
            S = "Update PractitionerHours Set PractitionerCode = " & Target.ToString & " where "
            S = S & "PractitionerCode = " & Source.ToString
            Comm.Execute(S, Trans)
            ' OwnerKey is compared as text, so the codes are quoted here, unlike the numeric
            ' columns above.
            S = "Update Appointments Set OwnerKey = '" & Target.ToString & "' where "
            S = S & "OwnerKey = '" & Source.ToString & "' "
            Comm.Execute(S, Trans)
            S = "Delete from Practitioner where Practitioner_Code = " & Source.ToString
            Comm.Execute(S, Trans)
        Catch E As Exception
            ' End stops the whole program at once, so nothing after this point runs and the caller
            ' never regains control.
            MsgBox("Unable to Merge Users. Error: " & E.Message)
            End
        End Try

    End Sub

    ''' <summary>
    ''' Writes each character as two uppercase hex digits, so "AB" gives "4142", the form HexBin
    ''' reads back; for codes above 255 only the last two digits are kept.
    ''' </summary>
    Public Function BinHex(ByRef BinStr As String) As String

        Dim i As Short
        Dim Ret As String

        Ret = ""

        For i = 1 To VB.Len(BinStr)
            Ret = Ret & Right("00" & Hex(VB.Asc(VB.Mid(BinStr, i, 1))), 2)
        Next i
        BinHex = Ret

    End Function

End Module
