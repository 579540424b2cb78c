Option Strict Off
Option Explicit On
Public NotInheritable Class CSecurity

    ' CSecurity.cls - Encrypted Serial# Class
    '
    ' This class contains a set of methods for dealing
    ' with encrypted serial numbers.  In particular
    ' it provides methods for:
    ' (1) Registering a new Serial Number
    ' (2) Decrypting the current serial number into identifiable
    '     information such as the owning company, the expiration
    '     date (if any), and the modules purchased.

    Public Section As String
    Public Title, OldTitle As String 'The title portion of the window caption text 
    ' (i.e. for "Product - Location", the Title property would contain "Product"
    Public Demo As Boolean
    Public SerialNumber As String = ""
    Public ExpireDate As Date = CDate("1/1/1900")
    Public Licenses As Short
    Public IsAdmin As Boolean = False
    Public Practitioner As String
    Public PractitionerCode As Long
    Public LanguageCode As Long = 0

    Private Modules As Integer 'A bitmapped integer indicating the modules purchased.
    Private MealModules As Integer 'A bitmapped long indicating the meal plans purchased (up to 32)
    Private Version As Short 'The version of the product
    Public Sub Init(ByVal S As String, ByVal T As String)
        ' This method shall prepare the class once
        ' it has been initialized with the current
        ' serial number for the program.  It decrypts
        ' and puts the serial number into usable form.
        ' It also prompts the user to reregister if
        ' the number is not valid.

        Dim Temp, Temp2, Tag, Tag2 As String
        Dim Answer As Boolean

        Section = S
        Title = T
        OldTitle = Title
        Temp = GetSetting(Title, Section, "SerialNumber", "")
        Temp = Decrypt(Temp)

        ' If there is no registry entry, , then ask
        ' the user to enter a serial number
        If Temp = vbNullString Then
            Answer = Register()
            If Answer Then
                Exit Sub
            Else
                EndApp()
            End If
        End If

        ' If the checksum does not verify, then display
        ' a warning message and prompt the user to get
        ' the correct serial

        SerialNumber = GetSerial(Temp)
        Modules = GetModules(Temp)
        MealModules = GetMealModules()
        Version = GetVersion()
        If Not VerifyCode(Temp) Then
            Tag = "Supplier"
            Tag2 = "SupplierPhone"
            Temp2 = "This demonstration copy of " & Title & " does not have a " & _
                "valid registration code. Please enter the correct code or contact " & _
                 GetReg(Tag, "ElteTo Systems, Inc.") & " at " & GetReg(Tag2, "(800)555-0100") & " to order."
            MsgBox(Temp2, 0, Title)
            Answer = Register()
            If Answer Then
                Exit Sub
            Else
                EndApp()
            End If
        End If

        ' If the serial number is either "11111" or "AAAAA"
        ' then set the demo flag to true.  This provides a way
        ' for serial numbers and timeouts to be disabled
        ' for demo purposes.  These special serial numbers
        ' must also include a valid code.

        Demo = GetDemo()
        Title = GetTitle()

    End Sub

    ''' <summary>
    ''' Ends the program when Init finds no valid registration and the user does not register:
    ''' closes the database and stops.
    ''' </summary>
    Public Sub EndApp()
        If DB.State <> ConnectionState.Closed Then DB.Close()
        End
    End Sub

    Public Function GetLicenses() As Short
        Dim SQL As String
        Dim r As New CADORecordset

        SQL = "Select Description from ListCode where ListCode = 32 and Code = 0"
        r.Open(SQL, DB)
        Licenses = DecryptNetwork(r.Fields(0).Value)
        GetLicenses = Licenses
        r.Close()

    End Function

    Public Function Register() As Boolean
        Dim F As New FmSerial

        F.ShowDialog()
        Register = F.Register

    End Function

    Public Function Register(ByVal S As String) As Boolean ' Decrypts HexBin code
        ' This method shall accept an input string S
        ' containing a registration code.  It shall
        ' begin by verifying that the code is valid.
        ' If it is valid, it shall place the new
        ' code (in encrypted form) into the Win.Ini file.
        ' returns true if successfully confirmed.

        Dim Temp As String
        Dim Demo As Boolean
        Dim F As FmNewPract

        Demo = GetDemo()
        Temp = Decrypt(HexBin(S))

        ' Make the code is not valid
        ' code, exit after displaying
        ' non-valid code message
        If Temp = vbNullString Or Len(Temp) < 15 Then
            Register = False
            Exit Function
        End If

        SerialNumber = GetSerial(Temp)
        ExpireDate = GetExpireDate(Temp)

        If ExpireDate = Nothing Then
            Register = False
            Exit Function
        End If

        ' Test to see if the serial number has expired.  If it
        ' has expired, then display an error message and
        ' refuse the code.
        If ExpireDate <> CDate("1/1/1900") And Now > ExpireDate Then
            MsgBox("This demonstration copy of " & Title & " expired on " _
                & Format(ExpireDate, "short date") & ". Contact " & GetReg("Supplier", "ElteTo Systems, Inc.") & " at " & GetReg("SupplierPhone", "(800)555-0100") & " to order.", 0, Title)
            Register = False
            Exit Function
        ElseIf ExpireDate <> CDate("1/1/1900") And Now <= CDate(ExpireDate) Then
            MsgBox("This demonstration copy of " & Title & " will expire on " _
                & Format(ExpireDate, "short date") & ". Contact " & GetReg("Supplier", "ElteTo Systems, Inc.") & " at " & GetReg("SupplierPhone", "(800)555-0100") & " to order.", 0, Title)
        End If

        ' If the checksum does not verify, then display
        ' a warning message and prompt the user to get
        ' the correct serial
        Modules = GetModules(Temp)
        Version = GetVersion()
        If Not VerifyCode(Temp) Then
            Register = False
        Else
            Me.Demo = GetDemo()
            Title = GetTitle()

            SetReg("SerialNumber", "(" & HexBin(S) & ")")
            SetIni("ElteTo", "SerialNumber", GetReg("DBMPath", "d:\project\v4net\") & "ElteTo.ini", "(" & HexBin(S) & ")")
            SetIni("ElteTo", "SerialNumber", Application.StartupPath & "\ElteTo.ini", "(" & HexBin(S) & ")")

            If Demo Then
                If Not Upgrade() Then
                    F = New FmNewPract
                    F.PractitionerCode = -99
                    F.ShowDialog()
                End If
            End If
            Register = True

        End If

    End Function
    Public Function RegisterFunctional(ByVal Code As String) As Boolean 'Decrypts HextBin code
        Dim Temp, Sn As String

        Sn = ""
        Temp = Decrypt(HexBin(Code))

        ' Make the code is not valid
        ' code, exit after displaying
        ' non-valid code message

        If Temp = vbNullString Or Temp.Length < 15 Then
            RegisterFunctional = False
            Exit Function
        End If

        If Temp.Substring(0, 5) <> SerialNumber Then
            RegisterFunctional = False
            Exit Function
        End If

        ' If the checksum does not verify, then display
        ' a warning message and prompt the user to get
        ' the correct serial
        If Not VerifyCode(Temp) Then
            RegisterFunctional = False
        Else
            Modules = GetModules(Temp)
            If Not IsFunctional() Then
                RegisterFunctional = False
                Exit Function
            End If
            Demo = GetDemo()
            Title = GetTitle()

            SetReg("SerialNumber", "(" & HexBin(Code) & ")")
            SetIni("ElteTo", "SerialNumber", GetReg("DBMPath", "d:\project\v4net\") & "ElteTo.ini", "(" & HexBin(Code) & ")")
            SetIni("ElteTo", "SerialNumber", Application.StartupPath & "\ElteTo.ini", "(" & HexBin(Code) & ")")
            RegisterFunctional = True

        End If

    End Function

    Public Function RegisterMealPlans(ByVal Code As String) As Boolean 'Decrypts HexBin code
        Dim I As Short
        Dim TempStr As String
        Dim BinStr, Temp, EncryptedCode, PlainCode As String

        BinStr = ""
        Temp = Decrypt(HexBin(Code))

        ' Make sure the code is long enough
        If Temp = vbNullString Or Temp.Length < 10 Then
            RegisterMealPlans = False
            Exit Function
        End If

        ' The code must belong to the current serial number
        If Temp.Substring(0, 5) <> SerialNumber Then
            RegisterMealPlans = False
            Exit Function
        End If

        ' Combine the meal plans already purchased with the new ones
        TempStr = Temp.Substring(5)
        For I = 0 To 22
            If GetMealModule(I) Or GetMod(CLng(TempStr), I) Then
                BinStr = "1" & BinStr
            Else
                BinStr = "0" & BinStr
            End If
        Next I

        PlainCode = SerialNumber & Right("0000000" & CStr(BinDec(BinStr)), 7)
        EncryptedCode = Crypt(PlainCode)
        SetReg("SerialMealPlan", "(" & EncryptedCode & ")")
        SetIni("Maker", "SerialMealPlan", My.Application.Info.DirectoryPath & "\ElteTo.ini", "(" & EncryptedCode & ")")
        RegisterMealPlans = True

    End Function

    ' Update: 8/7/2003 to include other version 2 titles
    Private Function VerifyOldVersion(ByVal S As String) As Boolean

        Dim Code As String

        If Title = "Nutrition Maker Plus V3" Then
            Code = GetSetting("Nutrition Maker Plus", "FitnessMaker", "Serial", "")
        ElseIf Title = "Nutrition Maker Focus V3" Then
            Code = GetSetting("Nutrition Maker Focus", "FitnessMaker", "Serial", "")
        ElseIf Title = "Fitness Maker Professional V3" Then
            Code = GetSetting("Fitness Maker Professional", "FitnessMaker", "Serial", "")
        ElseIf Title = "Max Meal Plans Premium V3" Then
            Code = GetSetting("Max Meal Plans Premium", "FitnessMaker", "Serial", "")
        ElseIf Title = "Nutrition Maker V3" Then
            Code = GetSetting("Nutrition Maker", "FitnessMaker", "Serial", "")
        ElseIf Title = "Total PT Fitness Assessment V3" Then
            Code = GetSetting("OBVETRAAssessment", "FitnessMaker", "Serial", "")
        ElseIf Title = "Total PT Fitness Nutrition V3" Then
            Code = GetSetting("OBVETRANutrition", "FitnessMaker", "Serial", "")
        ElseIf Title = "Total PT Fitness Nutrition/Assessment V3" Then
            Code = GetSetting("OBVETRABoth", "FitnessMaker", "Serial", "")
        ElseIf Title = "Nutrition Maker Desktop V3" Then
            Code = GetSetting("NMDesktop", "FitnessMaker", "Serial", "")
        Else
            Code = GetSetting("Fitness Maker", "FitnessMaker", "Serial", "")
        End If
        Code = Decrypt(Code)
        If Code.Length < 4 Then
            VerifyOldVersion = False
            Exit Function
        End If
        Code = Code.Substring(0, 4)

        If ("A" & Code) <> S Then
            VerifyOldVersion = False
        Else
            VerifyOldVersion = True
        End If

    End Function

    Private Function VerifyCode(ByVal Result As String) As Boolean ' Result is EncryptHexCode:
        ' Tests two aspects of the validity of an
        ' encrypted serial.  The first is a checksum
        ' test, and the second is an encrypted comparison
        ' of the serial number with a list of "bad" numbers.
        ' This is designed to prevent the user from trying
        ' to code in a bogus number after having discovered
        ' the installation path of the software.
        ' Returns true if the code checks out.

        If Len(SerialNumber) <> 5 Then
            VerifyCode = False
            Exit Function
        End If

        If Not IsNumber(Right(Result, Len(Result) - 5)) Then
            VerifyCode = False
            Exit Function
        End If

        If Version <> 3 Then
            VerifyCode = False
            Exit Function
        End If


        If Not (GetModule(15) Or GetModule(17) Or GetModule(18)) Then
            VerifyCode = False

            Exit Function
        End If

        If GetModule(14) Then
            ' New way of registering version Version 2 serial numbers
            If Not VerifyOldVersion(SerialNumber) Then
                VerifyCode = False
                Exit Function
            End If
        End If
        ' Check the serial number to make sure that it is not on the bad list
        If SerialNumber.ToUpper = "BAAPZ" Or SerialNumber.ToUpper = "BAAS3" Or SerialNumber.ToUpper = "BAAPZ" Then
            VerifyCode = False
            Exit Function
        End If
        VerifyCode = True

    End Function

    Public Function GetMealModules() As String
        Dim Code, TempStr As String

        Code = GetIni("Maker", "SerialMealPlan", My.Application.Info.DirectoryPath & "\ElteTo.ini")
        If Code = "" Then Code = Trim(GetSetting(Title, Section, "SerialMealPlan", ""))
        Code = Decrypt(Code)
        If Code = vbNullString Or Code.Length < 10 Then
            GetMealModules = 0
            Exit Function
        End If
        TempStr = Code.Substring(5)
        GetMealModules = TempStr

    End Function
    Public Function GetMealModule(ByRef M As Short) As Boolean
        Dim X As Integer
        X = MealModules And 2 ^ M
        X = X / (2 ^ M)
        GetMealModule = X
    End Function


    Public Function GetMealModulesList() As String
        Dim TempStr As String
        Dim I As Short
        TempStr = "0, "
        For I = 0 To 23
            If GetMealModule(I) Then TempStr = TempStr & I + 1 & ", "
        Next I
        TempStr = TempStr.Substring(0, TempStr.Length - 2)
        GetMealModulesList = TempStr
    End Function

    Public Function GetModule(ByVal M As Short) As Boolean
        ' This method will return true if the given module
        ' has been purchased, otherwise it returns false. It
        ' does this by inspecting the (i+1)th bit of the
        ' Modules variable, where the serial number is expressed
        ' as a binary number.  Bits are numbered from the right
        ' begining with 0.  In other words, the 4th bit is tested
        ' by entering 3.  Bytes 0 through 19 are used for module
        ' purchases.
        Dim X As Integer

        X = Modules And 2 ^ M
        X = X / (2 ^ M)

        GetModule = X

    End Function


    Private Function BinDec(ByRef BinStr As String) As Integer
        ' This method shall accept a string containing
        ' a binary number (BinStr) and shall return the
        ' decimal equivelent. Fractional values will
        ' be truncated.  No error checking is done.

        Dim DecNum As Long
        Dim Position As Short

        DecNum = 0
        For Position = Len(BinStr) To 1 Step -1
            DecNum = DecNum + Val(Mid(BinStr, Position, 1)) * 2 ^ (Len(BinStr) - Position)
        Next Position
        BinDec = DecNum

    End Function


    Private Function GetSerial(ByRef S As String) As String
        ' This method returns the first five digits
        ' of the encrypted user supplied code.

        GetSerial = Left(S, 5)

    End Function

    Private Function GetExpireDate(ByVal S As String) As Date
        ' This method returns the expiration date
        ' portion of the users code (characters 15-
        ' end of the string, or Nothing if the
        ' date is not present in the code.

        If IsNumber(Right(S, Len(S) - 14)) Then
            GetExpireDate = Date.FromOADate(CDbl(Right(S, Len(S) - 14)))
        Else
            GetExpireDate = Nothing
        End If

    End Function

    Private Function GetDemo() As Boolean
        ' This method returns true if the current
        ' serial number is either "11111" or "AAAAA".

        If SerialNumber = "AAAAA" Or _
           SerialNumber = "11111" Then
            GetDemo = True
        Else
            GetDemo = False
        End If

    End Function

    Private Function GetTitle() As String
        ' This method looks through the Modules variable
        ' in order to determine the correct title text
        ' for the program.

        If (GetModule(15) And GetModule(17) And GetModule(18) And Title = "Total PT Fitness Nutrition/Assessment V3") Then
            GetTitle = "Total PT Fitness Nutrition/Assessment V3"
        ElseIf (GetModule(15) And GetModule(17) And GetModule(18)) Then
            GetTitle = "Nutrition Maker Plus V3"
        ElseIf (GetModule(17) And GetModule(18) And Title = "Nutrition Maker Desktop V3") Then
            GetTitle = "Nutrition Maker Desktop V3"
        ElseIf (GetModule(17) And GetModule(18) And Title = "Total PT Fitness Nutrition V3") Then
            GetTitle = "Total PT Fitness Nutrition V3"
        ElseIf (GetModule(17) And GetModule(18)) Then
            GetTitle = "Nutrition Maker Focus V3"
        ElseIf (GetModule(15) And GetModule(17)) Then
            GetTitle = "Fitness Maker Professional V3"
        ElseIf (GetModule(17) And Title = "Max Meal Plans Premium V3") Then
            GetTitle = "Max Meal Plans Premium V3"
        ElseIf GetModule(17) Then
            GetTitle = "Nutrition Maker V3"
        ElseIf Title = "Total PT Fitness Assessment V3" Then
            GetTitle = "Total PT Fitness Assessment V3"
        Else
            GetTitle = "Fitness Maker V3"
         End If

    End Function

    Private Function GetModules(ByVal S As String) As String
        ' This method returns the portion of the users code
        ' corresponding to the encrypted bits that give the
        ' modules purchased. This allows the class to set
        ' the title to the proper descriptive form to reflect
        ' the purchased modules. This method assumes that the
        ' bits are right justified in their returned form.

        GetModules = Mid(S, 6, 9)

    End Function

    Private Function GetVersion() As Short
        Dim Version As String
        ' This method returns version of serial

        Version = IIf(GetModule(28), "1", "0")
        Version = Version + IIf(GetModule(27), "1", "0")
        Version = Version + IIf(GetModule(26), "1", "0")
        GetVersion = BinDec(Version) + 1

    End Function

    Public Function DecryptPassword(ByVal S As String) As String

        Return Decrypt(S)

    End Function

    Public Function CryptPassword(ByVal S As String) As String

        Return Crypt(S)

    End Function

    ' Decrypt: This simple method of decryption should be sufficent
    ' to deter tampering with the win.ini file.

    Private Function Decrypt(ByVal S As String) As String

        Dim LastChar, MaskIndex, MaskNum, MaskCode, Pos, Pos2, PrevChar As Short
        Dim EncryptedText, MaskString As String
        Dim Mask() As Short

        Decrypt = ""
        ReDim Mask(0 To 255) 'Array to Hold the Mask Codes

        On Error GoTo Badval
        EncryptedText = ""

        If S = "" Then
            Decrypt = ""
            Exit Function
        End If

        If Left(S, 1) = "(" And Right(S, 1) = ")" Then
            EncryptedText = Mid(S, 2, Len(S) - 2) 'Take the parens off
        Else
            EncryptedText = S
        End If

        MaskNum = 29 'Starting Point for Mask
        MaskIndex = 1 'Mask Indix
        MaskString = "CRSTEYSYTVRRREWQ" 'Mask String
        MaskCode = Len(MaskString)
        For Pos = 1 To MaskCode 'Duplicate Mask String into Array
            Mask(Pos) = Asc(Mid(MaskString, Pos, 1))
        Next Pos

        For Pos2 = 1 To Len(EncryptedText) 'Decrypt String
            LastChar = Asc(Mid(EncryptedText, Pos2, 1))
            PrevChar = (LastChar Xor Mask(MaskIndex)) Xor MaskNum
            PrevChar = (PrevChar Xor (Pos2 / 7) Mod 255)
            Decrypt = Decrypt & Chr(PrevChar)
            MaskNum = PrevChar
            MaskIndex = MaskIndex + 1
            If MaskIndex > MaskCode Then MaskIndex = 1
        Next

        Exit Function
Badval:
        Decrypt = ""

    End Function

    ' Crypt: This simple method of encryption should be sufficent
    ' to deter tampering with the win.ini file.

    Private Function Crypt(ByRef PlainText As String) As String

        Dim NextChar, EncryptedChar, MaskIndex, MaskNum, MaskCode, Pos, Pos2 As Short
        Dim TempStr, MaskString As String
        Dim Mask() As Short

        Crypt = ""
        TempStr = PlainText
        ReDim Mask(0 To 255) 'Array to Hold the Mask Codes

        MaskNum = 29 'Starting Point for Mask
        MaskIndex = 1 'Mask Index
        MaskString = "CRSTEYSYTVRRREWQ" 'Mask String
        MaskCode = Len(MaskString)
        For Pos = 1 To MaskCode 'Duplicate Mask String into Array
            Mask(Pos) = Asc(Mid(MaskString, Pos, 1))
        Next Pos

        For Pos2 = 1 To Len(TempStr) 'Encrypt String
            NextChar = Asc(Mid(TempStr, Pos2, 1))
            EncryptedChar = (NextChar Xor Mask(MaskIndex)) Xor MaskNum
            EncryptedChar = (EncryptedChar Xor (Pos2 / 7) Mod 255)
            Crypt = Crypt & Chr(EncryptedChar)
            MaskNum = NextChar
            MaskIndex = MaskIndex + 1
            If MaskIndex > MaskCode Then MaskIndex = 1
        Next Pos2

    End Function


    Public Function DecryptNetwork(ByVal S As String) As Short

        Dim TempS As String
        TempS = Decrypt(HexBin(S))
        If TempS = "" Then Exit Function
        If TempS.Length < 6 Then DecryptNetwork = CInt(TempS) : Exit Function
        If TempS.Substring(0, 5) <> SerialNumber Then DecryptNetwork = False : Exit Function
        If TempS.Substring(5, 1) <> "Z" Then DecryptNetwork = False : Exit Function
        DecryptNetwork = CInt(TempS.Substring(6))

    End Function

    Public Function DecryptUsers(ByVal S As String) As Short

        Dim TempS As String
        TempS = Decrypt(HexBin(S))
        If TempS.Length < 6 Then DecryptUsers = CInt(TempS) : Exit Function
        If TempS.Substring(0, 5) <> SerialNumber Then DecryptUsers = False : Exit Function
        If TempS.Substring(5, 1) <> "N" Then DecryptUsers = False : Exit Function
        DecryptUsers = CInt(TempS.Substring(6))

    End Function

    Public Function HexBin(ByVal HexStr As String) As String

        Dim TempStr As String
        Dim Pos As Short

        TempStr = ""

        ' Make sure that the input is truncated
        ' to the last complete number pair

        On Error GoTo Error1

        ' Loop through the hex string and parse it
        ' into its binary equivelent
        For Pos = 1 To Len(HexStr) Step 2
            If Not (Pos < Len(HexStr)) Then
                TempStr = ""
                Exit For
            Else
                TempStr = TempStr & Chr(Val("&H" & Mid$(HexStr, Pos, 2)))
            End If
        Next Pos

        HexBin = TempStr
        Exit Function

Error1:

        TempStr = ""
        HexBin = TempStr

    End Function

    Public Function BinHex(ByRef BinStr As String) As String

        Dim HexStr As String
        Dim Pos As Short

        HexStr = ""

        ' Loop through the binary string and convert it
        ' into its hex equivelent
        For Pos = 1 To Len(BinStr)
            HexStr = HexStr & Right("00" & Hex(Asc(Mid(BinStr, Pos, 1))), 2)
        Next Pos

        BinHex = HexStr

    End Function

    Public Function GetSQLModule() As String
        Dim Sql As String
        Dim I As Short

        ' Find out which modules the user currently can access.
        Sql = ""
        For I = 0 To 19
            If Security.GetModule(I) Then
                Sql = Sql & "Module" & Trim(CStr(I)) & "=true or "
            End If
        Next I
        ' Remove the trailing "or "
        Sql = Left(Sql, Len(Sql) - 3)
        GetSQLModule = Sql

    End Function

    ' Name: GetMod
    ' Function: Returns the module M of the key value
    Private Function GetMod(ByVal Key As Long, ByVal M As Integer) As Boolean
        ' This method will return true if the given module
        ' has been purchased, otherwise it returns false. It
        ' does this by inspecting the (i+1)th bit of the
        ' Modules variable, where the serial number is expressed
        ' as a binary number.  Bits are numbered from the right
        ' begining with 0.  In other words, the 4th bit is tested
        ' by entering 3.  Bytes 0 through 19 are used for module
        ' purchases.
        Dim X As Long

        X = Key And 2 ^ M
        X = X / (2 ^ M)

        GetMod = X

    End Function

    Public Function GetNetworkCopies() As Short
        Dim r As CADORecordset
        Dim SQL, Code As String
        r = New CADORecordset

        ' Determine the number of copies
        SQL = "Select NetworkCode from ManageNetwork where WSFlag = False"
        r.Open(SQL, DB)
        If r.EOF Then
            GetNetworkCopies = 1
            Exit Function
        End If
        Code = DecryptPassword(HexBin(r.Fields("NetworkCode").value))
        r.Close()
        If Code.Length = 4 And IsNumber(Code) Then
            GetNetworkCopies = CInt(Code)
            Exit Function
        ElseIf Code.Length < 7 Then
            GetNetworkCopies = 1
        ElseIf Not IsNumber(Code.Substring(6)) Then
            GetNetworkCopies = 1
        Else
            GetNetworkCopies = CInt(Code.Substring(6))
        End If
    End Function

    Public Function IsFunctional() As Boolean
        IsFunctional = GetModule(20)
    End Function
    Public Function IsNutrition() As Boolean
        IsNutrition = GetModule(17)
    End Function

End Class
