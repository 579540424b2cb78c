' Shared helpers for the program: a comparer that orders CNut items by NutOrder, managed INI-file
' routines with kernel32's names and signatures, window helpers where FindWindow never finds a
' window, user32 declarations for messaging and focus, and string, number, date and measurement
' conversions. Both INI routines use the same line format: a trimmed "[Section]" header followed
' by "Key=Value" lines, with names matched case-insensitively, so a value written by
' WritePrivateProfileString is read back by GetPrivateProfileString. HexBin and BinHex undo each
' other at two hex digits per character. IsNumber is the character check that FormatPhone,
' ValidateNumberField and FeetToInches build on.
Imports System.Runtime.InteropServices
Imports Microsoft.VisualBasic
Public Class CSortNut
    Implements IComparer
    ''' <summary>
    ''' Sorts by NutOrder ascending; both arguments must be CNut, since CType throws for any other
    ''' type.
    ''' </summary>
    Public Function Compare(ByVal x As Object, ByVal y As Object) As Integer Implements IComparer.Compare
        Dim A As CNut
        Dim B As CNut
        A = CType(x, CNut)
        B = CType(y, CNut)
        Return A.NutOrder.CompareTo(B.NutOrder)
    End Function
End Class
Module Common
    ''' <summary>
    ''' Fields follow the Win32 COPYDATASTRUCT order (a caller value, a byte count, then a pointer
    ''' to those bytes), and SendMessage's ByRef marshaling depends on that order.
    ''' </summary>
    Public Structure CopyData
        Dim dwData As IntPtr
        Dim cbData As Integer
        Dim lpData As IntPtr
    End Structure
    ''' <summary>
    ''' Managed body of kernel32's GetPrivateProfileStringA (no Windows DLL under Mono): copies Key of
    ''' [Section] from the INI file into lpReturnedString (at most nSize - 1 characters), or lpDefault
    ''' when the file, section or key is missing, and returns the length copied.
    ''' </summary>
    Public Function GetPrivateProfileString(ByVal lpApplicationName As String, ByVal lpKeyName As String, ByVal lpDefault As String, ByVal lpReturnedString As System.Text.StringBuilder, ByVal nSize As Int32, ByVal lpFileName As String) As Int32
        Dim Value As String = lpDefault
        Dim InSection As Boolean = False
        If IO.File.Exists(lpFileName) Then
            ' The first matching key wins. A repeated section header turns InSection back on, so
            ' keys in a second copy of the section are still searched.
            For Each L As String In IO.File.ReadAllLines(lpFileName)
                L = L.Trim()
                If L.StartsWith("[") Then
                    ' Trim strips every leading and trailing bracket, so "[[Main]]" also matches
                    ' "Main".
                    InSection = String.Equals(L.Trim("["c, "]"c), lpApplicationName, StringComparison.OrdinalIgnoreCase)
                ElseIf InSection AndAlso L.IndexOf("="c) > 0 AndAlso String.Equals(L.Substring(0, L.IndexOf("="c)).Trim(), lpKeyName, StringComparison.OrdinalIgnoreCase) Then
                    Value = L.Substring(L.IndexOf("="c) + 1).Trim()
                    Exit For
                End If
            Next
        End If
        ' Keeps room for a terminator as the Win32 call does; with nSize 5 and value "abcdefg" the
        ' buffer gets "abcd" and 4 is returned.
        If Value.Length > nSize - 1 Then Value = Value.Substring(0, nSize - 1)
        lpReturnedString.Length = 0
        lpReturnedString.Append(Value)
        Return Value.Length
    End Function
    ''' <summary>
    ''' Managed body of kernel32's WritePrivateProfileStringA: sets Key=Value in [Section] of the INI
    ''' file, adding the section, key or file as needed. Returns 0 when the file can't be written.
    ''' </summary>
    Public Function WritePrivateProfileString(ByVal lpApplicationName As String, ByVal lpKeyName As String, ByVal lpString As String, ByVal lpFileName As String) As Integer
        Dim Lines As New List(Of String)
        Dim I As Integer
        Try
            If IO.File.Exists(lpFileName) Then Lines.AddRange(IO.File.ReadAllLines(lpFileName))
            ' Headers are compared as the whole trimmed line, so only the first exact "[Section]"
            ' line is used.
            I = Lines.FindIndex(Function(L) String.Equals(L.Trim(), "[" & lpApplicationName & "]", StringComparison.OrdinalIgnoreCase))
            If I < 0 Then
                Lines.Add("[" & lpApplicationName & "]")
                I = Lines.Count - 1
            End If
            I += 1
            Do While I < Lines.Count AndAlso Not Lines(I).Trim().StartsWith("[")
                If Lines(I).IndexOf("="c) > 0 AndAlso String.Equals(Lines(I).Substring(0, Lines(I).IndexOf("="c)).Trim(), lpKeyName, StringComparison.OrdinalIgnoreCase) Then
                    Lines.RemoveAt(I)
                    Exit Do
                End If
                I += 1
            Loop
            ' Example: ["[A]","x=1","[B]"] with key y=2 stops at "[B]" (index 2) and becomes
            ' ["[A]","x=1","y=2","[B]"]; an existing key is replaced in place.
            Lines.Insert(I, lpKeyName & "=" & lpString)
            IO.File.WriteAllLines(lpFileName, Lines.ToArray())
        Catch
            Return 0
        End Try
        Return 1
    End Function
    ''' <summary>
    ''' Managed body of user32's FindWindowA: another program's window can't be looked up off
    ''' Windows, so none is found and LaunchApp starts the program instead.
    ''' </summary>
    Public Function FindWindow(ByVal lpClassWindow As String, ByVal lpWindowName As String) As IntPtr
        Return IntPtr.Zero
    End Function
    ''' <summary>
    ''' Auto picks the ANSI or Unicode entry point, and ByRef lParam passes a pointer to the
    ''' CopyData structure, which WM_COPYDATA expects.
    ''' </summary>
    Public Declare Auto Function SendMessage Lib "user32" (ByVal hWnd As IntPtr, ByVal Msg As Integer, ByVal wParam As IntPtr, ByRef lParam As CopyData) As Boolean
    ''' <summary>
    ''' Managed body of user32's IsWindow: a handle FindWindow found (none off Windows).
    ''' </summary>
    Public Function IsWindow(ByVal hWnd As IntPtr) As Boolean
        Return hWnd <> IntPtr.Zero
    End Function
    Public Declare Function SetForegroundWindow Lib "user32" (ByVal hWnd As IntPtr) As Boolean
    Public Declare Function IsIconic Lib "user32" (ByVal hWnd As IntPtr) As Boolean
    Public Declare Function ShowWindow Lib "user32" (ByVal hWnd As IntPtr, ByVal nCmdShow As Integer) As Long
    Public Declare Function GetDesktopWindow Lib "user32" () As IntPtr
    Public Declare Function WSetFocus Lib "user32" Alias "SetFocus" (ByVal hWnd As IntPtr) As IntPtr
    Public Const SW_RESTORE As Integer = 9
    Public Const WM_COPYDATA As Integer = 74
    ''' <summary>
    ''' Each pair of hex digits becomes one character, so "4142" gives "AB". An odd final digit is
    ''' read alone, and Val gives 0 for a pair that is not hex.
    ''' </summary>
    Public Function HexBin(ByRef HexStr As String) As String
        Dim bin As String
        bin = ""
        Dim I As Short
        For I = 1 To Len(HexStr) Step 2
            bin &= Chr(Val("&H" & Mid(HexStr, I, 2)))
        Next
        HexBin = bin
    End Function
    ''' <summary>
    ''' Tests bit M of Key, so Key 5 (binary 101) with M 2 gives 5 And 4 = 4, 4 / 4 = 1, which is
    ''' True; with M 1 it gives 0, which is False.
    ''' </summary>
    Public Function GetMod(ByRef Key As Integer, ByRef M As Short) As Boolean
        Dim H As Integer
        H = Key And 2 ^ M
        H = H / 2 ^ M
        Return H
    End Function
    ''' <summary>
    ''' The first character is the least significant bit, so "110" gives 1 + 2 + 0 = 3. Non-digit
    ''' characters count as 0.
    ''' </summary>
    Public Function BinDec(ByRef BinStr As String) As Integer
        Dim I As Short
        Dim DecStr As Integer
        DecStr = 0
        For I = 1 To Len(BinStr)
            DecStr = DecStr + Val(Mid(BinStr, I, 1)) * (2 ^ (I - 1))
        Next
        Return DecStr
    End Function
    ''' <summary>
    ''' Each character's code becomes two uppercase hex digits, with Right padding short codes, so
    ''' "AB" gives "4142".
    ''' </summary>
    Public Function BinHex(ByRef BinStr As String) As String
        Dim I As Short
        Dim HexStr As String
        HexStr = ""
        For I = 1 To Len(BinStr)
            HexStr += Right("00" + Hex(Asc(Mid(BinStr, I, 1))), 2)
        Next
        Return HexStr
    End Function
    ''' <summary>
    ''' With SQuote each double quote becomes a single quote. Otherwise double and single quotes and
    ''' square brackets are removed and "#" becomes "Number ", so a"b#[c]' gives "abNumber c".
    ''' </summary>
    Public Function DeQuote(ByRef S As String, Optional ByRef SQuote As Boolean = False) As String
        Dim s1 As String
        Dim I As Short
        If IsDBNull(S) Then Return ""
        s1 = S
        I = 1
        I = InStr(I, s1, Chr(34))
        Do While I <> 0
            If SQuote Then
                s1 = Left(s1, I - 1) & Chr(39) & Right(s1, Len(s1) - I)
            Else
                s1 = Left(s1, I - 1) & Right(s1, Len(s1) - I)
            End If
            I = InStr(I, s1, Chr(34))
        Loop
        If SQuote = False Then
            I = 1
            I = InStr(I, s1, Chr(39))
            Do While I <> 0
                s1 = Left(s1, I - 1) & Right(s1, Len(s1) - I)
                I = InStr(I, s1, Chr(39))
            Loop
            I = 1
            I = InStr(I, s1, Chr(35))
            Do While I <> 0
                s1 = Left(s1, I - 1) & "Number " & Right(s1, Len(s1) - I)
                I = InStr(I, s1, Chr(35))
            Loop
            I = 1
            I = InStr(I, s1, Chr(91))
            Do While I <> 0
                s1 = Left(s1, I - 1) & Right(s1, Len(s1) - I)
                I = InStr(I, s1, Chr(91))
            Loop
            I = 1
            I = InStr(I, s1, Chr(93))
            Do While I <> 0
                s1 = Left(s1, I - 1) & Right(s1, Len(s1) - I)
                I = InStr(I, s1, Chr(93))
            Loop
        End If
        Return s1
    End Function
    ''' <summary>
    ''' Only characters IsNumber accepts one at a time are kept: digits, and also "-". So
    ''' "5551234567" gives "(555)123-4567", "5551234" gives "555-1234", but "555-1234" keeps 8
    ''' characters and comes back unchanged.
    ''' </summary>
    Public Function FormatPhone(ByRef S As String) As String
        Dim formatted As String
        Dim I As Short
        formatted = ""
        For I = 1 To Len(S)
            If IsNumber(Mid(S, I, 1)) Then
                formatted = formatted & Mid(S, I, 1)
            End If
        Next
        If Len(formatted) = 7 Then
            formatted = Left(formatted, 3) & "-" & Right(formatted, 4)
        ElseIf Len(formatted) = 10 Then
            formatted = "(" & Left(formatted, 3) & ")" & Mid(formatted, 4, 3) & "-" & Right(formatted, 4)
        Else
            formatted = S
        End If
        Return formatted
    End Function
    Public Function ValidEmail(ByRef S As String) As Boolean
        If InStr(1, S, "@") < 2 Or Len(S) < 5 Or InStr(1, S, "@") > Len(S) - 2 Then
            Return False
        Else
            Return True
        End If
    End Function
    Public Function Age(ByRef BDate As Date) As Short
        ' DateDiff by year counts calendar years crossed, so one is taken off while this year's
        ' birthday is still ahead. On the birthday itself the full age counts.
        Age = DateDiff(DateInterval.Year, BDate, Now)
        If Today < DateSerial(Year(Now), Month(BDate), Day(BDate)) Then Age = Age - 1
    End Function
    ''' <summary>
    ''' The bounds are inclusive. IsNumber rejects forms such as "1e3" first, and TryParse then
    ''' rejects ones it lets through, such as "1-2".
    ''' </summary>
    Public Function ValidateNumberField(ByRef F As String, ByRef Min As Short, ByRef Max As Short) As Boolean
        If Not IsNumber(F) Then Return False
        Dim V As Double
        If Not Double.TryParse(F, V) Then Return False
        ' A decimal is rounded, so "2.6" is compared as 3.
        If Math.Round(V) < Min Then Return False
        If Math.Round(V) > Max Then Return False
        Return True
    End Function
    Public Function GetIdealWeight(ByRef Height As Double, ByRef Unit As String, ByRef Gender As String) As Short
        Dim W As Double
        ' Scans from the first record until Description equals Unit, then multiplies by that
        ' record's Conversion.
        DsMeasure.MoveFirst()
        Do While DsMeasure.Fields("Description").Value <> Unit
            DsMeasure.MoveNext()
        Loop
        W = Height * DsMeasure.Fields("Conversion").Value
        ' Each unit above 60 adds 6 for "Male" and 5 otherwise, with 60 or less floored to 0; a
        ' converted height of 70 gives 166 or 150.
        W = W - 60
        If W < 0 Then W = 0
        If Gender = "Male" Then
            W = 106 + (W * 6)
        Else
            W = 100 + (W * 5)
        End If
        Return CShort(W)
    End Function
    Public Function RoundUp(ByVal inVal As Double) As Double
        ' Strip the decimal part of the number.
        RoundUp = Int(inVal)
        ' If the we didn't round down (order of arguments 
        ' in the expression below is important!) then add 1.
        If RoundUp <> inVal Then RoundUp = RoundUp + 1
    End Function
    ''' <summary>
    ''' S is ByRef, so the caller's string is also trimmed and loses a trailing inch mark. Text
    ''' before the first "'" is feet and text after it is inches: 5'10" gives "70". Any part that
    ''' fails IsNumber, including an empty inch part as in "6'", returns the text unchanged.
    ''' </summary>
    Public Function FeetToInches(ByRef S As String) As String
        Dim FInches As Short
        Dim Feet As String
        Dim Inches As Short
        S = Trim(S)
        If Right(S, 1) = Chr(34) Then S = Left(S, Len(S) - 1)
        If InStr(1, S, "'") > 0 Then
            Feet = Left(S, InStr(1, S, "'") - 1)
            If IsNumber(Feet) Then FInches = CShort(Feet) Else Return S
            Feet = Right(S, Len(S) - InStr(1, S, "'"))
            If IsNumber(Feet) Then Inches = CShort(Feet) Else Return S
            Return CStr(FInches * 12 + Inches)
        Else
            Return S
        End If
    End Function
    ''' <summary>
    ''' "12.5" and "-" pass; "1e3", "" and "1.2.3" fail. In comma locales only repeated commas are
    ''' rejected, so "1.000,5" passes.
    ''' </summary>
    Public Function IsNumber(ByVal Value As String) As Boolean
        If Value Is Nothing OrElse IsDBNull(Value) Then Return False

        Dim strValue As String = Value

        ' Here’s the neat VB way — replacing the type library function 
        ' IsNumeric() (which incorrectly recognizes "1e3" as a number, 
        ' but not "0,5" in Europe (where the decimal separator is ","))
        ' with this Like expression:

        If System.Globalization.CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator = "," Then
            ' Using the locale setting using comma as decimal separator
            Return (Not strValue Like "*[!0-9.,-]*") And (Not strValue Like "*,*,*") And Len(strValue) > 0 And strValue <> "," And strValue <> "."
        Else
            ' Using the US locale setting using point as decimal separator
            Return (Not strValue Like "*[!0-9.-]*") And (Not strValue Like "*.*.*") And Len(strValue) > 0 And strValue <> "."
        End If
    End Function
    Public Function NumtoFrac(ByVal N As Double) As String
        ' Rounding to 4 places lets repeating decimals such as 0.33333 land on the listed cases.
        N = Math.Round(N, 4)
        Dim W As Short
        Dim Fr As String
        ' A value of exactly 1 is not split, so it reaches Case Else and comes back as "1".
        If N > 1 Then
            W = Int(N)
            Fr = CInt(W) & " "
            N = N - W
        Else
            Fr = ""
        End If
        ' Comparing as Single absorbs tiny errors left by subtracting the whole part; 2.75 gives
        ' "2 3/4".
        Select Case CSng(N)
            Case CSng(0.0625)
                Return Fr & "1/16"
            Case CSng(0.125)
                Return Fr & "1/8"
            Case CSng(0.1667), CSng(0.1666)
                Return Fr & "1/6"
            Case CSng(0.1875)
                Return Fr & "3/16"
            Case CSng(0.2)
                Return Fr & "1/5"
            Case CSng(0.25)
                Return Fr & "1/4"
            Case CSng(0.3125)
                Return Fr & "5/16"
            Case CSng(0.3333), CSng(0.333), CSng(0.33)
                Return Fr & "1/3"
            Case CSng(0.375)
                Return Fr & "3/8"
            Case CSng(0.4375)
                Return Fr & "7/16"
            Case CSng(0.5)
                Return Fr & "1/2"
            Case CSng(0.5625)
                Return Fr & "9/16"
            Case CSng(0.6)
                Return Fr & "3/5"
            Case CSng(0.625)
                Return Fr & "5/8"
            Case CSng(0.6667), CSng(0.6666), CSng(0.666), CSng(0.66)
                Return Fr & "2/3"
            Case CSng(0.6875)
                Return Fr & "11/16"
            Case CSng(0.75)
                Return Fr & "3/4"
            Case CSng(0.8)
                Return Fr & "4/5"
            Case CSng(0.8125)
                Return Fr & "13/16"
            Case CSng(0.8333)
                Return Fr & "5/6"
            Case CSng(0.875)
                Return Fr & "7/8"
            Case CSng(0.9375)
                Return Fr & "15/16"
            Case Else
                ' W + N rebuilds the rounded number, so an unlisted fraction returns as decimal
                ' text, for example 0.3 gives "0.3".
                Return W + N
        End Select
    End Function
End Module
