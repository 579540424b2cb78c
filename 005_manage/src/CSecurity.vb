Imports System.Object
Imports System.Math
''' <summary>
''' Holds licence state decoded from a registration code: serial, module bits, version, expiry and
''' demo flag. It also holds the reversible cipher and hex helpers used for codes, passwords and
''' network counts.
''' </summary>
Public NotInheritable Class CSecurity
	Public Section As String
	Public Program As String
	Public Title As String
	Public OldTitle As String
	Public Demo As Boolean
	Public SerialNumber As String = ""
	''' <summary>
	''' 1/1/1900 marks a code with no expiry; Register shows neither expiry message for it.
	''' </summary>
	Public ExpireDate As Date = CDate("1/1/1900")
    Public Licenses As Short
	''' <summary>
	''' Filled from characters 6 through 14 of the decoded code, converted from that digit text to
	''' the number whose bits GetModule tests.
	''' </summary>
	Private Modules As Integer 'Long integer consisting of bits for each Module.
    ''' <summary>
    ''' Computed as 1 plus the three-bit number formed by module bits 28, 27 and 26.
    ''' </summary>
    Private Version As Short

    ''' <summary>
    ''' Reads the stored code under Title and Section, decodes it, and fills the serial, modules and
    ''' version before validating. A missing or invalid code opens the registration dialog, and End
    ''' closes the application if that dialog reports no registration.
    ''' </summary>
    Public Sub Init(ByVal S As String, ByVal T As String)
        Dim Result As String
        Section = S
        Title = T
        OldTitle = T
        Result = Decrypt(GetSetting(Title, Section, "SerialNumber", ""))
        If Result = "" Then
            If Register() = True Then Exit Sub Else End
        End If

        SerialNumber = GetSerial(Result)
        Modules = GetModules(Result)
        Version = GetVersion()
        If VerifyCode(Result) = False Then
            Dim M1, M2 As String
            M1 = "This demonstration copy of " & Title & " does not have a valid registration code. Please enter the correct code or contact "
            M2 = GetReg("Supplier", "ElteTo Systems, Inc.")
            M2 = M2 & " at "
            M2 = M2 & GetReg("SupplierPhone", "(800)555-0100")
            M2 = M2 & " to order."
            MsgBox(M1 & M2, MsgBoxStyle.OkOnly, Title)
            If Register() = True Then Exit Sub Else End
        End If
        Demo = GetDemo()
        Title = GetTitle()
        Program = GetProgram()
    End Sub

    ''' <summary>
    ''' The licence count is kept encoded in the description of ListCode 32, code 0. Its decoding
    ''' through DecryptNetwork compares against SerialNumber, so Init or Register must have set the
    ''' serial first.
    ''' </summary>
    Public Function GetLicenses() As Short
        Dim SQL As String
        Dim Ds As New CADORecordset
        SQL = "Select Description from ListCode where ListCode = 32 and Code = 0"
        Ds.Open(SQL, DB)
        Licenses = CShort(Security.DecryptNetwork(Ds.Fields(0).Value))
        GetLicenses = Licenses
        Ds.Close()
    End Function

    Public Function Register() As Boolean
        Dim f As FmSerial
        f = New FmSerial
        f.ShowDialog()
        Register = f.Register
    End Function
    ''' <summary>
    ''' S is hex text. It is converted to characters and decoded, and must give at least 15
    ''' characters: 5 of serial, 9 of module digits, then the expiry number. The expiry is checked
    ''' and announced before VerifyCode, and the code is saved to the setting and both ini files
    ''' only after VerifyCode passes.
    ''' </summary>
    Public Function Register(ByVal S As String) As Boolean
        Dim Result As String

        Result = Decrypt(HexBin(S))
        If Result = "" Or Len(Result) < 15 Then Return False
        SerialNumber = GetSerial(Result)
        ExpireDate = GetExpireDate(Result)
        ' A non-numeric expiry part yields a default Date, equal to Date.MinValue, which rejects
        ' the code.
        If ExpireDate = Date.MinValue Then Return False

        If ExpireDate <> CDate("1/1/1900") And Now > ExpireDate Then
            Dim M2, M4 As String
            M2 = "This demonstration copy of " & Title & " expired on " & Format(ExpireDate, "short date") & ". Contact "
            M4 = GetReg("Supplier", "ElteTo Systems, Inc.")
            M4 = M4 & " at "
            M4 = M4 & GetReg("SupplierPhone", "(800)555-0100")
            M4 = M4 & " to order."
            MsgBox(M2 & M4, MsgBoxStyle.OkOnly, Title)
            Return False
        ElseIf ExpireDate <> CDate("1/1/1900") And Now <= ExpireDate Then
            Dim M1, M3 As String
            M1 = "This demonstration copy of " & Title & " will expire on " & Format(ExpireDate, "short date") & ". Contact "
            M3 = GetReg("Supplier", "ElteTo Systems, Inc.")
            M3 = M3 & " at "
            M3 = M3 & GetReg("SupplierPhone", "(800)555-0100")
            M3 = M3 & " to order."
            MsgBox(M1 & M3, MsgBoxStyle.OkOnly, Title)
        End If
        Modules = GetModules(Result)
        Version = GetVersion()
        If VerifyCode(Result) = False Then Return False
        Demo = GetDemo()
        Title = GetTitle()
        Program = GetProgram()
        SetReg("SerialNumber", "(" & HexBin(S) & ")")
        Pic.SetIni("ElteTo", "SerialNumber", GetReg("DBMPath", "d:\project\v4net\") & "ElteTo.ini", "(" & HexBin(S) & ")")
        Pic.SetIni("ElteTo", "SerialNumber", System.Windows.Forms.Application.StartupPath & "\ElteTo.ini", "(" & HexBin(S) & ")")
        Return True
    End Function

    ''' <summary>
    ''' A code is valid only with a five-character serial, all later characters numeric, version 1
    ''' (bits 26 to 28 clear), module 22 set, and a serial other than the one rejected here.
    ''' </summary>
    Private Function VerifyCode(ByVal Result As String) As Boolean
        If Len(SerialNumber) <> 5 Then Return False
        If IsNumber(Right(Result, Len(Result) - 5)) = False Then Return False
        If Version <> 1 Then Return False
        If GetModule(22) = False Then Return False
        If SerialNumber.ToUpper() = "BBAHF" Then Return False
        Return True
    End Function

    ''' <summary>
    ''' Isolates bit M: masking with 2^M leaves 0 or 2^M, dividing gives 0 or 1, and that becomes
    ''' False or True. For Modules = 12 and M = 3, 12 And 8 = 8 and 8 / 8 = 1, so the result is
    ''' True.
    ''' </summary>
    Public Function GetModule(ByVal M As Short) As Boolean
        Dim L As Integer

        L = Modules And CLng(Math.Pow(2, M))
        L = L / Math.Pow(2, M)
        GetModule = L
    End Function

    ''' <summary>
    ''' Reads a string of 0 and 1 characters with the rightmost as the lowest bit, so "101" gives 4
    ''' + 0 + 1 = 5.
    ''' </summary>
    Private Function BinDec(ByRef BinStr As String) As Integer
        Dim L As Long
        Dim I As Short

        L = 0
        For I = Len(BinStr) To 1 Step -1
            L = L + Val(Mid(BinStr, I, 1)) * (2 ^ (Len(BinStr) - I))
        Next I
        BinDec = L

    End Function


    Private Function GetSerial(ByRef S As String) As String
        GetSerial = Left(S, 5)
    End Function

    Private Function GetExpireDate(ByVal S As String) As Date
        ' The expiry is the text from character 15 onward, read as an OLE Automation date number.
        If Not IsNumber(Right(S, Len(S) - 14)) Then Return New Date
        Return Date.FromOADate(CDbl(Right(S, Len(S) - 14)))
    End Function

    Private Function GetDemo() As Boolean
        ' Two fixed serial values mark a demo copy.
        If SerialNumber = "AAAAA" Or SerialNumber = "11111" Then GetDemo = True Else GetDemo = False
    End Function

    Private Function GetTitle() As String
        GetTitle = Title

    End Function

    Private Function GetProgram() As String
        GetProgram = "M"
    End Function

    Private Function GetModules(ByVal S As String) As String
        GetModules = Mid(S, 6, 9)
    End Function

    Private Function GetVersion() As Short
        Dim S As String
        S = IIf(GetModule(28), "1", "0")
        S = S + IIf(GetModule(27), "1", "0")
        S = S + IIf(GetModule(26), "1", "0")
        GetVersion = BinDec(S) + 1
    End Function

    Public Function DecryptPassword(ByVal S As String) As String
        DecryptPassword = Decrypt(S)
    End Function

    Public Function CryptPassword(ByVal S As String) As String
        CryptPassword = Crypt(S)
    End Function

    ''' <summary>
    ''' Inverse of Crypt. Each character is XORed with the repeating 16-character key, the previous
    ''' plaintext character (29 before the first) and a position term. Decrypt chains on the
    ''' recovered character O, as Crypt chains on its input CC, so the two stay in step. Enclosing
    ''' parentheses are stripped first, and empty input or any error gives an empty string.
    ''' </summary>
    Private Function Decrypt(ByVal S As String) As String
        Dim CC As Short
        Dim K As Short
        Dim L As Short
        Dim I As Short
        Dim O As Short
        Dim O_Save As Short
        Dim Skeleton(255) As Short

        Decrypt = ""
        Dim Temp As String
        Temp = S
        On Error GoTo Err

        S = ""
        'Encryption keyword
        If Temp = "" Then Exit Function
        If Left(Temp, 1) = "(" And Right(Temp, 1) = ")" Then
            Temp = Mid(Temp, 2, Len(Temp) - 2)
        Else
            Temp = Temp
        End If
        O_Save = 29
        I = 1
        K = Len("CRSTEYSYTVRRREWQ")
        For L = 1 To K
            Skeleton(L) = Asc(Mid("CRSTEYSYTVRRREWQ", L, 1))
        Next L

        'Decoding loop
        For L = 1 To Len(Temp)
            CC = Asc(Mid(Temp, L, 1))
            ' The position term is CInt of L / 7, rounded: positions 1 to 3 give 0, positions 4 to
            ' 10 give 1, and position 11 onward gives 2 or more.
            O = CC Xor Skeleton(I) Xor O_Save Xor CInt(L / 7 Mod 255)
            S = S & Chr(O)
            O_Save = O
            I = I + 1
            If I > K Then I = 1
        Next L
        Return S
Err:
        Return ""

    End Function

    Private Function Crypt(ByRef PlainText As String) As String
        Dim CC As Short
        Dim K As Short
        Dim L As Short
        Dim I As Short
        Dim O As Short
        Dim O_Save As Short
        Dim S As String = ""
        Dim CypherText As String
        Dim Skeleton(255) As Short
        Dim Temp As String

        Temp = PlainText

        'Encryption keyword
        O_Save = 29
        I = 1
        K = Len("CRSTEYSYTVRRREWQ")
        For L = 1 To K
            Skeleton(L) = Asc(Mid("CRSTEYSYTVRRREWQ", L, 1))
        Next L

        'Encryption loop
        For L = 1 To Len(Temp)
            CC = Asc(Mid(Temp, L, 1))
            O = CC Xor Skeleton(I) Xor O_Save Xor CLng(L / 7 Mod 255)
            S = S & Chr(O)
            ' Chaining on the plaintext character lets Decrypt rebuild the same sequence from its
            ' own output.
            O_Save = CC
            I = I + 1
            If I > K Then I = 1
        Next L
        CypherText = S
        Crypt = CypherText
    End Function

    ''' <summary>
    ''' Decoded text shorter than six characters is read directly as the number. Longer text must
    ''' start with the current serial followed by N, and the digits after that are the value;
    ''' otherwise the result is 0. An empty decoding also returns 0, the Short default.
    ''' </summary>
    Public Function DecryptNetwork(ByVal S As String) As Short
        Dim Temp As String
        Temp = Decrypt(HexBin(S))
        If Temp = "" Then
        ElseIf Len(Temp) < 6 Then
            DecryptNetwork = CInt(Temp)
        ElseIf Temp.Substring(0, 5) <> SerialNumber Then
            DecryptNetwork = 0
        ElseIf Temp.Substring(5, 1) <> "N" Then
            DecryptNetwork = 0
        Else
            DecryptNetwork = CInt(Temp.Substring(6))
        End If
    End Function

    ''' <summary>
    ''' Turns each pair of hex digits into one character. An odd digit count, such as three digits,
    ''' or a conversion error gives an empty string instead of a partial result.
    ''' </summary>
    Public Function HexBin(ByVal HexStr As String) As String
        Dim I As Short
        Dim BinStr As String

        BinStr = ""
        On Error GoTo MyErr
        For I = 1 To Len(HexStr) Step 2
            If I >= Len(HexStr) Then
                BinStr = ""
                Exit For
            Else
                BinStr = BinStr & Chr(CInt(Val("&H" & Mid(HexStr, I, 2))))
            End If
        Next I
        HexBin = BinStr
        Exit Function
MyErr:
        BinStr = ""
        HexBin = BinStr
    End Function
    Public Function BinHex(ByRef BinStr As String) As String
        Dim I As Short
        Dim HexStr As String

        HexStr = ""
        For I = 1 To Len(BinStr)
            ' Each byte is padded to two hex digits, so the output always has the even length
            ' HexBin needs.
            HexStr = HexStr & Right("00" + Hex(Asc(Mid(BinStr, I, 1))), 2)
        Next I
        BinHex = HexStr
    End Function
    '---------------------------------------------------
    'This function returns a SQL statement that can be used
    'to check if a Part has being granted access.

    Public Function GetSQLModule() As String
        ' Builds an OR list over modules 0 to 19 of the shared Security object. For example,
        ' modules 0 and 3 give "Module0=true or Module3=true ", and the Left call removes the
        ' trailing "or ".
        Dim TempSQL As String
		TempSQL = ""
		Dim MyModule As Short
		For MyModule = 0 To 19
			If Security.GetModule(MyModule) Then TempSQL = TempSQL & "Module" & Trim(CStr(MyModule)) & "=true or "
		Next MyModule
		TempSQL = Left(TempSQL, Len(TempSQL) - 3)
		Return TempSQL
	End Function

	''' <summary>
	''' Same bit test as GetModule, applied to a supplied key.
	''' </summary>
	Private Function GetMod(ByVal Key As Long, ByVal M As Integer) As Boolean
        Dim L As Long
        L = Key And CLng(Math.Pow(2, M))
        L = L / Math.Pow(2, M)
        GetMod = L
    End Function
    '-------------------------------------------------------------

    Public Function GetNetworkCopies() As Short

        ' Uses the first ManageNetwork row whose WSFlag is false, and returns 1 if there is none.
        ' A decoded code of exactly four digits is the count. A code of seven or more characters
        ' is read from its seventh character on, when numeric. Any other code counts as 1.
        Dim DsWSQuantity As New CADORecordset
		Dim PinNumber As String
		Dim SQL As String
		SQL = "Select NetworkCode from ManageNetwork where WSFlag = False"
		DsWSQuantity.Open(SQL, DB)
		If DsWSQuantity.EOF Then
			GetNetworkCopies = 1
			Exit Function
		End If


		PinNumber = DecryptPassword(HexBin(DsWSQuantity.Fields("NetworkCode").Value))

		DsWSQuantity.Close()
		If PinNumber.Length = 4 And IsNumber(PinNumber) = True Then
			Return CInt(PinNumber)
		Else
			If PinNumber.Length < 7 Then
				Return 1
			Else
				If IsNumber(PinNumber.Substring(6)) = False Then
					Return 1
				Else
					Return CInt(PinNumber.Substring(6))
				End If
			End If
		End If
	End Function
End Class
