Imports System.IO
Imports Microsoft.Win32
''' <summary>
''' Moves installed copies of several older programs over to their renamed successors. On load,
''' GetExistingPrograms reads each program's stored serial, decrypts it, and sets a Boolean field
''' when the serial is not a demo code and its Start menu folder exists; FmMain_Load lists those
''' programs and PBUpgrade_Click runs one Upgrade method per flagged field. Each Upgrade method
''' replaces the desktop and Start menu shortcuts, moves the uninstall link, deletes the old menu
''' folder, and copies the old registry settings under the new application name. It then stores a
''' serial rebuilt by a Get...Serial method, which uses Decrypt, GetMod, BinDec and Crypt.
''' </summary>
Public Class FmMain
    ''' <summary>
    ''' Each flag is set only by GetExistingPrograms and is never reset. FmMain_Load and
    ''' PBUpgrade_Click both read the same flags, so the list shown to the user and the upgrades
    ''' that run always match.
    ''' </summary>
    Private ExerciseExpertV6 As Boolean = False
    Private FitnessMakerV3 As Boolean = False
    Private NutritionMakerV3 As Boolean = False
    Private FitnessMakerProV3 As Boolean = False
    Private NutritionMakerFocusV3 As Boolean = False
    Private NutritionMakerPlusV3 As Boolean = False
    Private ManagementMaker As Boolean = False
    ''' <summary>
    ''' Returns whether bit M of Key is set. Masking with 2^M leaves either 0 or 2^M, dividing
    ''' brings that to 0 or 1, and the Long result becomes a Boolean on return, with nonzero meaning
    ''' True.
    ''' </summary>
    Private Function GetMod(ByVal Key As Long, ByVal M As Integer) As Boolean
        Dim Answer As Long
        ' Example: Key 5 (binary 101) with M 2 gives 5 And 4 = 4, then 4 / 4 = 1, so the result is
        ' True; with M 1 it gives 0, so False.
        Answer = Key And (2 ^ M)
        Answer = Answer / (2 ^ M)
        Return Answer
    End Function

    ' Mono gives "" for the all-users Start menu and desktop: the user's menu and desktop folders stand in.
    Private ReadOnly CommonStartMenu As String = If(Environment.GetFolderPath(Environment.SpecialFolder.CommonStartMenu) = "", Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData) & "/applications", Environment.GetFolderPath(Environment.SpecialFolder.CommonStartMenu))
    ''' <summary>
    ''' Both folder fields are read once when the form is constructed, and every shortcut and menu
    ''' path below is built from them with backslash separators.
    ''' </summary>
    Private ReadOnly CommonDesktop As String = If(Environment.GetFolderPath(Environment.SpecialFolder.CommonDesktopDirectory) = "", Environment.GetFolderPath(Environment.SpecialFolder.DesktopDirectory), Environment.GetFolderPath(Environment.SpecialFolder.CommonDesktopDirectory))

    ' shell32's SHChangeNotify tells the Windows shell to redraw its icons; there is no such shell here.
    Private Function SHChangeNotify( _
    ByVal wEventID As Long, _
    ByVal uFlags As Long, _
    ByVal dwitem1 As Long, _
    ByVal dwitem2 As Long) As Long
        Return 0
    End Function

    ''' <summary>
    ''' Reads BinStr as a string of binary digits, most significant first, and returns its value.
    ''' Each character goes through Val and is weighted by 2 raised to its distance from the right
    ''' end.
    ''' </summary>
    Private Function BinDec(ByRef BinStr As String) As ULong
        Dim Counter As Short
        Dim Answer As Long
        Answer = 0
        For Counter = Len(BinStr) To 1 Step -1
            ' Example: "101" adds 1*2^0 for the third character, 0*2^1 for the second and 1*2^2
            ' for the first, giving 5.
            Answer = Answer + Val(Mid(BinStr, Counter, 1)) * 2 ^ (Len(BinStr) - Counter)
        Next
        BinDec = Answer
    End Function
    ''' <summary>
    ''' Turns a string of two-digit hex pairs into one character per pair, the reverse of BinHex.
    ''' </summary>
    Function HexBin(ByVal HexStr As String) As String
        Dim sCurr As String = ""
        'Convert the Hex Character to Actual Binary
        On Error GoTo L0
        Dim Counter As Short
        For Counter = 1 To Len(HexStr) Step 2
            ' When the input has odd length, the last step starts on the final character with no
            ' partner, so the whole result is cleared to an empty string rather than a partial
            ' one.
            If Counter >= Len(HexStr) Then
                sCurr = ""
                Exit For
            End If
            ' Example: the pair "41" is read as &H41 = 65, and Chr(65) appends "A".
            sCurr &= CStr(Chr(Val("&H" & Mid(HexStr, Counter, 2))))
        Next
        Return sCurr
L0:     sCurr = ""

    End Function
    ''' <summary>
    ''' Writes each character's code as exactly two uppercase hex digits, so "A" (code 65) becomes
    ''' "41".
    ''' </summary>
    Private Function BinHex(ByRef BinStr As String) As String
        Dim Retn As String
        Dim s As String
        Retn = ""
        Dim Counter As Short
        For Counter = 1 To Len(BinStr)
            ' Prefixing "00" and keeping the last two characters pads single-digit codes. For
            ' example, code 10 gives "00A" and is kept as "0A".
            s = "00" & Hex(Asc(Mid(BinStr, Counter, 1)))
            s = s.Substring(s.Length - 2)
            Retn = Retn & s
        Next
        Return Retn

    End Function
    ''' <summary>
    ''' Scrambles text one character at a time. Each output character is the input character XORed
    ''' with three things: a key character that cycles, a chaining value, and a term taken from the
    ''' character's position. Decrypt undoes this exactly because XOR is its own inverse and both
    ''' sides chain on the plain character.
    ''' </summary>
    Private Function Crypt(ByRef PlainText As String) As String
        Dim Encrypted As String
        Dim Word1 As String
        Dim Key(0 To 255) As Short
        Dim KeyCount As Short
        Dim EncryptKey As Short
        Dim Counter As Short
        Dim BlockCount As Short
        Dim LastBlock As Short
        Dim Temp As Short

        Encrypted = ""
        Word1 = PlainText

        'Encryption Key 
        EncryptKey = 29              'Setup Encryption Key
        ' KeyCount walks the key array from index 1 and wraps back to 1 after the last key
        ' character, so long input reuses the key cyclically.
        KeyCount = 1     'Key Character to be Encrypted With


        ' The length of the key text sets both how many key entries are filled and where KeyCount
        ' wraps. Changing the text changes the cycle, and every stored serial then no longer
        ' decrypts.
        Counter = Len("CRSTEYSYTVRRREWQ")
        For BlockCount = 1 To Counter
            ' The key array is filled from index 1 to match Mid's 1-based positions; index 0 is
            ' never read.
            Key(BlockCount) = Asc(Mid("CRSTEYSYTVRRREWQ", BlockCount, 1)) 'Populate Key Array
        Next


        For BlockCount = 1 To Len(Word1)

            LastBlock = Asc(Mid(Word1, BlockCount, 1))

            ' The position term BlockCount / 7 is a fractional quotient that becomes a whole
            ' number when used in Xor. For example, position 10 gives about 1.43, which
            ' contributes 1, and positions 1 to 3 contribute 0.
            Temp = LastBlock Xor Key(KeyCount) Xor EncryptKey Xor (BlockCount / 7 Mod 255)

            Encrypted = Encrypted & Chr(Temp)
            ' Chaining on the plain character code, rather than the output, makes each output
            ' depend on the previous input. Decrypt can follow the same chain because it recovers
            ' each plain character before moving on.
            EncryptKey = LastBlock
            KeyCount = KeyCount + 1
            If KeyCount > Counter Then KeyCount = 1
        Next
        Return Encrypted

    End Function
    ''' <summary>
    ''' Inverts Crypt. It returns an empty string for empty input and also when any step raises an
    ''' error, so callers treat "" as no usable serial.
    ''' </summary>
    Private Function Decrypt(ByVal S As String) As String
        Dim Word1 As String
        Dim Temp1 As String
        Dim Key(0 To 255) As Short
        Dim KeyCount As Short
        Dim DecryptKey As Short
        Dim LastBlock As Short
        Dim BlockType As Short
        Dim BlockCount As Short
        Dim Counter As Short
        Dim v As Short
        Temp1 = ""
        On Error GoTo L0
        If S = "" Then Return ""
        ' A value wrapped in parentheses has them removed before decoding. For example, "(xyz)" is
        ' decoded as "xyz", and unwrapped values are decoded whole.
        If S.Substring(0, 1) = "(" And S.Substring(Len(S) - 1, 1) = ")" Then
            Word1 = Mid(S, 2, Len(S) - 2)
        Else
            Word1 = S
        End If

        'Encryption Key 
        DecryptKey = 29              'Setup Encryption Key
        KeyCount = 1     'Key Character to be decrypted With
        Temp1 = ""

        v = Len("CRSTEYSYTVRRREWQ")
        For BlockCount = 1 To v
            Key(BlockCount) = Asc(Mid("CRSTEYSYTVRRREWQ", BlockCount, 1)) 'Populate Key Array
        Next

        For BlockCount = 1 To Len(Word1)

            LastBlock = Asc(Mid(Word1, BlockCount, 1))

            ' The same XOR steps as Crypt, in the same order, with the same position term, so
            ' applying them to Crypt's output gives back the original character.
            BlockType = LastBlock Xor Key(KeyCount) Xor DecryptKey Xor (BlockCount / 7 Mod 255)

            Temp1 = Temp1 & Chr(BlockType)
            ' The recovered plain character becomes the next chaining value, mirroring EncryptKey
            ' = LastBlock in Crypt.
            DecryptKey = BlockType
            KeyCount = KeyCount + 1
            If KeyCount > v Then KeyCount = 1
        Next
        Return Temp1
' Reached through On Error. It makes a failing decode look the same as a missing serial to every
' caller.
L0:
        Return ""
    End Function

    ''' <summary>
    ''' Treats a serial as a demo when it is empty or starts with "AAAA" or "1111". Both Substring
    ''' calls are evaluated, so a non-empty code needs at least four characters.
    ''' </summary>
    Function GetManageDemo(ByVal Code As String) As Boolean
        If Code = "" Then Return True
        If Code.Substring(0, 4) = "AAAA" Or Code.Substring(0, 4) = "1111" Then Return True
        Return False
    End Function

    ''' <summary>
    ''' Uses the same demo rule as GetManageDemo, applied to the serials checked through this method
    ''' in GetExistingPrograms.
    ''' </summary>
    Function GetMaker3Demo(ByVal Code As String) As Boolean
        If Code = "" Then Return True
        If Code.Substring(0, 4) = "AAAA" Or Code.Substring(0, 4) = "1111" Then Return True
        Return False
    End Function
    Function GetExerciseDemo6(ByVal Code As String) As Boolean
        If Code = "" Then Return True
        ' Adds a "60A0" prefix to the demo patterns and uses five-character repeats. Or evaluates
        ' all three Substring calls, so a non-empty code needs at least five characters.
        If Code.Substring(0, 4) = "60A0" Or Code.Substring(0, 5) = "AAAAA" Or Code.Substring(0, 5) = "11111" Then Return True
        Return False
    End Function
    ''' <summary>
    ''' Each block follows the same gates in order: the decrypted serial must be non-empty, must not
    ''' match the demo rule, and the program's Start menu folder must still exist. Only when all
    ''' three pass is the flag set.
    ''' </summary>
    Private Sub GetExistingPrograms()
        Dim Serial As String
        ' GetSetting reads from HKEY_CURRENT_USER\Software\VB and VBA Program
        ' Settings\<application>\<section>; a missing value yields the "" default, which Decrypt
        ' passes back as "".
        Serial = Decrypt(GetSetting("Exercise Expert V6", "ExerciseExpert", "SerialNumber", ""))
        If Serial.Length > 0 Then
            If Not GetExerciseDemo6(Serial) Then
                If System.IO.Directory.Exists(CommonStartMenu + "\Programs\ElteTo\Exercise Expert V6") Then
                    ExerciseExpertV6 = True
                End If
            End If
        End If
        Serial = Decrypt(GetSetting("Fitness Maker V3", "FitnessMaker", "SerialNumber", ""))
        If Serial.Length > 0 Then
            If Not GetMaker3Demo(Serial) Then
                If System.IO.Directory.Exists(CommonStartMenu + "\Programs\ElteTo\Fitness Maker V3") Then
                    FitnessMakerV3 = True
                End If
            End If
        End If
        ' Several programs share the section name "FitnessMaker" but differ in application name,
        ' so each block reads its own separate registry key.
        Serial = Decrypt(GetSetting("Nutrition Maker V3", "FitnessMaker", "SerialNumber", ""))
        If Serial.Length > 0 Then
            If Not GetMaker3Demo(Serial) Then
                If System.IO.Directory.Exists(CommonStartMenu + "\Programs\ElteTo\Nutrition Maker V3") Then
                    NutritionMakerV3 = True
                End If
            End If
        End If
        Serial = Decrypt(GetSetting("Fitness Maker Professional V3", "FitnessMaker", "SerialNumber", ""))
        If Serial.Length > 0 Then
            If Not GetMaker3Demo(Serial) Then
                If System.IO.Directory.Exists(CommonStartMenu + "\Programs\ElteTo\Fitness Maker Professional V3") Then
                    FitnessMakerProV3 = True
                End If
            End If
        End If
        Serial = Decrypt(GetSetting("Nutrition Maker Focus V3", "FitnessMaker", "SerialNumber", ""))
        If Serial.Length > 0 Then
            If Not GetMaker3Demo(Serial) Then
                If System.IO.Directory.Exists(CommonStartMenu + "\Programs\ElteTo\Nutrition Maker Focus V3") Then
                    NutritionMakerFocusV3 = True
                End If
            End If
        End If
        Serial = Decrypt(GetSetting("Nutrition Maker Plus V3", "FitnessMaker", "SerialNumber", ""))
        If Serial.Length > 0 Then
            If Not GetMaker3Demo(Serial) Then
                If System.IO.Directory.Exists(CommonStartMenu + "\Programs\ElteTo\Nutrition Maker Plus V3") Then
                    NutritionMakerPlusV3 = True
                End If
            End If
        End If
        ' This program's menu folder sits directly under Programs rather than in the subfolder the
        ' others use, and its demo rule comes from GetManageDemo.
        Serial = Decrypt(GetSetting("Management Maker", "ManagementMaker", "SerialNumber", ""))

        If Serial.Length > 0 Then
            If Not GetManageDemo(Serial) Then
                If System.IO.Directory.Exists(CommonStartMenu + "\Programs\Management Maker") Then
                    ManagementMaker = True
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Builds the replacement serial from the stored one. The first five characters are kept.
    ''' Characters 6 to 14 are read as a number, whose low 26 bits are put back behind three zero
    ''' bits. The result becomes nine zero-padded digits, followed by the OLE Automation number of
    ''' the fixed date N, and the whole string is encrypted with Crypt.
    ''' </summary>
    Private Function GetMangeSerial() As String
        Dim Serial, Response As String
        Dim Number As ULong
        Dim Counter As Short
        Serial = Decrypt(GetSetting("Management Maker", "ManagementMaker", "SerialNumber", ""))
        If Serial = "" Then Return ""
        ' Val reads the leading digits of the nine-character slice, and a slice with no leading
        ' digits gives 0.
        Number = Val(Mid(Serial, 6, 9)) : Response = ""
        ' Prepending each bit builds the binary string with bit 25 first, which is the order
        ' BinDec expects.
        For Counter = 0 To 25 : If GetMod(Number, Counter) Then Response = "1" & Response Else Response = "0" & Response
        Next
        ' With three zero bits on top, the value equals the original number masked to its low 26
        ' bits. For example, 5 gives "000000005".
        Response = "000" & Response
        Dim N As DateTime = "1/1/1900" 'Expiry Date

        Dim t As String
        t = "0000000000" & BinDec(Response)
        t = t.Substring(t.Length - 9)
        ' The encrypted text is five serial characters, then the padded digits, then the date
        ' number as text.
        Dim ToEncrypt As String = Serial.Substring(0, 5) & t & N.ToOADate
        Return Crypt(ToEncrypt)
    End Function

    ''' <summary>
    ''' Follows the same steps as GetMangeSerial, but forces bit 20 on and puts "010" above the 26
    ''' bits, which sets bit 27.
    ''' </summary>
    Private Function GetFitnessSerial() As String
        Dim FitnessSerial, Response As String
        Dim FitnessNumber As ULong
        Dim Counter As Short
        FitnessSerial = Decrypt(GetSetting("Fitness Maker V3", "FitnessMaker", "SerialNumber", ""))
        If FitnessSerial = "" Then Return ""
        FitnessNumber = Val(Mid(FitnessSerial, 6, 9)) : Response = ""
        ' Example: stored number 5 gives 5 + 2^20 + 2^27 = 135266309. Bits only go up to 27, so
        ' the value stays below 2^28 and always fits nine digits.
        For Counter = 0 To 25 : If Counter = 20 Or GetMod(FitnessNumber, Counter) Then Response = "1" & Response Else Response = "0" & Response
        Next
        Response = "010" & Response
        Dim N As DateTime = "1/1/1900" 'Expiry Date

        Dim t As String
        ' Padding and then keeping the last nine characters gives a fixed width, so 262144 would
        ' become "000262144".
        t = "000000000" & BinDec(Response)
        t = t.Substring(t.Length - 9)
        Dim ToEncrypt As String = FitnessSerial.Substring(0, 5) & t & N.ToOADate
        Return Crypt(ToEncrypt)
    End Function

    ''' <summary>
    ''' Takes an already decrypted serial, so the caller picks which stored program it comes from.
    ''' It forces bit 18 on and adds the "010" prefix bit 27; stored number 0 gives 2^18 + 2^27 =
    ''' 134479872.
    ''' </summary>
    Private Function GetNutritionSerial(ByVal snum As String) As String
        Dim FitnessSerial, Response As String
        Dim FitnessNumber As ULong
        Dim Counter As Short
        FitnessSerial = snum
        If FitnessSerial = "" Then Return ""
        FitnessNumber = Val(Mid(FitnessSerial, 6, 9)) : Response = ""
        For Counter = 0 To 25 : If Counter = 18 Or GetMod(FitnessNumber, Counter) Then Response = "1" & Response Else Response = "0" & Response
        Next
        Response = "010" & Response
        Dim N As DateTime = "1/1/1900" 'Expiry Date

        Dim t As String
        t = "000000000" & BinDec(Response)
        t = t.Substring(t.Length - 9)
        Dim ToEncrypt As String = FitnessSerial.Substring(0, 5) & t & N.ToOADate
        Return Crypt(ToEncrypt)
    End Function

    ''' <summary>
    ''' Forces bits 15, 17, 18 and 20 on, which adds 1474560, plus bit 27 from the "010" prefix.
    ''' Stored number 0 therefore gives 135692288, still within nine digits.
    ''' </summary>
    Private Function GetBothSerial(ByVal snum As String) As String
        Dim FitnessSerial, Response As String
        Dim FitnessNumber As ULong
        Dim Counter As Short
        FitnessSerial = snum
        If FitnessSerial = "" Then Return ""
        FitnessNumber = Val(Mid(FitnessSerial, 6, 9)) : Response = ""
        For Counter = 0 To 25 : If Counter = 15 Or Counter = 17 Or Counter = 18 Or Counter = 20 Or GetMod(FitnessNumber, Counter) Then Response = "1" & Response Else Response = "0" & Response
        Next
        Response = "010" & Response
        Dim N As DateTime = "1/1/1900" 'Expiry Date

        Dim t As String
        t = "0000000000" & BinDec(Response)
        t = t.Substring(t.Length - 9)
        Dim ToEncrypt As String = FitnessSerial.Substring(0, 5) & t & N.ToOADate
        Return Crypt(ToEncrypt)
    End Function

    ''' <summary>
    ''' Uses a wider layout than the other Get...Serial methods: ten digits from position 6, thirty
    ''' bits, and a ten-digit result.
    ''' </summary>
    Private Function GetExerciseSerial() As String
        Dim FitnessSerial, Response As String
        Dim FitnessNumber As ULong
        Dim Counter As Short
        FitnessSerial = Decrypt(GetSetting("Exercise Expert V6", "ExerciseExpert", "SerialNumber", ""))
        If FitnessSerial = "" Then Return ""
        FitnessNumber = Val(Mid(FitnessSerial, 6, 10)) : Response = ""
        ' Bits 13 and 14 are forced on, which adds 24576 to the masked number.
        For Counter = 0 To 29 : If Counter = 13 Or Counter = 14 Or GetMod(FitnessNumber, Counter) Then Response = "1" & Response Else Response = "0" & Response
        Next
        ' The "101" prefix over thirty bits sets bits 32 and 30. Stored number 0 gives 2^32 + 2^30
        ' + 24576 = 5368733696, and the value stays below 2^33, so it fits ten digits.
        Response = "101" & Response
        Dim N As DateTime = "1/1/1900" 'Expiry Date

        Dim t As String
        t = "0000000000" & BinDec(Response)
        t = t.Substring(t.Length - 10)
        Dim ToEncrypt As String = FitnessSerial.Substring(0, 5) & t & N.ToOADate
        Return Crypt(ToEncrypt)
    End Function
    ''' <summary>
    ''' Deletes a folder tree by removing files first, then each subfolder recursively, and finally
    ''' the now-empty folder. Any failure throws to the caller's Try.
    ''' </summary>
    Private Sub DeleteFolder(ByVal Dinfo As DirectoryInfo)
        Dim Finfo As FileInfo
        For Each Finfo In Dinfo.GetFiles()
            Finfo.Delete()
        Next


        Dim D As DirectoryInfo
        For Each D In Dinfo.GetDirectories()
            DeleteFolder(D)
        Next


        ' Directory.Delete without the recursive flag needs an empty folder, which is why the
        ' files and subfolders are removed before this line.
        Directory.Delete(Dinfo.FullName)
    End Sub
    ''' <summary>
    ''' Works in three phases: the desktop shortcut, the Start menu folder, and then the registry.
    ''' Each shortcut phase has its own Try, so a failure there shows a message and moves on. The
    ''' registry phase has no Try, so its errors reach PBUpgrade_Click.
    ''' </summary>
    Private Sub UpgradeExerciseExpertV6()
        Try
            'Delete Existing Shortcut and Add new one
            If File.Exists(CommonDesktop & "\Exercise Expert V6.lnk") Then
                System.IO.File.Delete(CommonDesktop & "\Exercise Expert V6.lnk")
            End If
            Dim objShell
            Dim objLink
            ' WScript.Shell is created late-bound through COM, so the objLink members are resolved
            ' at run time and only checked then.
            objShell = CreateObject("WScript.Shell")
            objLink = objShell.CreateShortcut(CommonDesktop & "\OBVETRA Exercise.lnk")
            ' The EXEPath setting is read from the old program's settings, which stay in place, so
            ' it can be read again in the next phase and after the copy.
            objLink.TargetPath = GetSetting("Exercise Expert V6", "ExerciseExpert", "EXEPath", "") & "\expro6.exe"
            objLink.Arguments = "\TPTFEX"
            objLink.IconLocation = GetSetting("Exercise Expert V6", "ExerciseExpert", "EXEPath", "") & "\OBVETRAExercise.ico"
            ' WindowStyle 1 opens the target in a normal window.
            objLink.WindowStyle = 1
            objLink.Save()

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        Try
            'Add new one
            Directory.CreateDirectory(CommonStartMenu + "\Programs\ElteTo\OBVETRA Exercise")

            Dim objShell
            Dim objLink
            objShell = CreateObject("WScript.Shell")
            objLink = objShell.CreateShortcut(CommonStartMenu & "\Programs\ElteTo\OBVETRA Exercise\OBVETRA Exercise.lnk")
            objLink.TargetPath = GetSetting("Exercise Expert V6", "ExerciseExpert", "EXEPath", "") & "\expro6.exe"
            objLink.Arguments = "\TPTFEX"
            objLink.IconLocation = GetSetting("Exercise Expert V6", "ExerciseExpert", "EXEPath", "") & "\OBVETRAExercise.ico"
            objLink.WindowStyle = 1
            objLink.Save()
            ' If the old uninstall link is missing, or the destination link already exists,
            ' File.Move throws. The jump to Catch then skips deleting the old menu folder.
            File.Move(CommonStartMenu & "\Programs\ElteTo\Exercise Expert V6\Uninstall Exercise Expert V6.lnk", CommonStartMenu & "\Programs\ElteTo\OBVETRA Exercise\Uninstall OBVETRA Exercise.lnk")
            If System.IO.Directory.Exists(CommonStartMenu + "\Programs\ElteTo\Exercise Expert V6") Then
                Dim Dinfo As New DirectoryInfo(CommonStartMenu + "\Programs\ElteTo\Exercise Expert V6")
                DeleteFolder(Dinfo)
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        'Change registry entry
        Dim RK As RegistryKey
        ' This is the same key that GetSetting read in GetExistingPrograms, so it exists whenever
        ' this program was flagged.
        RK = My.Computer.Registry.CurrentUser.OpenSubKey("Software\VB and VBA Program Settings\Exercise Expert V6\ExerciseExpert")
        Dim Sn() As String = RK.GetValueNames
        For I As Integer = 0 To Sn.Length - 1
            ' Every value except the serial is copied as text under the new application name. The
            ' serial is rebuilt separately because its format differs from the old one.
            If Sn(I) <> "SerialNumber" Then
                SaveSetting("Total PT Fitness Exercise V6", "OBVETRAExercise", Sn(I), CStr(RK.GetValue(Sn(I))))
            End If
        Next
        ' GetExerciseSerial decrypts the old serial, rebuilds it and returns it encrypted, so the
        ' stored value keeps the Crypt form.
        SaveSetting("Total PT Fitness Exercise V6", "OBVETRAExercise", "SerialNumber", GetExerciseSerial)
    End Sub

    ''' <summary>
    ''' Follows the same three phases as UpgradeExerciseExpertV6, for a different old program and a
    ''' different new name and argument.
    ''' </summary>
    Public Sub UpgradeFitnessMakerV3()
        Try
            If File.Exists(CommonDesktop & "\Fitness Maker V3.lnk") Then
                System.IO.File.Delete(CommonDesktop & "\Fitness Maker V3.lnk")
            End If

            'Delete Existing Shortcut and Add new one
            Dim objShell
            Dim objLink
            objShell = CreateObject("WScript.Shell")
            objLink = objShell.CreateShortcut(CommonDesktop & "\OBVETRA Assessment.lnk")
            objLink.TargetPath = GetSetting("Fitness Maker V3", "FitnessMaker", "EXEPath", "") & "\fitness3.exe"
            objLink.Arguments = "\ASSESSMENT"
            objLink.IconLocation = GetSetting("Fitness Maker V3", "FitnessMaker", "EXEPath", "") & "\OBVETRA Assessment 32.ico"
            objLink.WindowStyle = 1
            objLink.Save()

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        Try
            'Add new one
            Directory.CreateDirectory(CommonStartMenu + "\Programs\ElteTo\OBVETRA Assessment")

            Dim objShell
            Dim objLink
            objShell = CreateObject("WScript.Shell")
            objLink = objShell.CreateShortcut(CommonStartMenu & "\Programs\ElteTo\OBVETRA Assessment\OBVETRA Assessment.lnk")
            objLink.TargetPath = GetSetting("Fitness Maker V3", "FitnessMaker", "EXEPath", "") & "\fitness3.exe"
            objLink.Arguments = "\ASSESSMENT"
            objLink.IconLocation = GetSetting("Fitness Maker V3", "FitnessMaker", "EXEPath", "") & "\OBVETRA Assessment 32.ico"
            objLink.WindowStyle = 1
            objLink.Save()
            ' The uninstall link is moved rather than recreated, so it is no longer in the old
            ' folder that DeleteFolder removes next.
            File.Move(CommonStartMenu & "\Programs\ElteTo\Fitness Maker V3\Uninstall Fitness Maker V3.lnk", CommonStartMenu & "\Programs\ElteTo\OBVETRA Assessment\Uninstall OBVETRA Assessment.lnk")

            If System.IO.Directory.Exists(CommonStartMenu + "\Programs\ElteTo\Fitness Maker V3") Then
                Dim Dinfo As New DirectoryInfo(CommonStartMenu + "\Programs\ElteTo\Fitness Maker V3")
                DeleteFolder(Dinfo)
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

        'Change registry entry
        Dim RK As RegistryKey
        RK = My.Computer.Registry.CurrentUser.OpenSubKey("Software\VB and VBA Program Settings\Fitness Maker V3\FitnessMaker")
        Dim Sn() As String = RK.GetValueNames
        For I As Integer = 0 To Sn.Length - 1
            If Sn(I) <> "SerialNumber" Then
                SaveSetting("Total PT Fitness Assessment V3", "FitnessMaker", Sn(I), CStr(RK.GetValue(Sn(I))))
            End If
        Next
        ' The old settings section keeps its name under the new application name.
        SaveSetting("Total PT Fitness Assessment V3", "FitnessMaker", "SerialNumber", GetFitnessSerial)
    End Sub
    ''' <summary>
    ''' Writes to the same new settings application and Start menu folder as
    ''' UpgradeNutritionMakerFocusV3, so if both run, the later one's values and serial replace
    ''' these.
    ''' </summary>
    Public Sub UpgradeNutritionMakerV3()
        Try
            If File.Exists(CommonDesktop & "\Nutrition Maker V3.lnk") Then
                System.IO.File.Delete(CommonDesktop & "\Nutrition Maker V3.lnk")
            End If
            'Delete Existing Shortcut and Add new one
            Dim objShell
            Dim objLink
            objShell = CreateObject("WScript.Shell")
            objLink = objShell.CreateShortcut(CommonDesktop & "\OBVETRA Nutrition.lnk")
            objLink.TargetPath = GetSetting("Nutrition Maker V3", "FitnessMaker", "EXEPath", "") & "\fitness3.exe"
            objLink.Arguments = "\TPTFNUTRITION"
            objLink.IconLocation = GetSetting("Nutrition Maker V3", "FitnessMaker", "EXEPath", "") & "\OBVETRA Nutrition 32.ico"
            objLink.WindowStyle = 1
            objLink.Save()

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        Try
            'Add new one
            Directory.CreateDirectory(CommonStartMenu + "\Programs\ElteTo\OBVETRA Nutrition")

            Dim objShell
            Dim objLink
            objShell = CreateObject("WScript.Shell")
            objLink = objShell.CreateShortcut(CommonStartMenu & "\Programs\ElteTo\OBVETRA Nutrition\OBVETRA Nutrition.lnk")
            objLink.TargetPath = GetSetting("Nutrition Maker V3", "FitnessMaker", "EXEPath", "") & "\fitness3.exe"
            objLink.Arguments = "\TPTFNUTRITION"
            objLink.IconLocation = GetSetting("Nutrition Maker V3", "FitnessMaker", "EXEPath", "") & "\OBVETRA Nutrition 32.ico"
            objLink.WindowStyle = 1
            objLink.Save()
            File.Move(CommonStartMenu & "\Programs\ElteTo\Nutrition Maker V3\Uninstall Nutrition Maker V3.lnk", CommonStartMenu & "\Programs\ElteTo\OBVETRA Nutrition\Uninstall OBVETRA Nutrition.lnk")

            If System.IO.Directory.Exists(CommonStartMenu + "\Programs\ElteTo\Nutrition Maker V3") Then
                Dim Dinfo As New DirectoryInfo(CommonStartMenu + "\Programs\ElteTo\Nutrition Maker V3")
                DeleteFolder(Dinfo)
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

        'Change registry entry
        Dim RK As RegistryKey
        RK = My.Computer.Registry.CurrentUser.OpenSubKey("Software\VB and VBA Program Settings\Nutrition Maker V3\FitnessMaker")
        Dim Sn() As String = RK.GetValueNames
        For I As Integer = 0 To Sn.Length - 1
            If Sn(I) <> "SerialNumber" Then
                SaveSetting("Total PT Fitness Nutrition V3", "FitnessMaker", Sn(I), CStr(RK.GetValue(Sn(I))))
            End If
        Next
        ' The old serial is decrypted here and passed to GetNutritionSerial, which forces bit 18
        ' on.
        SaveSetting("Total PT Fitness Nutrition V3", "FitnessMaker", "SerialNumber", GetNutritionSerial(Decrypt(GetSetting("Nutrition Maker V3", "FitnessMaker", "SerialNumber", ""))))
    End Sub
    ''' <summary>
    ''' Shares its new desktop shortcut, Start menu folder and settings application with
    ''' UpgradeNutritionMakerPlusV3.
    ''' </summary>
    Public Sub UpgradeFitnessMakerProV3()

        Try
            If File.Exists(CommonDesktop & "\Fitness Maker Professional V3.lnk") Then
                System.IO.File.Delete(CommonDesktop & "\Fitness Maker Professional V3.lnk")
            End If
            'Delete Existing Shortcut and Add new one
            Dim objShell
            Dim objLink
            objShell = CreateObject("WScript.Shell")
            objLink = objShell.CreateShortcut(CommonDesktop & "\OBVETRA Nutrition Assessment.lnk")
            objLink.TargetPath = GetSetting("Fitness Maker Professional V3", "FitnessMaker", "EXEPath", "") & "\fitness3.exe"
            objLink.Arguments = "\BOTH"
            objLink.IconLocation = GetSetting("Fitness Maker Professional V3", "FitnessMaker", "EXEPath", "") & "\OBVETRA Nutrition Assessment 32.ico"
            objLink.WindowStyle = 1
            objLink.Save()

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        Try
            'Add new one
            Directory.CreateDirectory(CommonStartMenu + "\Programs\ElteTo\OBVETRA Nutrition Assessment")

            Dim objShell
            Dim objLink
            objShell = CreateObject("WScript.Shell")
            objLink = objShell.CreateShortcut(CommonStartMenu & "\Programs\ElteTo\OBVETRA Nutrition Assessment\OBVETRA Nutrition Assessment.lnk")
            objLink.TargetPath = GetSetting("Fitness Maker Professional V3", "FitnessMaker", "EXEPath", "") & "\fitness3.exe"
            objLink.Arguments = "\BOTH"
            objLink.IconLocation = GetSetting("Fitness Maker Professional V3", "FitnessMaker", "EXEPath", "") & "\OBVETRA Nutrition Assessment 32.ico"
            objLink.WindowStyle = 1
            objLink.Save()
            File.Move(CommonStartMenu & "\Programs\ElteTo\Fitness Maker Professional V3\Uninstall Fitness Maker Professional V3.lnk", CommonStartMenu & "\Programs\ElteTo\OBVETRA Nutrition Assessment\Uninstall OBVETRA Nutrition Assessment.lnk")

            If System.IO.Directory.Exists(CommonStartMenu + "\Programs\ElteTo\Fitness Maker Professional V3") Then
                Dim Dinfo As New DirectoryInfo(CommonStartMenu + "\Programs\ElteTo\Fitness Maker Professional V3")
                DeleteFolder(Dinfo)
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

        'Change registry entry
        Dim RK As RegistryKey
        RK = My.Computer.Registry.CurrentUser.OpenSubKey("Software\VB and VBA Program Settings\Fitness Maker Professional V3\FitnessMaker")
        Dim Sn() As String = RK.GetValueNames
        For I As Integer = 0 To Sn.Length - 1
            If Sn(I) <> "SerialNumber" Then
                SaveSetting("Total PT Fitness Nutrition/Assessment V3", "FitnessMaker", Sn(I), CStr(RK.GetValue(Sn(I))))
            End If
        Next
        ' GetBothSerial forces the four extra bits on top of the stored number.
        SaveSetting("Total PT Fitness Nutrition/Assessment V3", "FitnessMaker", "SerialNumber", GetBothSerial(Decrypt(GetSetting("Fitness Maker Professional V3", "FitnessMaker", "SerialNumber", ""))))
    End Sub
    ''' <summary>
    ''' Runs after UpgradeNutritionMakerV3 in PBUpgrade_Click and reuses its shortcut names, folder
    ''' and settings application.
    ''' </summary>
    Public Sub UpgradeNutritionMakerFocusV3()
        Try
            If File.Exists(CommonDesktop & "\Nutrition Maker Focus V3.lnk") Then
                System.IO.File.Delete(CommonDesktop & "\Nutrition Maker Focus V3.lnk")
            End If

            'Delete Existing Shortcut and Add new one
            Dim objShell
            Dim objLink
            objShell = CreateObject("WScript.Shell")
            objLink = objShell.CreateShortcut(CommonDesktop & "\OBVETRA Nutrition.lnk")
            objLink.TargetPath = GetSetting("Nutrition Maker Focus V3", "FitnessMaker", "EXEPath", "") & "\fitness3.exe"
            objLink.Arguments = "\TPTFNUTRITION"
            objLink.IconLocation = GetSetting("Nutrition Maker Focus V3", "FitnessMaker", "EXEPath", "") & "\OBVETRA Nutrition 32.ico"
            objLink.WindowStyle = 1
            objLink.Save()

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        Try
            'Add new one
            Directory.CreateDirectory(CommonStartMenu + "\Programs\ElteTo\OBVETRA Nutrition")

            Dim objShell
            Dim objLink
            objShell = CreateObject("WScript.Shell")
            objLink = objShell.CreateShortcut(CommonStartMenu & "\Programs\ElteTo\OBVETRA Nutrition\OBVETRA Nutrition.lnk")
            objLink.TargetPath = GetSetting("Nutrition Maker Focus V3", "FitnessMaker", "EXEPath", "") & "\fitness3.exe"
            objLink.Arguments = "\TPTFNUTRITION"
            objLink.IconLocation = GetSetting("Nutrition Maker Focus V3", "FitnessMaker", "EXEPath", "") & "\OBVETRA Nutrition 32.ico"
            objLink.WindowStyle = 1
            objLink.Save()
            ' If UpgradeNutritionMakerV3 already moved its uninstall link here, this destination
            ' exists and File.Move throws. That skips deleting this program's old menu folder.
            File.Move(CommonStartMenu & "\Programs\ElteTo\Nutrition Maker Focus V3\Uninstall Nutrition Maker Focus V3.lnk", CommonStartMenu & "\Programs\ElteTo\OBVETRA Nutrition\Uninstall OBVETRA Nutrition.lnk")

            If System.IO.Directory.Exists(CommonStartMenu + "\Programs\ElteTo\Nutrition Maker Focus V3") Then
                Dim Dinfo As New DirectoryInfo(CommonStartMenu + "\Programs\ElteTo\Nutrition Maker Focus V3")
                DeleteFolder(Dinfo)
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

        'Change registry entry
        Dim RK As RegistryKey
        RK = My.Computer.Registry.CurrentUser.OpenSubKey("Software\VB and VBA Program Settings\Nutrition Maker Focus V3\FitnessMaker")
        Dim Sn() As String = RK.GetValueNames
        For I As Integer = 0 To Sn.Length - 1
            If Sn(I) <> "SerialNumber" Then
                SaveSetting("Total PT Fitness Nutrition V3", "FitnessMaker", Sn(I), CStr(RK.GetValue(Sn(I))))
            End If
        Next
        ' Writing to the same settings application overwrites any serial stored by
        ' UpgradeNutritionMakerV3 in the same run.
        SaveSetting("Total PT Fitness Nutrition V3", "FitnessMaker", "SerialNumber", GetNutritionSerial(Decrypt(GetSetting("Nutrition Maker Focus V3", "FitnessMaker", "SerialNumber", ""))))
    End Sub
    ''' <summary>
    ''' Uses the same targets as UpgradeFitnessMakerProV3, but its uninstall link gets a different
    ''' file name, so the two moves do not collide.
    ''' </summary>
    Public Sub UpgradeNutritionMakerPlusV3()

        Try
            If File.Exists(CommonDesktop & "\Nutrition Maker Plus V3.lnk") Then
                System.IO.File.Delete(CommonDesktop & "\Nutrition Maker Plus V3.lnk")
            End If

            'Delete Existing Shortcut and Add new one
            Dim objShell
            Dim objLink
            objShell = CreateObject("WScript.Shell")
            objLink = objShell.CreateShortcut(CommonDesktop & "\OBVETRA Nutrition Assessment.lnk")
            objLink.TargetPath = GetSetting("Nutrition Maker Plus V3", "FitnessMaker", "EXEPath", "") & "\fitness3.exe"
            objLink.Arguments = "\BOTH"
            objLink.IconLocation = GetSetting("Nutrition Maker Plus V3", "FitnessMaker", "EXEPath", "") & "\OBVETRA Nutrition Assessment 32.ico"
            objLink.WindowStyle = 1
            objLink.Save()

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        Try
            'Add new one
            Directory.CreateDirectory(CommonStartMenu + "\Programs\ElteTo\OBVETRA Nutrition Assessment")

            Dim objShell
            Dim objLink
            objShell = CreateObject("WScript.Shell")
            objLink = objShell.CreateShortcut(CommonStartMenu & "\Programs\ElteTo\OBVETRA Nutrition Assessment\OBVETRA Nutrition Assessment.lnk")
            objLink.TargetPath = GetSetting("Nutrition Maker Plus V3", "FitnessMaker", "EXEPath", "") & "\fitness3.exe"
            objLink.Arguments = "\BOTH"
            objLink.IconLocation = GetSetting("Nutrition Maker Plus V3", "FitnessMaker", "EXEPath", "") & "\OBVETRA Nutrition Assessment 32.ico"
            objLink.WindowStyle = 1
            objLink.Save()
            ' The destination name differs from the one UpgradeFitnessMakerProV3 uses in this
            ' folder, so both links can be present.
            File.Move(CommonStartMenu & "\Programs\ElteTo\Nutrition Maker Plus V3\Uninstall Nutrition Maker Plus V3.lnk", CommonStartMenu & "\Programs\ElteTo\OBVETRA Nutrition Assessment\Uninstall OBVETRA Nutrition.lnk")


            If System.IO.Directory.Exists(CommonStartMenu + "\Programs\ElteTo\Nutrition Maker Plus V3") Then
                Dim Dinfo As New DirectoryInfo(CommonStartMenu + "\Programs\ElteTo\Nutrition Maker Plus V3")
                DeleteFolder(Dinfo)
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

        'Change registry entry
        Dim RK As RegistryKey
        RK = My.Computer.Registry.CurrentUser.OpenSubKey("Software\VB and VBA Program Settings\Nutrition Maker Plus V3\FitnessMaker")
        Dim Sn() As String = RK.GetValueNames
        For I As Integer = 0 To Sn.Length - 1
            If Sn(I) <> "SerialNumber" Then
                SaveSetting("Total PT Fitness Nutrition/Assessment V3", "FitnessMaker", Sn(I), CStr(RK.GetValue(Sn(I))))
            End If
        Next
        SaveSetting("Total PT Fitness Nutrition/Assessment V3", "FitnessMaker", "SerialNumber", GetBothSerial(Decrypt(GetSetting("Nutrition Maker Plus V3", "FitnessMaker", "SerialNumber", ""))))
    End Sub

    ''' <summary>
    ''' Follows the same three phases as the other Upgrade methods. Its old menu folder and
    ''' uninstall link sit directly under Programs, matching the check in GetExistingPrograms.
    ''' </summary>
    Private Sub UpgradeManagementMaker()
        Try
            'Delete Existing Shortcut and Add new one
            If File.Exists(CommonDesktop & "\Management Maker.lnk") Then
                System.IO.File.Delete(CommonDesktop & "\Management Maker.lnk")
            End If
            Dim objShell
            Dim objLink
            objShell = CreateObject("WScript.Shell")
            objLink = objShell.CreateShortcut(CommonDesktop & "\OBVETRA Office.lnk")
            objLink.TargetPath = GetSetting("Management Maker", "ManagementMaker", "EXEPath", "") & "\manage.exe"
            objLink.Arguments = "\OBVETRA"
            objLink.IconLocation = GetSetting("Management Maker", "ManagementMaker", "EXEPath", "") & "\OBVETRA Office 32.ico"
            objLink.WindowStyle = 1
            objLink.Save()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

        'Add new one
        Try
            Directory.CreateDirectory(CommonStartMenu + "\Programs\ElteTo\OBVETRA Office")

            Dim objShell
            Dim objLink
            objShell = CreateObject("WScript.Shell")
            objLink = objShell.CreateShortcut(CommonStartMenu & "\Programs\ElteTo\OBVETRA Office\OBVETRA Office.lnk")
            objLink.TargetPath = GetSetting("Management Maker", "ManagementMaker", "EXEPath", "") & "\manage.exe"
            objLink.Arguments = "\OBVETRA"
            objLink.IconLocation = GetSetting("Management Maker", "ManagementMaker", "EXEPath", "") & "\OBVETRA Office 32.ico"
            objLink.WindowStyle = 1
            objLink.Save()
            ' The source path has no vendor subfolder, unlike the other Upgrade methods.
            File.Move(CommonStartMenu & "\Programs\Management Maker\Uninstall Management Maker.lnk", CommonStartMenu & "\Programs\ElteTo\OBVETRA Office\Uninstall OBVETRA Office.lnk")


            If System.IO.Directory.Exists(CommonStartMenu + "\Programs\Management Maker") Then
                Dim Dinfo As New DirectoryInfo(CommonStartMenu + "\Programs\Management Maker")
                DeleteFolder(Dinfo)
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

        'Change registry entry
        Dim RK As RegistryKey
        RK = My.Computer.Registry.CurrentUser.OpenSubKey("Software\VB and VBA Program Settings\Management Maker\ManagementMaker")
        Dim Sn() As String = RK.GetValueNames
        For I As Integer = 0 To Sn.Length - 1
            If Sn(I) <> "SerialNumber" Then
                SaveSetting("Total PT Fitness Office", "ManagementMaker", Sn(I), CStr(RK.GetValue(Sn(I))))
            End If
        Next
        ' GetMangeSerial keeps the prefix bits at zero, so the new serial's number is the stored
        ' number masked to 26 bits.
        SaveSetting("Total PT Fitness Office", "ManagementMaker", "SerialNumber", GetMangeSerial)
    End Sub

    ''' <summary>
    ''' Must run GetExistingPrograms before building the list, because the flags start False and the
    ''' upgrade button depends on the list.
    ''' </summary>
    Private Sub FmMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        LUpgradeProducts.Text = ""
        GetExistingPrograms()
        If ExerciseExpertV6 = True Then
            LUpgradeProducts.Text += "Exercise Expert V6 will be upgraded to OBVETRA Exercise" & vbCrLf
        End If
        If FitnessMakerV3 = True Then
            LUpgradeProducts.Text += "Fitness Maker V3 will be upgraded to OBVETRA Assessment" & vbCrLf
        End If
        If NutritionMakerV3 = True Then
            LUpgradeProducts.Text += "Nutrition Maker V3 will be upgraded to OBVETRA Nutrition" & vbCrLf
        End If
        If FitnessMakerProV3 = True Then
            LUpgradeProducts.Text += "Fitness Maker Professional V3 will be upgraded to OBVETRA Nutrition/Assessment" & vbCrLf
        End If
        If NutritionMakerFocusV3 = True Then
            LUpgradeProducts.Text += "Nutrition Maker Focus V3 will be upgraded to OBVETRA Nutrition" & vbCrLf
        End If
        If NutritionMakerPlusV3 = True Then
            LUpgradeProducts.Text += "Nutrition Maker Plus V3 will be upgraded to OBVETRA Nutrition/Assessment" & vbCrLf
        End If
        If ManagementMaker = True Then
            LUpgradeProducts.Text += "Management Maker will be upgraded to OBVETRA Office" & vbCrLf
        End If
        ' Any listed program leaves text in the label, so PBUpgrade is enabled only when at least
        ' one program was found.
        If LUpgradeProducts.Text.Length > 0 Then
            PBUpgrade.Enabled = True
        Else
            LUpgradeProducts.Text = "No Products Found to Upgrade"
        End If

    End Sub

    ''' <summary>
    ''' Runs the upgrades in a fixed order, which decides which program's settings win when two map
    ''' to the same new name. An exception from any registry phase stops the remaining upgrades and
    ''' the closing message.
    ''' </summary>
    Private Sub PBUpgrade_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PBUpgrade.Click
        If ExerciseExpertV6 = True Then
            UpgradeExerciseExpertV6()
        End If
        If FitnessMakerV3 = True Then
            UpgradeFitnessMakerV3()
        End If
        If NutritionMakerV3 = True Then
            UpgradeNutritionMakerV3()
        End If
        If FitnessMakerProV3 = True Then
            UpgradeFitnessMakerProV3()
        End If
        If NutritionMakerFocusV3 = True Then
            UpgradeNutritionMakerFocusV3()
        End If
        If NutritionMakerPlusV3 = True Then
            UpgradeNutritionMakerPlusV3()
        End If
        If ManagementMaker = True Then
            UpgradeManagementMaker()
        End If
        SHChangeNotify(&H8000000, 0, 0, 0)
        MsgBox("Done Upgrading")
        ' The form closes after one pass; running the tool again would find the old Start menu
        ' folders gone wherever deletion succeeded.
        Me.Close()
    End Sub

    Private Sub PBCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PBCancel.Click
        Me.Close()
    End Sub
End Class
