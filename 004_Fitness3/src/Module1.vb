''' <summary>
''' Provides the application's shared services: one shared OleDb connection with lookup recordsets
''' loaded at start-up, registry and ini settings, serial checks for related installed programs, a
''' one-time conversion from an older database, update checks, and launching of help and other
''' windows. Main attaches a thread-exception handler and runs FmStart. Many members read Security,
''' DB or DBMPath, so those must be assigned before the members are used. Conversion runs from
''' LinkPrograms or Upgrade to NeedsUpgrade, which names the old registry application, and then to
''' ConvertData, which copies rows inside one transaction on DB and finishes with NoPrompt. A small
''' printer device-context emulation maps integer handles onto a private list of PrinterSettings.
''' </summary>
Module Module1


    ' gdi32's printer device context, which Mono can't call: CreateDC names a printer, and
    ' GetDeviceCaps answers from its default page at 100 pixels per inch (sizes in millimetres).
    Private DCPrinters As New List(Of System.Drawing.Printing.PrinterSettings)
    ''' <summary>
    ''' Treats hDc as the 1-based index that CreateDC returned, so handle 1 reads the first printer
    ''' added; a zero or unknown handle throws an out-of-range error. Sizes come from the printer's
    ''' default page with the hard margin removed from both sides.
    ''' </summary>
    Public Function GetDeviceCaps(ByVal hDc As IntPtr, ByVal funct As Integer) As Integer
        Dim S = DCPrinters(hDc.ToInt32() - 1).DefaultPageSettings
        ' PaperSize and HardMargin are in hundredths of an inch, so W and H are also pixel counts
        ' at 100 per inch. Example: width 850 with HardMarginX 25 gives W = 850 - 50 = 800.
        Dim W = S.PaperSize.Width - 2 * S.HardMarginX, H = S.PaperSize.Height - 2 * S.HardMarginY
        Select Case funct
            Case PHYSICALOFFSETX : Return CInt(S.HardMarginX)
            Case PHYSICALOFFSETY : Return CInt(S.HardMarginY)
            Case HORZRES : Return CInt(W)
            Case VERTRES : Return CInt(H)
            ' Converts hundredths of an inch to millimetres at 0.254 mm each, so W = 800 reports
            ' CInt(203.2) = 203.
            Case HORZSIZE : Return CInt(W * 0.254)
            Case VERTSIZE : Return CInt(H * 0.254)
        End Select
        ' Any index other than the six constants below answers 0.
        Return 0
    End Function
    ''' <summary>
    ''' Index values of the gdi32 GetDeviceCaps API; GetDeviceCaps answers only these six.
    ''' </summary>
    Public Const PHYSICALOFFSETX As Integer = 112
    Public Const PHYSICALOFFSETY As Integer = 113
    Public Const HORZRES As Integer = 8
    Public Const VERTRES As Integer = 10
    Public Const HORZSIZE As Integer = 4
    Public Const VERTSIZE As Integer = 6
    ''' <summary>
    ''' Only lpDeviceName is used; it becomes the PrinterName of a new PrinterSettings. The returned
    ''' handle is the list count after the add, so handles run 1, 2, 3 and so on, and none is
    ''' reused.
    ''' </summary>
    Public Function CreateDC(ByVal lpDriverName As String, ByVal lpDeviceName As String, ByVal lpOutput As String, ByVal lpInitData As IntPtr) As IntPtr
        DCPrinters.Add(New System.Drawing.Printing.PrinterSettings With {.PrinterName = lpDeviceName})
        Return New IntPtr(DCPrinters.Count)
    End Function
    ''' <summary>
    ''' Always returns True and leaves the list untouched, so every handle from CreateDC stays
    ''' usable for the life of the process.
    ''' </summary>
    Public Function DeleteDC(ByRef hDC As IntPtr) As Boolean
        Return True
    End Function

    ''' <summary>
    ''' Title strings that AppHelp compares with Security.Title to choose a help file.
    ''' </summary>
    Public Const NMPLUSTITLE As String = "Nutrition Maker Plus V3"
    Public Const NMFOCUSTITLE As String = "Nutrition Maker Focus V3"
    Public Const NMTITLE As String = "Nutrition Maker V3"
    Public Const FMTITLE As String = "Fitness Maker V3"
    Public Const FMPROTITLE As String = "Fitness Maker Professional V3"
    Public Const MAXMUSCLETITLE As String = "Max Meal Plans Premium V3"
    Public Const TPTFASSESSMENT As String = "Total PT Fitness Assessment V3"
    Public Const TPTFNUTRITION As String = "Total PT Fitness Nutrition V3"
    Public Const TPTFBOTH As String = "Total PT Fitness Nutrition/Assessment V3"
    Public Const NMDESKTOP As String = "Nutrition Maker Desktop V3"

    ''' <summary>
    ''' Supplies Title, OldTitle, Section, Demo, the module checks and DecryptPassword to the rest
    ''' of this module; it must be assigned before any member that reads it.
    ''' </summary>
    Public Security As CSecurity
    Public FMain As FmMain
    Public FStart As FmStart

    Public Audit As New CAudit
    ''' <summary>
    ''' DBMPath is a prefix with file names appended directly (AAAErrorLog.txt, the ini file), so it
    ''' must end with a path separator. OtherElteToPrograms compares it with other programs' stored
    ''' paths without regard to case.
    ''' </summary>
    Public DBMPath As String
    Public PicPath As String

    ''' <summary>
    ''' Shared by PopulateGlobalLists, DBTable, DBExecute, FormatWeightedValue and the transaction
    ''' in ConvertData; it must be open before most of them run.
    ''' </summary>
    Public DB As New Data.OleDb.OleDbConnection
    Public DC As New CADOCommand
    ''' <summary>
    ''' Lookup recordsets that PopulateGlobalLists fills once on DB and other code then reads.
    ''' </summary>
    Public DsMeasure As New CADORecordset
    Public DsUnits As New CADORecordset
    Public DsCalculators As New CADORecordset
    Public DsTime As New CADORecordset
    Public DsTimes As New CADORecordset
    Public DsWeight As New CADORecordset
    Public DsRep As New CADORecordset
    Public DsPrint As New CADORecordset
    Public DsScale As New CADORecordset
    Public DsCategory As New CADORecordset

    Public DebugFlag As Boolean = False
    Public DebugTotalTime As Double = 0
    Public DebugQueryCount As Double = 0
    Public DebugMaxTime As Double = 0
    Public DebugMinTime As Double = 0

    ''' <summary>
    ''' Reads one ini value through a 150-character buffer, so longer values come back cut short; a
    ''' missing key yields the empty default. The count returned in X is not used.
    ''' </summary>
    Public Function GetIni(ByVal Section As String, ByVal Key As String, _
    ByVal Filename As String) As String
        Dim X As Integer
        Dim TempStr As New System.Text.StringBuilder(150)
        X = Common.GetPrivateProfileString(Section, Key, "", TempStr, 150, Filename)
        Return TempStr.ToString()
    End Function

    ''' <summary>
    ''' The API result in X is ignored, so a failed write gives no signal to the caller.
    ''' </summary>
    Public Sub SetIni(ByVal Section As String, ByVal Key As String, ByVal Filename As String, ByVal Val As String)
        Dim X As Integer
        X = Common.WritePrivateProfileString(Section, Key, Val, Filename)
    End Sub

    ''' <summary>
    ''' Prepares text for a single-quoted SQL literal: each ' is doubled and every double quote is
    ''' removed. Example: it's "big" becomes it''s big.
    ''' </summary>
    Public Function DBQuote(ByVal S As String) As String
        S = Replace(S, "'", "''")
        Return Replace(S, """", "")
    End Function

    ''' <summary>
    ''' Builds a parenthesised WHERE fragment, with a leading space, that matches a fixed list of
    ''' Exercise_Counter ids or user rows ('U') flagged Module15. The text is built ending in " or
    ''' "; Left cuts those four characters, and the added ")" closes the outer parenthesis from the
    ''' start, so the result ends Module15 = True))).
    ''' </summary>
    Public Function ModuleSearchCriteria() As String
        Dim T As String
        T = " ((Exercise.Exercise_Counter in (488,500,529,576,577,648,670,671,682,684,691,723,"
        T = T & "2,46,48,54,103,104,115,151,156,157,179,237,238,292,295,353,434,439,440,"
        T = T & "800,840,890,924,1009,1050,1051,1052,1267,1270,1271,1272,1274,1277,1280,"
        T = T & "1281,1282,1283,1284,1285,1286,1287,1289,1290,1291,1292,1293,1294,1295,"
        T = T & "1296,1297,1301,1302,1303,1305,1324,1336,1366,1367,1368,1370,1371,1372,"
        T = T & "1373,1374,1376,1377,1378,1379,1380,1462,1469,1474,1531,1534,1674,1675,"
        T = T & "1729,1769,1805,1823,1859,1860,1911,1912,1915,1916,1988,1989,1990,1991,"
        T = T & "1992,1993,1994,1995) or (Exercise.Exercise_Code = 'U' and Exercise.Module15 = True)) or "
        Return Left(T, Len(T) - 4) & ")"
    End Function

    ''' <summary>
    ''' Opens each global lookup recordset on DB in this order, so DB and Security must already be
    ''' set. Calculator rows of module 0 always load; rows of modules 20 and 17 load only when the
    ''' matching Security check passes. The function always returns True; errors from Open pass to
    ''' the caller.
    ''' </summary>
    Public Function PopulateGlobalLists() As Boolean
        Dim S As String
        S = "Select Code, Description, LanguageCode, SubList, Conversion from ListCode where ListCode = 1"
        DsMeasure.Open(S, DB)
        S = "Select Code, Description, LanguageCode, SubList from ListCode where ListCode = 2 "
        S = S & "order by Description"
        DsUnits.Open(S, DB)
        S = "Select * from Calculator where [Module]=0 "
        If Security.IsFunctional() Then
            S = S & "or [Module]=20 "
        End If
        If Security.IsNutrition() Then
            S = S & "or [Module]=17 "
        End If
        S = S & "order by CategoryId, CalcName"
        DsCalculators.Open(S, DB)
        S = "Select * from ListCode where ListCode = 7 and LanguageCode = 0 order by Code"
        DsTime.Open(S, DB)
        S = "Select * from ListCode where ListCode = 6 and LanguageCode = 0 order by Code"
        DsWeight.Open(S, DB)
        S = "Select * from ListCode where ListCode = 8 and LanguageCode = 0 order by Code"
        DsTimes.Open(S, DB)
        S = "Select * from ListCode where ListCode = 9 and LanguageCode = 0 order by Code"
        DsRep.Open(S, DB)
        S = "Select * from ListCode where ListCode = 10 and LanguageCode = 0 order by Code"
        DsPrint.Open(S, DB)
        S = "Select * from ListCode where ListCode = 14 and LanguageCode = 0 order by Code"
        DsScale.Open(S, DB)
        S = "Select * from TestCategories order by CategoryId"
        DsCategory.Open(S, DB)
        Return True
    End Function

    ''' <summary>
    ''' Turns a hex-encoded network code, via Common.HexBin, back into text with the same rolling
    ''' XOR as DecryptPass, then returns its first four characters as a Short. Any runtime error,
    ''' such as bad hex or an empty, non-numeric or overflowing result, goes to the handler and
    ''' returns 0.
    ''' </summary>
    Public Function DecryptNetwork(ByRef S As String) As Short
        Dim lngCharacter As Short
        Dim vntKey As Short
        Dim strCharacter As Short
        Dim strKeycode As String = ""

        Dim UseKey() As Short
        ReDim UseKey(255)
        Dim Preset As String
        Dim PresetKey As String

        On Error GoTo DecryptNetwork_Err

        PresetKey = Common.HexBin(S)

        Dim Cnt As Short
        Dim KeyLen As Short
        Dim X2 As Short
        Dim X3 As Short

        ' X2 seeds the chain; after that each decoded character becomes X2 for the next one, so a
        ' wrong input character also changes the character that follows it.
        X2 = 29
        Cnt = 1
        ' UseKey(1..16) holds the key string's character codes; index 0 is not used, and Cnt
        ' cycles from 1 to KeyLen.
        KeyLen = Len("CRSTEYSYTVRRREWQ")
        For lngCharacter = 1 To KeyLen
            UseKey(lngCharacter) = Asc(Mid("CRSTEYSYTVRRREWQ", lngCharacter, 1))
        Next lngCharacter

        For lngCharacter = 1 To Len(PresetKey)
            vntKey = Asc(Mid(PresetKey, lngCharacter, 1))
            ' Each output code is the input code XOR the key byte XOR the previous output XOR a
            ' position term. lngCharacter / 7 is floating division, taken Mod 255, then made an
            ' integer for the Xor: positions 1 to 3 add 0 and position 4 (about 0.57) adds 1.
            X3 = vntKey Xor UseKey(Cnt) Xor X2 Xor _
            (lngCharacter / 7 Mod 255)
            strKeycode = strKeycode & Chr(X3)
            X2 = X3
            ' Cnt wraps from KeyLen back to 1, so the key repeats every 16 characters.
            Cnt = Cnt + 1
            If Cnt > KeyLen Then
                Cnt = 1
            End If
        Next

        Return CShort(Left(strKeycode, 4))

DecryptNetwork_Err:
        Return 0
    End Function

    ''' <summary>
    ''' Decodes an encrypted password given either bare or wrapped in one pair of parentheses, which
    ''' are removed first. It uses the same key, seed and chaining as DecryptNetwork but returns all
    ''' of the decoded text; any runtime error returns the empty string.
    ''' </summary>
    Public Function DecryptPass(ByRef S As String) As String
        Dim lngCharacter As Short
        Dim vntKey As Short
        Dim strCharacter As Short
        Dim strKeycode As String = ""

        Dim UseKey() As Short
        ReDim UseKey(255)
        Dim Preset As String

        On Error GoTo DecryptPass_Err

        ' Both ends must match to be stripped: "(abc)" decodes abc, while "(abc" is decoded as
        ' given, parenthesis included.
        If Left(S, 1) = "(" And Right(S, 1) = ")" Then
            Preset = Mid(S, 2, Len(S) - 2)
        Else
            Preset = S
        End If

        Dim Cnt As Short
        Dim KeyLen As Short
        Dim X2 As Short
        Dim X3 As Short

        X2 = 29
        Cnt = 1
        KeyLen = Len("CRSTEYSYTVRRREWQ")
        For lngCharacter = 1 To KeyLen
            UseKey(lngCharacter) = Asc(Mid("CRSTEYSYTVRRREWQ", lngCharacter, 1))
        Next lngCharacter

        ' An empty Preset skips the loop and returns the empty string.
        For lngCharacter = 1 To Len(Preset)
            vntKey = Asc(Mid(Preset, lngCharacter, 1))
            X3 = vntKey Xor UseKey(Cnt) Xor X2 Xor _
            (lngCharacter / 7 Mod 255)
            strKeycode = strKeycode & Chr(X3)
            X2 = X3
            Cnt = Cnt + 1
            If Cnt > KeyLen Then
                Cnt = 1
            End If
        Next

        Return strKeycode

DecryptPass_Err:
        Return ""
    End Function

    ''' <summary>
    ''' Accepts text of the form high/low where both parts convert to Short and lie in 20 to 400
    ''' inclusive. Example: "120/80" is True. "120" and "500/80" are False, and so is "120/x",
    ''' because the failed conversion jumps to False_Entry.
    ''' </summary>
    Public Function ValidBloodPressure(ByRef BP As String) As Boolean
        On Error GoTo False_Entry
        Dim H As Short
        Dim L As Short
        Dim Loc As Short

        ValidBloodPressure = False

        Loc = InStr(1, BP, "/")
        If Loc = 0 Then
            Exit Function
        End If

        ' Takes everything before the first slash. A second slash stays in the low part and makes
        ' its conversion fail, so "120/80/1" is rejected.
        H = Left(BP, Loc - 1)

        If H < 20 Or H > 400 Then
            Exit Function
        End If

        L = Right(BP, Len(BP) - Loc)

        If L < 20 Or L > 400 Then
            Exit Function
        End If

        Return True

False_Entry:
        Return False
    End Function

    ''' <summary>
    ''' Turns a space-separated search phrase into LIKE tests on column F joined with and, so every
    ''' word must appear somewhere in that column. Example: F = Name and S = "red apple" give Name
    ''' like '%red%' and Name like '%apple%' followed by a space. An empty or all-space S gives the
    ''' empty string.
    ''' </summary>
    Public Function SQLLike(ByVal F As String, ByVal S As String) As String
        S = Trim(S)
        SQLLike = ""
        ' Each pass cuts one word off the front. Two spaces in a row give an empty word and so a
        ' like '%%' test, which matches any non-null value.
        Do While Len(S) <> 0
            If InStr(1, S, " ") > 0 Then
                SQLLike = SQLLike & F & " like '%" & Left(S, InStr(1, S, " ") - 1)
                S = Mid(S, InStr(1, S, " ") + 1)
                SQLLike = SQLLike & "%' and "
            Else
                SQLLike = SQLLike & F & " like '%" & S & "%' "
                S = ""
            End If
        Loop
    End Function

    ''' <summary>
    ''' Drops one trailing s or S from each space-separated word longer than one character and keeps
    ''' single spaces between words. Example: "Apples Pears s" gives "Apple Pear s". S is ByRef, so
    ''' the caller's variable is trimmed and then left empty when the loop ends.
    ''' </summary>
    Public Function RemoveS(ByRef S As String) As String
        S = Trim(S)
        RemoveS = ""
        Do While Len(S) <> 0
            If InStr(1, S, " ") > 0 Then
                ' Left(S, InStr(...)) includes the space, so > 2 means the word itself has at
                ' least two characters.
                If UCase(Trim(Mid(S, InStr(1, S, " ") - 1, 1))) = "S" And _
                Len(Left(S, InStr(1, S, " "))) > 2 Then
                    RemoveS = RemoveS & Left(S, InStr(1, S, " ") - 2) & " "
                Else
                    RemoveS = RemoveS & Left(S, InStr(1, S, " ") - 1) & " "
                End If
                S = Mid(S, InStr(1, S, " ") + 1)
            Else
                ' Applies the same rule to the last word, which has no trailing space, using
                ' Len(S) > 1.
                If UCase(Trim(Right(S, 1))) = "S" And Len(S) > 1 Then
                    RemoveS = RemoveS & Left(S, Len(S) - 1)
                Else
                    RemoveS = RemoveS & S
                End If
                S = ""
            End If
        Loop
    End Function

    ''' <summary>
    ''' A serial counts as demo when it is empty or starts with 40A0; callers treat False as a
    ''' non-demo copy.
    ''' </summary>
    Public Function GetExerciseDemo(ByVal Code As String) As Boolean
        If Code = "" Then
            Return True
        ElseIf Left(Code, 4) = "40A0" Then
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Same rule with the prefix AAAA.
    ''' </summary>
    Public Function GetManageDemo(ByVal Code As String) As Boolean
        If Code = "" Then
            Return True
        ElseIf Left(Code, 4) = "AAAA" Then
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Same rule with the prefix 50A0.
    ''' </summary>
    Public Function GetExerciseDemo5(ByVal Code As String) As Boolean
        If Code = "" Then
            Return True
        ElseIf Left(Code, 4) = "50A0" Then
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Demo when empty or when it starts with 60A0, AAAAA or 11111.
    ''' </summary>
    Public Function GetExerciseDemo6(ByVal Code As String) As Boolean
        If Code = "" Then
            Return True
        ElseIf Left(Code, 4) = "60A0" _
        Or Left(Code, 5) = "AAAAA" Or Left(Code, 5) = "11111" Then
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Returns True as soon as one of three registry entries holds a decrypted serial that
    ''' GetExerciseDemo5 does not treat as demo. GetSetting reads the per-user VB settings store and
    ''' returns the empty default when a key is missing, which counts as demo.
    ''' </summary>
    Public Function V5Exists() As Boolean
        Dim S As String
        S = Security.DecryptPassword(GetSetting("Exercise Pro V5", "ExercisePro", "SerialNumber", ""))
        If Not GetExerciseDemo5(S) Then
            Return True
        End If
        S = Security.DecryptPassword(GetSetting("Exercise Pro - Active Care V5", "ActiveCare", "SerialNumber", ""))
        If Not GetExerciseDemo5(S) Then
            Return True
        End If
        S = Security.DecryptPassword(GetSetting("Exercise Expert V5", "ExerciseExpert", "SerialNumber", ""))
        If Not GetExerciseDemo5(S) Then
            Return True
        End If
        Return False
    End Function

    ''' <summary>
    ''' Same check as V5Exists over the three V6 entries, judged by GetExerciseDemo6.
    ''' </summary>
    Public Function V6Exists() As Boolean
        Dim S As String

        S = Security.DecryptPassword(GetSetting("Exercise Pro V6", "ExercisePro", "SerialNumber", ""))
        If Not GetExerciseDemo6(S) Then
            Return True
        End If
        S = Security.DecryptPassword(GetSetting("Exercise Pro - Active Care V6", "ActiveCare", "SerialNumber", ""))
        If Not GetExerciseDemo6(S) Then
            Return True
        End If
        S = Security.DecryptPassword(GetSetting("Exercise Expert V6", "ExerciseExpert", "SerialNumber", ""))
        If Not GetExerciseDemo6(S) Then
            Return True
        End If
        Return False
    End Function


    ''' <summary>
    ''' Returns True when another program has a non-demo serial and a stored DBMPath that differs
    ''' from this program's DBMPath, ignoring case. Entries are tried in order and the first hit
    ''' wins. The unversioned entries are checked only when neither V5Exists nor V6Exists finds a
    ''' non-demo serial.
    ''' </summary>
    Public Function OtherElteToPrograms() As Boolean
        Dim S As String

        S = Security.DecryptPassword(GetSetting("Exercise Pro V6", "ExercisePro", "SerialNumber", ""))
        ' A missing DBMPath setting reads as empty, which differs from any non-empty DBMPath, so
        ' such a program counts as found.
        If Not GetExerciseDemo6(S) And _
        Not UCase(DBMPath) = UCase(GetSetting("Exercise Pro V6", "ExercisePro", "DBMPath", "")) Then
            Return True
        End If
        S = Security.DecryptPassword(GetSetting("Exercise Pro - Active Care V6", "ActiveCare", "SerialNumber", ""))
        If Not GetExerciseDemo6(S) And _
        Not UCase(DBMPath) = UCase(GetSetting("Exercise Pro - Active Care V6", "ActiveCare", "DBMPath", "")) Then
            Return True
        End If
        S = Security.DecryptPassword(GetSetting("Exercise Expert V6", "ExerciseExpert", "SerialNumber", ""))
        If Not GetExerciseDemo6(S) And _
        Not UCase(DBMPath) = UCase(GetSetting("Exercise Expert V6", "ExerciseExpert", "DBMPath", "")) Then
            Return True
        End If
        S = Security.DecryptPassword(GetSetting("Total PT Fitness Exercise V6", "OBVETRAExercise", "SerialNumber", ""))
        If Not GetExerciseDemo6(S) And _
        Not UCase(DBMPath) = UCase(GetSetting("Total PT Fitness Exercise V6", "OBVETRAExercise", "DBMPath", "")) Then
            Return True
        End If
        S = Security.DecryptPassword(GetSetting("Exercise Pro V5", "ExercisePro", "SerialNumber", ""))
        If Not GetExerciseDemo5(S) And _
        Not UCase(DBMPath) = UCase(GetSetting("Exercise Pro V5", "ExercisePro", "DBMPath", "")) Then
            Return True
        End If
        S = Security.DecryptPassword(GetSetting("Exercise Pro - Active Care V5", "ActiveCare", "SerialNumber", ""))
        If Not GetExerciseDemo5(S) And _
        Not UCase(DBMPath) = UCase(GetSetting("Exercise Pro - Active Care V5", "ActiveCare", "DBMPath", "")) Then
            Return True
        End If
        S = Security.DecryptPassword(GetSetting("Exercise Expert V5", "ExerciseExpert", "SerialNumber", ""))
        If Not GetExerciseDemo5(S) And _
        Not UCase(DBMPath) = UCase(GetSetting("Exercise Expert V5", "ExerciseExpert", "DBMPath", "")) Then
            Return True
        End If
        If Not V5Exists() And Not V6Exists() Then
            S = Security.DecryptPassword(GetSetting("Exercise Pro", "ExercisePro", "SerialNumber", ""))
            If Not GetExerciseDemo(S) And _
            Not UCase(DBMPath) = UCase(GetSetting("Exercise Pro", "ExercisePro", "DBMPath", "")) Then
                Return True
            End If
            S = Security.DecryptPassword(GetSetting("Exercise Pro - Active Care", "ActiveCare", "SerialNumber", ""))
            If Not GetExerciseDemo(S) And _
            Not UCase(DBMPath) = UCase(GetSetting("Exercise Pro - Active Care", "ActiveCare", "DBMPath", "")) Then
                Return True
            End If
            S = Security.DecryptPassword(GetSetting("Exercise Expert", "ExerciseExpert", "SerialNumber", ""))
            If Not GetExerciseDemo(S) And _
            Not UCase(DBMPath) = UCase(GetSetting("Exercise Expert", "ExerciseExpert", "DBMPath", "")) Then
                Return True
            End If
        End If

        S = Security.DecryptPassword(GetSetting("Management Maker", "ManagementMaker", "SerialNumber", ""))
        If Not GetManageDemo(S) And _
          Not UCase(DBMPath) = UCase(GetSetting("Management Maker", "ManagementMaker", "DBMPath", "")) Then
            Return True
        End If

        S = Security.DecryptPassword(GetSetting("Total PT Fitness Office", "ManagementMaker", "SerialNumber", ""))
        If Not GetManageDemo(S) And _
          Not UCase(DBMPath) = UCase(GetSetting("Total PT Fitness Office", "ManagementMaker", "DBMPath", "")) Then
            Return True
        End If
        Return False
    End Function


    ''' <summary>
    ''' Demo when the code is empty or starts with AAAA. It uses Substring, so a non-empty code must
    ''' be at least four characters long.
    ''' </summary>
    Private Function GetMakerDemo(ByVal Code As String) As Boolean
        If Code = "" Then
            Return True
        ElseIf Code.Substring(0, 4) = "AAAA" Then
            Return True
        Else
            Return False
        End If
    End Function


    ''' <summary>
    ''' Finds an older program whose data can be converted. It returns False in demo mode or once
    ''' Convert3 is stored as True by NoPrompt; otherwise it checks six registry applications in a
    ''' fixed order. The first with a non-demo Serial sets DPath to that application's registry
    ''' name, which ConvertData then uses as its source key.
    ''' </summary>
    Public Function NeedsUpgrade(ByRef DPath As String) As Boolean
        Dim S As String


        If Security.Demo Then
            Return False
        End If

        If GetReg("Convert3", "False") = "True" Then
            Return False
        End If

        S = Security.DecryptPassword(GetSetting("Nutrition Maker Plus", "FitnessMaker", "Serial", ""))
        If Not GetMakerDemo(S) Then
            DPath = "Nutrition Maker Plus"
            Return True
        End If
        S = Security.DecryptPassword(GetSetting("Nutrition Maker Focus", "FitnessMaker", "Serial", ""))
        If Not GetMakerDemo(S) Then
            DPath = "Nutrition Maker Focus"
            Return True
        End If
        S = Security.DecryptPassword(GetSetting("Fitness Maker Professional", "FitnessMaker", "Serial", ""))
        If Not GetMakerDemo(S) Then
            DPath = "Fitness Maker Professional"
            Return True
        End If
        S = Security.DecryptPassword(GetSetting("Nutrition Maker", "FitnessMaker", "Serial", ""))
        If Not GetMakerDemo(S) Then
            DPath = "Nutrition Maker"
            Return True
        End If
        S = Security.DecryptPassword(GetSetting("Fitness Maker", "FitnessMaker", "Serial", ""))
        If Not GetMakerDemo(S) Then
            DPath = "Fitness Maker"
            Return True
        End If
        S = Security.DecryptPassword(GetSetting("Max Meal Plans Premium", "FitnessMaker", "Serial", ""))
        If Not GetMakerDemo(S) Then
            DPath = "Max Meal Plans Premium"
            Return True
        End If

        Return False
    End Function

    ''' <summary>
    ''' Fetches a version string and compares it with Application.ProductVersion using
    ''' System.Version, so each part compares as a number: 3.0.12 is newer than 3.0.9. An empty
    ''' response does nothing. Network failures and malformed text end in the Catch, which shows a
    ''' message only when ShowMsg is True.
    ''' </summary>
    Public Sub CheckForUpdate(Optional ByVal ShowMsg As Boolean = False)
        '''''''''''''''
        'Check for program update
        '''''''''''''''

        Dim webClient As New System.Net.WebClient
        Dim UpgVer As String
        Dim sr As IO.StreamReader
        Dim Frm As FmDownloadProgress
        Try

            sr = New IO.StreamReader(webClient.OpenRead("http://www.updates.example/demo/fmupg.txt"))
            UpgVer = sr.ReadToEnd
            sr.Close()

            If Not UpgVer = "" Then
                ' Trim drops surrounding whitespace such as a trailing line break; Version still
                ' throws on text that is not two to four numeric parts.
                If New Version(UpgVer.Trim()) > New Version(Application.ProductVersion) Then

                    If MsgBox("A new version is available on the internet. Would you like to upgrade your software?", vbYesNo, Security.Title) = vbYes Then
                        Frm = New FmDownloadProgress
                        Frm.Source = "http://www.updates.example/demo/fmV3upg.exe"
                        Frm.Target = System.Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\fmv3upg.exe"
                        ' ShowDialog blocks until the progress form closes; the installer is then
                        ' started from the same Target path.
                        Frm.ShowDialog()

                        ' On major version 6 and later, the runas verb starts the installer with
                        ' an elevation prompt; older systems start it directly. Either way, End
                        ' then terminates this application at once.
                        If Environment.OSVersion.Version.Major >= 6 Then
                            Dim info As New ProcessStartInfo
                            info.FileName = System.Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\fmv3upg.exe"
                            info.Verb = "runas"
                            System.Diagnostics.Process.Start(info)
                        Else
                            System.Diagnostics.Process.Start(System.Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\fmv3upg.exe")
                        End If
                        End
                    End If
                Else
                    If ShowMsg Then
                        MsgBox("You already have the latest version.", vbOKOnly, Security.Title)
                    End If
                End If
            End If
        Catch ex As Exception
            System.Diagnostics.Debug.WriteLine("Error on CheckforUpdate: " & ex.Message)
            If ShowMsg Then
                MsgBox("Unable to check for updates. " & ex.Message, vbOKOnly, Security.Title)
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Handles exceptions on the UI thread: it tells the user, then appends the message and stack
    ''' trace to the log file through WriteEvent.
    ''' </summary>
    Public Sub Application_ThreadException(ByVal sender As Object, _
                ByVal e As System.Threading.ThreadExceptionEventArgs)
        MsgBox("A fatal error has occured in the application. Unable to perform this action. " & _
        "For more details please see the windows application event log. " & _
        "It is recommended that you restart your application.", MsgBoxStyle.OkOnly, Security.Title)
        WriteEvent("Fatal Error: " & e.Exception.Message & " " & e.Exception.StackTrace)
    End Sub

    <STAThread()> _
    Sub Main(ByVal Args() As String)
        ' The handler is attached before Application.Run so that exceptions raised while FmStart
        ' runs reach it.
        AddHandler Application.ThreadException, AddressOf Application_ThreadException
        Application.Run(New FmStart)
    End Sub

    ''' <summary>
    ''' Offers to link with other installed programs unless LinkPrograms is stored as False or
    ''' OtherElteToPrograms finds none. If older data still needs converting, the user may convert
    ''' first, cancel, or confirm linking without it. Declining the link can store LinkPrograms =
    ''' False so the question stops. Accepting starts the separate program and ends this process
    ''' whether or not the start worked.
    ''' </summary>
    Public Sub LinkPrograms()
        Dim MKPath As String
        Dim Val As MsgBoxResult
        MKPath = ""
        If GetReg("LinkPrograms", "True") = "False" Then Exit Sub
        If Not OtherElteToPrograms() Then Exit Sub
        If NeedsUpgrade(MKPath) Then
            Val = MsgBox("Other ElteTo Software programs have been detected but you have not upgraded your data from a previous version. " & _
            "We strongly recommend that you upgrade first otherwise data may be lost. Do you wish to upgrade now? ", MsgBoxStyle.YesNoCancel, Security.Title)
            If Val = MsgBoxResult.Yes Then
                Upgrade()
            ElseIf Val = MsgBoxResult.Cancel Then
                Exit Sub
            ElseIf MsgBox("Are you sure you want to link without upgrading your data? Data will be lost.", MsgBoxStyle.YesNo) = MsgBoxResult.No Then
                Exit Sub
            End If
        End If
        Val = MsgBox("Other ElteTo Software programs have been detected. We recommend that you link the programs allowing them to share data. " & _
        "Do you wish to link the programs?", MsgBoxStyle.YesNo, Security.Title)
        If Val = MsgBoxResult.No Then
            Val = MsgBox("Do you wanted to be prompted again to link programs?", MsgBoxStyle.YesNo, Security.Title)
            If Val = MsgBoxResult.No Then
                SetReg("LinkPrograms", "False")
            End If
            Exit Sub
        End If

        MsgBox(Security.Title & " will be closed while the upgrade process takes place.", MsgBoxStyle.OkOnly, Security.Title)
        Try
            ' Removing the last 13 characters leaves the folder only when the executable's file
            ' name plus its leading backslash is exactly 13 characters long; the helper's name is
            ' then appended.
            System.Diagnostics.Process.Start(Application.ExecutablePath.Substring(0, Application.ExecutablePath.Length - 13) & "\ZalbeNex.exe")
        Catch
            MsgBox("Unable to find Upgrade program.", MsgBoxStyle.OkOnly, Security.Title)
        End Try
        End

    End Sub

    ''' <summary>
    ''' Rows of a query whose values are passed as positional ? parameters.
    ''' </summary>
    Public Function DBTable(ByVal SQL As String, ByVal ParamArray Values() As Object) As DataTable
        ' OleDb binds parameters by position, so the name "?" is only a placeholder and Values
        ' must follow the order of the ? marks in SQL. Example: DBTable("Select * from Client
        ' where ClientId = ?", 5). Fill opens DB itself if it is closed and closes it again
        ' afterwards.
        Dim Cmd As New OleDb.OleDbCommand(SQL, DB)
        Dim DA As New OleDb.OleDbDataAdapter
        DBTable = New DataTable
        For Each V As Object In Values
            Cmd.Parameters.AddWithValue("?", V)
        Next
        DA.SelectCommand = Cmd
        DA.Fill(DBTable)
    End Function

    ''' <summary>
    ''' Runs a statement whose values are passed as positional ? parameters.
    ''' </summary>
    Public Sub DBExecute(ByVal SQL As String, ByVal ParamArray Values() As Object)
        ' Unlike DBTable, ExecuteNonQuery needs DB already open. No transaction is attached, so
        ' this cannot run while a transaction is pending on DB.
        Dim Cmd As New OleDb.OleDbCommand(SQL, DB)
        For Each V As Object In Values
            Cmd.Parameters.AddWithValue("?", V)
        Next
        Cmd.ExecuteNonQuery()
    End Sub

    ''' <summary>
    ''' Values live in the per-user VB settings store under Security.OldTitle and Security.Section,
    ''' and Def is returned when the value is absent. Name and Def are ByRef but are not changed.
    ''' </summary>
    Public Function GetReg(ByRef Name As String, ByRef Def As String) As String
        GetReg = GetSetting(Security.OldTitle, Security.Section, Name, Def)
    End Function

    ''' <summary>
    ''' Always returns True; SaveSetting raises an error on failure instead of reporting it.
    ''' </summary>
    Public Function SetReg(ByVal Key As String, ByVal Val As String) As Boolean
        SaveSetting(Security.OldTitle, Security.Section, Key, Val)
        Return True
    End Function

    ''' <summary>
    ''' Appends one time-stamped line to AAAErrorLog.txt in DBMPath. Any failure, such as a
    ''' read-only folder, is only written to the debug output.
    ''' </summary>
    Public Sub WriteEvent(ByVal S As String)
        Try
            Dim b As New IO.StreamWriter(DBMPath & "AAAErrorLog.txt", True)
            b.WriteLine(DateTime.Now.ToShortDateString & " " & DateTime.Now.ToLongTimeString & ": " & S)
            b.Flush()
            b.Close()
        Catch
            Debug.WriteLine("Error in WriteEvent")
        End Try

    End Sub

    ''' <summary>
    ''' Finds a control by Name in CS and in up to two levels of children; controls nested deeper
    ''' are not searched. Each top-level control is checked with its children and grandchildren
    ''' before the next one, and Nothing is returned when no name matches.
    ''' </summary>
    Public Function GetControl(ByVal N As String, ByRef CS As Control.ControlCollection) As Control
        For Each Cntl As Control In CS
            If Cntl.Name = N Then
                Return Cntl
            End If
            If Cntl.Controls.Count > 0 Then
                For Each Cntl1 As Control In Cntl.Controls
                    If Cntl1.Name = N Then
                        Return Cntl1
                    End If
                    If Cntl1.Controls.Count > 0 Then
                        For Each Cntl2 As Control In Cntl1.Controls
                            If Cntl2.Name = N Then
                                Return Cntl2
                            End If
                        Next
                    End If
                Next
            End If
        Next
        Return Nothing
    End Function

    ''' <summary>
    ''' Searches the nodes depth-first at any depth and returns the first node whose Key equals Key,
    ''' or Nothing. A recursive call returns only a matching node or Nothing, so the extra Key check
    ''' always passes.
    ''' </summary>
    Public Function FindNode(ByRef NS As Infragistics.Win.UltraWinTree.TreeNodesCollection, ByVal Key As String) As Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim Ret As Infragistics.Win.UltraWinTree.UltraTreeNode

        For Each t As Infragistics.Win.UltraWinTree.UltraTreeNode In NS
            If t.Key = Key Then
                Return t
            End If
            If t.Nodes.Count > 0 Then
                Ret = FindNode(t.Nodes, Key)
                If Not Ret Is Nothing Then
                    If Ret.Key = Key Then
                        Return (Ret)
                    End If
                End If
            End If
        Next
        Return Nothing

    End Function


    ''' <summary>
    ''' Loads image file S, makes it 8-bit grayscale and redraws it, scaled to the viewer's current
    ''' size, into a new 16-bit image. That image becomes Pic.Image only when every step succeeds.
    ''' Both failure paths log through WriteEvent and return False, leaving Pic unchanged.
    ''' </summary>
    Public Function LoadPic(ByVal Pic As Leadtools.WinForms.RasterImageViewer, ByVal S As String) As Boolean
        Dim MyCodec As New Leadtools.Codecs.RasterCodecs
        Dim MyImage As Leadtools.RasterImage = Nothing
        Dim OImage As Leadtools.RasterImage
        Dim Gra As System.Drawing.Graphics
        Dim GPImage As System.Drawing.Image
        Dim GrayScaleDeviceCmd As Leadtools.ImageProcessing.CreateGrayscaleImageCommand = New Leadtools.ImageProcessing.CreateGrayscaleImageCommand
        Dim gc As Leadtools.RasterImageGdiPlusGraphicsContainer

        Try
            ' A load failure returns here, before the second Try, so that block's Finally never
            ' runs on an image that failed to load.
            OImage = MyCodec.Load(S)
        Catch ex As Exception
            WriteEvent("Unable to perform codecs.load on " & S & ". Error: " & ex.Message)
            MyCodec.Dispose()
            Return False
        End Try

        Try
            ' The grayscale command changes OImage in place before it is converted for GDI+.
            GrayScaleDeviceCmd.BitsPerPixel = 8
            GrayScaleDeviceCmd.Run(OImage)
            GPImage = OImage.ConvertToGdiPlusImage()

            ' The size is taken from Pic at call time; resizing the viewer later does not rescale
            ' this image.
            MyImage = New Leadtools.RasterImage(Leadtools.RasterMemoryFlags.Conventional, _
            Pic.Width, Pic.Height, 16, _
            Leadtools.RasterByteOrder.Bgr, Leadtools.RasterViewPerspective.BottomLeft, Nothing, IntPtr.Zero, 0)

            'Use Gdi+ to display the rasterimage
            gc = MyImage.CreateGdiPlusGraphics()
            Gra = gc.Graphics
            Gra.InterpolationMode = Drawing2D.InterpolationMode.HighQualityBicubic
            ' Drawing from -1,-1 at one pixel larger than the target covers the outer rows and
            ' columns of the new bitmap.
            Gra.DrawImage(GPImage, -1, -1, Pic.Width + 1, Pic.Height + 1)
            Gra.Dispose()
            GPImage.Dispose()
        Catch ex As Exception
            WriteEvent("Unable to perform picture resize on " & S & ". Error: " & ex.Message)
            Return False
        Finally
            ' Runs on success and on failure; gc is tested because the exception may come before
            ' it was created.
            If gc IsNot Nothing Then gc.Dispose()
            OImage.Dispose()
            MyCodec.Dispose()
        End Try

        Pic.Image = MyImage
        Return True

    End Function


    ''' <summary>
    ''' Removes &lt;div&gt; and &lt;/div&gt; tags and turns &amp;nbsp; into spaces; other tags and
    ''' entities pass through unchanged.
    ''' </summary>
    Public Function GetRTF(ByVal S As String) As String
        S = S.Replace("<div>", "")
        S = S.Replace("</div>", "")
        S = S.Replace("&nbsp;", " ")
        Return S
    End Function

    ''' <summary>
    ''' Converts data from an older program when NeedsUpgrade finds one and returns ConvertData's
    ''' result. When none is found, it returns False without showing anything. A progress form stays
    ''' up while ConvertData runs on the UI thread.
    ''' </summary>
    Public Function Upgrade() As Boolean
        Dim S As String
        S = ""
        If Not NeedsUpgrade(S) Then
            Exit Function
        End If

        Dim Val As Integer
        Val = MsgBox("A previous version of " & Security.Title & " exists on this system. " & _
        "Do you wish to convert the data from this version into this version?", MsgBoxStyle.YesNo, "Convert?")

        Val = vbYes

        If Val = vbYes Then

            Dim frm As New FmProgressMsg
            frm.Msg = "Upgrading Data from Previous Version for " & Security.Title & "."
            frm.Show()
            frm.Refresh()
            ' The half-second pause comes after Refresh so the painted message is on screen before
            ' ConvertData blocks the UI thread.
            Threading.Thread.Sleep(500)

            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor
            Upgrade = ConvertData(S)

            NoPrompt()

            frm.Close()
        ElseIf MsgBoxResult.No = MsgBox("Do you wish to be prompted to convert data from the previous version next time you start " & Security.Title & "?", MsgBoxStyle.YesNo) Then
            NoPrompt()
        End If


    End Function

    ''' <summary>
    ''' Records that conversion is done or declined. NeedsUpgrade reads the Convert3 registry value;
    ''' the same flag is also written to the ini file in both DBMPath and the startup folder.
    ''' </summary>
    Public Sub NoPrompt()
        SetReg("Convert3", "True")
        SetIni("ElteTo", "Convert3", DBMPath & "ElteTo.ini", "True")
        SetIni("ElteTo", "Convert3", Application.StartupPath & "\ElteTo.ini", "True")
    End Sub

    ''' <summary>
    ''' Rescales one test's stored Value and Goal into points from 0 to Total. It does this for each
    ''' old-database ClientTests row with TestId = TId and TestCode E, writing the results through
    ''' DC inside DTrans. calc = Total \ (SourceMax - SourceMin) uses integer division, so SourceMax
    ''' must differ from SourceMin. YesNo tests and 0/1 tests (SourceMax = 1) score all or nothing;
    ''' other tests scale linearly.
    ''' </summary>
    Public Sub AdjustTest(ByVal TId As Short, ByRef DB2 As Data.OleDb.OleDbConnection, ByRef DTrans As System.Data.OleDb.OleDbTransaction, _
    ByVal SourceMax As Short, ByVal SourceMin As Short, ByVal Total As Short, _
    ByVal HigherBetter As Boolean, ByVal YesNo As Boolean)
        Dim Val As Short
        Dim Goal As Short
        Dim calc As Short
        Dim DS As New CADORecordset
        ' Example: AdjustTest(47, ..., 5, 1, 18, True, False) gives calc = 18 \ 4 = 4, so a stored
        ' value of 3 becomes (5 - 3) * 4 = 8.
        calc = CShort((Total) \ CShort(SourceMax - SourceMin))
        Dim S As String

        S = "Select Value, Goal, ClientId, Key from ClientTests where TestId = " & TId.ToString()
        S = S & " and TestCode = 'E'"
        DS.Open(S, DB2)
        Do While Not DS.EOF
            If YesNo Then
                ' YesNo: a value of 2 scores Total when HigherBetter is set, a value of 1 scores
                ' Total when it is not, and anything else scores 0.
                If (DS.Fields("Value").value = 2 And HigherBetter) Or (DS.Fields("Value").value = 1 And Not HigherBetter) Then
                    Val = Total
                Else
                    Val = 0
                End If
            ElseIf SourceMax = 1 Then
                If (DS.Fields("Value").value = 0 And HigherBetter) Or (DS.Fields("Value").value = 1 And Not HigherBetter) Then
                    Val = Total
                Else
                    Val = 0
                End If
            ElseIf HigherBetter Then
                ' With HigherBetter, SourceMax maps to 0 and lower values earn more. Without it,
                ' test 48 (4, 0, 84) gives calc = 21, and a value of 3 becomes 63.
                Val = CShort((SourceMax - DS.Fields("Value").value) * calc)
            Else
                Val = CShort((DS.Fields("Value").value - SourceMin) * calc)
            End If
            ' A null Goal is left out of the update, so the new row keeps the Goal it was copied
            ' with.
            If Not IsDBNull(DS.Fields("Goal").value) Then
                If YesNo Then
                    If (DS.Fields("Goal").value = 2 And HigherBetter) Or (DS.Fields("Goal").value = 1 And Not HigherBetter) Then
                        Goal = Total
                    Else
                        Goal = 0
                    End If
                ElseIf SourceMax = 1 Then
                    If (DS.Fields("Goal").value = 0 And HigherBetter) Or (DS.Fields("Goal").value = 1 And Not HigherBetter) Then
                        Goal = Total
                    Else
                        Goal = 0
                    End If
                ElseIf HigherBetter Then
                    Goal = CShort((SourceMax - DS.Fields("Goal").value) * calc)
                Else
                    Goal = CShort((DS.Fields("Goal").value - SourceMin) * calc)
                End If
            End If
            ' Rows are matched on TestId, TestCode, ClientId and Key; TestDirectionUp stores
            ' HigherBetter as True or False.
            S = "Update ClientTests Set [Value] = " & Val.ToString()
            If Not IsDBNull(DS.Fields("Goal").value) Then
                S = S & ", Goal = " & Goal.ToString()
            End If
            S = S & ", TestDirectionUp = " & IIf(HigherBetter, "True", "False")
            S = S & " where TestId = " & TId.ToString() & " and TestCode = 'E' and "
            S = S & "ClientId = " & DS.Fields("ClientId").value.ToString()
            S = S & " and Key = " & DS.Fields("Key").value.ToString()
            ' DS reads DB2, while the update goes through DC with DTrans, the transaction
            ' ConvertData opened on DB, so it changes the rows just inserted in that transaction.
            DC.Execute(S, DTrans)
            DS.MoveNext()
        Loop
        DS.Close()
    End Sub

    ''' <summary>
    ''' Copies an older installation's settings and data into this one. PathName is the old
    ''' program's registry application name from NeedsUpgrade. Its FitnessMaker values, except
    ''' paths, serials, window geometry and a few others, are copied through SetReg, and expro4.mdb
    ''' is opened from the old DBMPath. Rows are inserted into DB inside one transaction that is
    ''' committed at the end.
    ''' </summary>
    Public Function ConvertData(ByVal PathName As String) As Boolean
        Dim DB2 As New Data.OleDb.OleDbConnection
        Dim DS As New CADORecordset
        Dim S As String
        Dim DTrans As OleDb.OleDbTransaction
        Dim x As Short
        On Error GoTo ConvertData_Err

        Dim RegKey As Microsoft.Win32.RegistryKey
        Dim ValueNames() As String

        ' Reads directly from the registry path where GetSetting and SaveSetting keep the old
        ' program's values. If that key is missing, RegKey is Nothing and the next line raises
        ' error 91, which goes to the handler and ends the application.
        RegKey = My.Computer.Registry.CurrentUser.OpenSubKey("Software\VB and VBA Program Settings\" & PathName & "\FitnessMaker")
        ValueNames = RegKey.GetValueNames

        For x = 0 To ValueNames.Length - 1
            If Not ValueNames(x) = "DBMPath" And _
            Not ValueNames(x) = "PicPath" And _
            Not ValueNames(x) = "HelpPath" And _
            Not ValueNames(x) = "Serial" And _
            Not ValueNames(x).ToUpper() = "EXEPATH" And _
            Not ValueNames(x) = "Facility" And _
            Not ValueNames(x) = "FacilityInfo" And _
            Not ValueNames(x) = "Convert" And _
            Not ValueNames(x) = "NetworkCode" And _
            Not ValueNames(x) = "X" And _
            Not ValueNames(x) = "Y" And _
            Not ValueNames(x) = "Width" And _
            Not ValueNames(x) = "Height" And _
            Not ValueNames(x) = "Serial2" And _
            Not ValueNames(x) = "SerialMealPlan" Then
                SetReg(ValueNames(x), CStr(RegKey.GetValue(ValueNames(x))))
            End If
        Next
        SaveSetting(PathName, "FitnessMaker", "LinkPrograms", "False")
        ' The stored DBMPath is used as a prefix, so it must end with a separator for the file
        ' name to join correctly.
        DB2.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0; Data Source=" & _
        Trim(GetSetting(PathName, "FitnessMaker", "DBMPath", "")) & "expro4.mdb;"
        DB2.Open()
        ' The transaction is on DB, the destination; DB2 is only read, so copied rows become
        ' permanent only at Commit.
        DTrans = DB.BeginTransaction()

        ' Each block builds Insert into T ([A], [B], ...) Values (...) from the source row's own
        ' field names and ValueType() texts, so both databases must share those column names.
        ' Client rows get RMR = 'B' and NoIdealWeight = False appended in place of the trailing
        ' comma.
        S = "Select * from Client Where ClientId <> 1"
        DS.Open(S, DB2)
        Do While Not DS.EOF
            S = "Insert into Client ("
            For x = 0 To DS.Fields.Count - 1
                S = S & "[" & DS.Fields(x).Name & "], "
            Next
            S = S & "RMR, " & "NoIdealWeight) Values ("
            For x = 0 To DS.Fields.Count - 1
                S = S & DS.Fields(x).ValueType() & ", "
            Next
            S = S & "'B', " & "False) "
            DC.Execute(S, DTrans)
            DS.MoveNext()
        Loop
        DS.Close()

        S = "Select * from ClientForms Where ClientId <> 1"
        DS.Open(S, DB2)
        Do While Not DS.EOF
            S = "Insert into ClientForms ("
            For x = 0 To DS.Fields.Count - 1
                S = S & "[" & DS.Fields(x).Name & "], "
            Next
            ' Cuts the trailing ", " so "[A], [B], " becomes "[A], [B]) Values ("; the value list
            ' is closed the same way.
            S = S.Substring(0, S.Length - 2) & ") Values ("
            For x = 0 To DS.Fields.Count - 1
                S = S & DS.Fields(x).ValueType() & ", "
            Next
            S = S.Substring(0, S.Length - 2) & ") "
            DC.Execute(S, DTrans)
            DS.MoveNext()
        Loop
        DS.Close()


        S = "Select * from ClientGoals Where ClientId <> 1"
        DS.Open(S, DB2)
        Do While Not DS.EOF
            S = "Insert into ClientGoals ("
            For x = 0 To DS.Fields.Count - 1
                S = S & "[" & DS.Fields(x).Name & "], "
            Next
            S = S.Substring(0, S.Length - 2) & ") Values ("
            For x = 0 To DS.Fields.Count - 1
                S = S & DS.Fields(x).ValueType() & ", "
            Next
            S = S.Substring(0, S.Length - 2) & ") "
            DC.Execute(S, DTrans)
            DS.MoveNext()
        Loop
        DS.Close()

        S = "Select * from ClientLists Where ClientId <> 1"
        DS.Open(S, DB2)
        Do While Not DS.EOF
            S = "Insert into ClientLists ("
            For x = 0 To DS.Fields.Count - 1
                S = S & "[" & DS.Fields(x).Name & "], "
            Next
            S = S.Substring(0, S.Length - 2) & ") Values ("
            For x = 0 To DS.Fields.Count - 1
                S = S & DS.Fields(x).ValueType() & ", "
            Next
            S = S.Substring(0, S.Length - 2) & ") "
            DC.Execute(S, DTrans)
            DS.MoveNext()
        Loop
        DS.Close()

        S = "Select * from ClientTests Where ClientId <> 1 "
        DS.Open(S, DB2)
        Do While Not DS.EOF
            S = "Insert into ClientTests ("
            For x = 0 To DS.Fields.Count - 1
                S = S & "[" & DS.Fields(x).Name & "], "
            Next
            S = S.Substring(0, S.Length - 2) & ") Values ("
            For x = 0 To DS.Fields.Count - 1
                S = S & DS.Fields(x).ValueType() & ", "
            Next
            S = S.Substring(0, S.Length - 2) & ") "
            DC.Execute(S, DTrans)
            DS.MoveNext()
        Loop
        DS.Close()
        ' Rescales the copied scores of these fixed tests. Each call gives the test id, the old
        ' range as SourceMax and SourceMin, the points Total, and the HigherBetter and YesNo
        ' flags.
        AdjustTest(47, DB2, DTrans, 5, 1, 18, True, False)
        AdjustTest(48, DB2, DTrans, 4, 0, 84, False, False)
        AdjustTest(49, DB2, DTrans, 2, 1, 12, True, True)
        AdjustTest(56, DB2, DTrans, 1, 0, 24, True, False)
        AdjustTest(57, DB2, DTrans, 2, 1, 30, False, True)
        AdjustTest(58, DB2, DTrans, 2, 1, 33, False, True)
        AdjustTest(59, DB2, DTrans, 2, 1, 21, True, True)
        AdjustTest(60, DB2, DTrans, 1, 0, 18, True, False)
        AdjustTest(61, DB2, DTrans, 1, 0, 30, False, False)
        AdjustTest(66, DB2, DTrans, 2, 0, 35, True, False)
        AdjustTest(67, DB2, DTrans, 2, 1, 21, True, True)
        AdjustTest(68, DB2, DTrans, 2, 1, 21, True, True)
        AdjustTest(69, DB2, DTrans, 3, 0, 27, False, False)
        AdjustTest(71, DB2, DTrans, 3, 0, 35, True, False)

        S = "Select * from Food Where FoodCode = 'U'"
        DS.Open(S, DB2)
        Do While Not DS.EOF
            S = "Insert into Food ("
            For x = 0 To DS.Fields.Count - 1
                S = S & "[" & DS.Fields(x).Name & "], "
            Next
            S = S & "Favorite) Values ("
            For x = 0 To DS.Fields.Count - 1
                ' GroupId is set to 2500 in every copied food instead of being taken from the
                ' source.
                If DS.Fields(x).Name.ToUpper = "GROUPID" Then
                    S = S & "2500, "
                Else
                    S = S & DS.Fields(x).ValueType() & ", "
                End If
            Next
            S = S & "False) "
            DC.Execute(S, DTrans)
            DS.MoveNext()
        Loop
        DS.Close()

        S = "Select * from FoodNutDef where FoodCode = 'U'"
        DS.Open(S, DB2)
        Do While Not DS.EOF
            S = "Insert into FoodNutDef ("
            For x = 0 To DS.Fields.Count - 1
                S = S & "[" & DS.Fields(x).Name & "], "
            Next
            S = S.Substring(0, S.Length - 2) & ") Values ("
            For x = 0 To DS.Fields.Count - 1
                S = S & DS.Fields(x).ValueType() & ", "
            Next
            S = S.Substring(0, S.Length - 2) & ") "
            DC.Execute(S, DTrans)
            DS.MoveNext()
        Loop
        DS.Close()

        S = "Select * from FoodWeight where FoodCode = 'U'"
        DS.Open(S, DB2)
        Do While Not DS.EOF
            S = "Insert into FoodWeight ("
            For x = 0 To DS.Fields.Count - 1
                S = S & "[" & DS.Fields(x).Name & "], "
            Next
            S = S.Substring(0, S.Length - 2) & ") Values ("
            For x = 0 To DS.Fields.Count - 1
                S = S & DS.Fields(x).ValueType() & ", "
            Next
            S = S.Substring(0, S.Length - 2) & ") "
            DC.Execute(S, DTrans)
            DS.MoveNext()
        Loop
        DS.Close()

        S = "Select * from Goals where GoalCode = 'U'"
        DS.Open(S, DB2)
        Do While Not DS.EOF
            S = "Insert into Goals ("
            For x = 0 To DS.Fields.Count - 1
                S = S & "[" & DS.Fields(x).Name & "], "
            Next
            S = S & "[Module]) Values ("
            For x = 0 To DS.Fields.Count - 1
                S = S & DS.Fields(x).ValueType() & ", "
            Next
            S = S & "0) "
            DC.Execute(S, DTrans)
            DS.MoveNext()
        Loop
        DS.Close()

        S = "Select * from GoalTests where GoalCode = 'U'"
        DS.Open(S, DB2)
        Do While Not DS.EOF
            S = "Insert into GoalTests ("
            For x = 0 To DS.Fields.Count - 1
                S = S & "[" & DS.Fields(x).Name & "], "
            Next
            S = S.Substring(0, S.Length - 2) & ") Values ("
            For x = 0 To DS.Fields.Count - 1
                S = S & DS.Fields(x).ValueType() & ", "
            Next
            S = S.Substring(0, S.Length - 2) & ") "
            DC.Execute(S, DTrans)
            DS.MoveNext()
        Loop
        DS.Close()

        S = "Select * from History where ClientId <> 1"
        DS.Open(S, DB2)
        Do While Not DS.EOF
            S = "Insert into History ("
            For x = 0 To DS.Fields.Count - 1
                S = S & "[" & DS.Fields(x).Name & "], "
            Next
            S = S.Substring(0, S.Length - 2) & ") Values ("
            For x = 0 To DS.Fields.Count - 1
                S = S & DS.Fields(x).ValueType() & ", "
            Next
            S = S.Substring(0, S.Length - 2) & ") "
            DC.Execute(S, DTrans)
            DS.MoveNext()
        Loop
        DS.Close()

        ' Details are copied for the same History rows as above, using the same ClientId filter.
        S = "Select * from History_Detail where History_Key in (Select History_Key from History where ClientId <> 1)"
        DS.Open(S, DB2)
        Do While Not DS.EOF
            S = "Insert into History_Detail ("
            For x = 0 To DS.Fields.Count - 1
                S = S & "[" & DS.Fields(x).Name & "], "
            Next
            S = S.Substring(0, S.Length - 2) & ") Values ("
            For x = 0 To DS.Fields.Count - 1
                S = S & DS.Fields(x).ValueType() & ", "
            Next
            S = S.Substring(0, S.Length - 2) & ") "
            DC.Execute(S, DTrans)
            DS.MoveNext()
        Loop
        DS.Close()

        S = "Select * from Meal where MealCode = 'U'"
        DS.Open(S, DB2)
        Do While Not DS.EOF
            S = "Insert into Meal ("
            For x = 0 To DS.Fields.Count - 1
                S = S & "[" & DS.Fields(x).Name & "], "
            Next
            S = S.Substring(0, S.Length - 2) & ") Values ("
            For x = 0 To DS.Fields.Count - 1
                S = S & DS.Fields(x).ValueType() & ", "
            Next
            S = S.Substring(0, S.Length - 2) & ") "
            DC.Execute(S, DTrans)
            DS.MoveNext()
        Loop
        DS.Close()

        ' PlanFood is copied in two passes: user meal rows with MealTimeCode Z here, and plan rows
        ' of codes C, H and U further below.
        S = "Select * from PlanFood where MealCode = 'U' and MealTimeCode = 'Z'"
        DS.Open(S, DB2)
        Do While Not DS.EOF
            S = "Insert into PlanFood ("
            For x = 0 To DS.Fields.Count - 1
                S = S & "[" & DS.Fields(x).Name & "], "
            Next
            S = S.Substring(0, S.Length - 2) & ") Values ("
            For x = 0 To DS.Fields.Count - 1
                S = S & DS.Fields(x).ValueType() & ", "
            Next
            S = S.Substring(0, S.Length - 2) & ") "
            DC.Execute(S, DTrans)
            DS.MoveNext()
        Loop
        DS.Close()

        S = "Select * from MedicalHistory where ClientId <> 1"
        DS.Open(S, DB2)
        Do While Not DS.EOF
            S = "Insert into MedicalHistory ("
            For x = 0 To DS.Fields.Count - 1
                S = S & "[" & DS.Fields(x).Name & "], "
            Next
            S = S.Substring(0, S.Length - 2) & ") Values ("
            For x = 0 To DS.Fields.Count - 1
                S = S & DS.Fields(x).ValueType() & ", "
            Next
            S = S.Substring(0, S.Length - 2) & ") "
            DC.Execute(S, DTrans)
            DS.MoveNext()
        Loop
        DS.Close()

        S = "Select * from Plan where ClientId <> 1 and PlanCode in ('C', 'H', 'U')"
        DS.Open(S, DB2)
        Do While Not DS.EOF
            S = "Insert into Plan ("
            For x = 0 To DS.Fields.Count - 1
                S = S & "[" & DS.Fields(x).Name & "], "
            Next
            S = S.Substring(0, S.Length - 2) & ") Values ("
            For x = 0 To DS.Fields.Count - 1
                S = S & DS.Fields(x).ValueType() & ", "
            Next
            S = S.Substring(0, S.Length - 2) & ") "
            DC.Execute(S, DTrans)
            DS.MoveNext()
        Loop
        DS.Close()

        S = "Select * from PlanFood where PlanCode in ('C', 'H', 'U') and MealTimeCode <> 'Z' and ClientId <> 1"
        DS.Open(S, DB2)
        Do While Not DS.EOF
            S = "Insert into PlanFood ("
            For x = 0 To DS.Fields.Count - 1
                S = S & "[" & DS.Fields(x).Name & "], "
            Next
            S = S.Substring(0, S.Length - 2) & ") Values ("
            For x = 0 To DS.Fields.Count - 1
                S = S & DS.Fields(x).ValueType() & ", "
            Next
            S = S.Substring(0, S.Length - 2) & ") "
            DC.Execute(S, DTrans)
            DS.MoveNext()
        Loop
        DS.Close()

        S = "Select * from Pyramids"
        DS.Open(S, DB2)
        Do While Not DS.EOF
            S = "Insert into Pyramids ("
            For x = 0 To DS.Fields.Count - 1
                S = S & "[" & DS.Fields(x).Name & "], "
            Next
            S = S.Substring(0, S.Length - 2) & ") Values ("
            For x = 0 To DS.Fields.Count - 1
                S = S & DS.Fields(x).ValueType() & ", "
            Next
            S = S.Substring(0, S.Length - 2) & ") "
            DC.Execute(S, DTrans)
            DS.MoveNext()
        Loop
        DS.Close()

        S = "Select * from TestNorms where TestCode = 'U'"
        DS.Open(S, DB2)
        Do While Not DS.EOF
            S = "Insert into TestNorms ("
            For x = 0 To DS.Fields.Count - 1
                S = S & "[" & DS.Fields(x).Name & "], "
            Next
            S = S.Substring(0, S.Length - 2) & ") Values ("
            For x = 0 To DS.Fields.Count - 1
                S = S & DS.Fields(x).ValueType() & ", "
            Next
            S = S.Substring(0, S.Length - 2) & ") "
            DC.Execute(S, DTrans)
            DS.MoveNext()
        Loop
        DS.Close()

        S = "Select * from Tests where TestCode = 'U'"
        DS.Open(S, DB2)
        Do While Not DS.EOF
            S = "Insert into Tests ("
            For x = 0 To DS.Fields.Count - 1
                S = S & "[" & DS.Fields(x).Name & "], "
            Next
            S = S & "CategoryId, [Module]) Values ("
            For x = 0 To DS.Fields.Count - 1
                S = S & DS.Fields(x).ValueType() & ", "
            Next
            S = S & "9,0) "
            DC.Execute(S, DTrans)
            DS.MoveNext()
        Loop
        DS.Close()

        S = "Select * from ToDoList"
        DS.Open(S, DB2)
        Do While Not DS.EOF
            S = "Insert into ToDoList ("
            For x = 0 To DS.Fields.Count - 1
                S = S & "[" & DS.Fields(x).Name & "], "
            Next
            S = S.Substring(0, S.Length - 2) & ") Values ("
            For x = 0 To DS.Fields.Count - 1
                S = S & DS.Fields(x).ValueType() & ", "
            Next
            S = S.Substring(0, S.Length - 2) & ") "
            DC.Execute(S, DTrans)
            DS.MoveNext()
        Loop
        DS.Close()


        S = "Select * from Exercise where Exercise_Code = 'U'"
        DS.Open(S, DB2)
        Do While Not DS.EOF
            S = "Insert into Exercise ("
            For x = 0 To DS.Fields.Count - 1
                S = S & "[" & DS.Fields(x).Name & "], "
            Next
            S = S.Substring(0, S.Length - 2) & ") Values ("
            For x = 0 To DS.Fields.Count - 1
                S = S & DS.Fields(x).ValueType() & ", "
            Next
            S = S.Substring(0, S.Length - 2) & ") "
            DC.Execute(S, DTrans)
            DS.MoveNext()
        Loop
        DS.Close()

        S = "Select * from Exercise_Text where Exercise_Code = 'U'"
        DS.Open(S, DB2)
        Do While Not DS.EOF
            S = "Insert into Exercise_Text ("
            For x = 0 To DS.Fields.Count - 1
                S = S & "[" & DS.Fields(x).Name & "], "
            Next
            S = S.Substring(0, S.Length - 2) & ") Values ("
            For x = 0 To DS.Fields.Count - 1
                S = S & DS.Fields(x).ValueType() & ", "
            Next
            S = S.Substring(0, S.Length - 2) & ") "
            DC.Execute(S, DTrans)
            DS.MoveNext()
        Loop
        DS.Close()

        ' Each copied user exercise gets one placeholder Picture row, with sequence 0 and Blank
        ' values, instead of its pictures.
        S = "Select Exercise_Counter from Exercise where Exercise_Code = 'U'"
        DS.Open(S, DB2)
        Do While Not DS.EOF
            S = "Insert into Picture (Exercise_Counter, Exercise_Code, Picture_Seq, Update_Date, Picture, Alignment, "
            S = S & "OldPicture) Values (" & DS.Fields(0).Value.ToString & ", 'U', 0, '1/1/1900', 'Blank', "
            S = S & "'S', 'Blank')"
            DC.Execute(S, DTrans)
            DS.MoveNext()
        Loop
        DS.Close()

        ' The destination Practitioner table is emptied first, so the old rows replace its
        ' contents rather than adding to them.
        S = "Delete * from Practitioner"
        DC.Execute(S, DTrans)


        S = "Select * from Practitioner"
        DS.Open(S, DB2)
        Do While Not DS.EOF
            S = "Insert into Practitioner ("
            For x = 0 To DS.Fields.Count - 1
                S = S & "[" & DS.Fields(x).Name & "], "
            Next
            S = S.Substring(0, S.Length - 2) & ") Values ("
            For x = 0 To DS.Fields.Count - 1
                S = S & DS.Fields(x).ValueType() & ", "
            Next
            S = S.Substring(0, S.Length - 2) & ") "
            DC.Execute(S, DTrans)
            DS.MoveNext()
        Loop
        DS.Close()


        DB2.Close()
        ' Nothing reaches DB until this Commit, which runs after DB2 is closed.
        DTrans.Commit()
        NoPrompt()
        ConvertData = True

        Exit Function

ConvertData_Err:
        ' Error 53 is file not found; Resume Next skips the failing statement and the conversion
        ' continues.
        If Err.Number = 53 Then
            Resume Next
        End If

        ' Any other error is shown and logged, then End stops the application with the transaction
        ' not committed.
        ConvertData = False
        MsgBox("Unable to convert - " & Err.Number & ": " & Err.Description)
        WriteEvent(Err.Number & ": " & Err.Description)
        End

    End Function

    ''' <summary>
    ''' Fills WeightedValue for nutrients 203, 204 and 205 of each food where any of them lacks one,
    ''' dividing each Value by that food's nutrient-203 Value. Example: values 20, 5 and 2 give 1,
    ''' 0.25 and 0.1. Foods whose 203 value is missing or zero stay null, so they are selected again
    ''' on the next call.
    ''' </summary>
    Public Sub FormatWeightedValue()
        Dim DS As New CADORecordset
        Dim DS2 As New CADORecordset
        Dim S As String
        Dim Val As Double

        S = "Select distinct FoodId, FoodCode from FoodNutDef where NutId in (203,204,205) and WeightedValue is null"
        DS.Open(S, DB)
        Do While Not DS.EOF
            S = "Select [Value] from FoodNutDef where FoodId = " & DS.Fields("FoodId").value.ToString
            S = S & " and FoodCode = '" & DS.Fields("FoodCode").value & "' and NutId = 203 "
            DS2.Open(S, DB)
            ' A missing row or a null value counts as 0, which the loop below treats as nothing to
            ' divide by.
            If DS2.EOF OrElse IsDBNull(DS2.Fields(0).Value) Then
                Val = 0
            Else
                Val = DS2.Fields(0).Value
            End If
            DS2.Close()

            S = "Select [Value], NutId from FoodNutDef where FoodId = " & DS.Fields("FoodId").value.ToString
            S = S & " and FoodCode = '" & DS.Fields("FoodCode").value & "' and NutId in (203,204,205) "
            DS2.Open(S, DB)
            Do While Not DS2.EOF AndAlso Not Val = 0
                ' Str always writes a period as the decimal separator, so the number in the SQL is
                ' valid under any regional settings.
                S = "Update FoodNutDef Set WeightedValue = " & Str(DS2.Fields(0).Value / Val)
                S = S & " where NutId = " & DS2.Fields(1).Value.ToString & " and FoodId = "
                S = S & DS.Fields("FoodId").value.ToString & " and FoodCode = '"
                S = S & DS.Fields("FoodCode").value & "' "
                DC.Execute(S)
                DS2.MoveNext()
            Loop
            DS2.Close()
            DS.MoveNext()
        Loop
        DS.Close()

    End Sub

    ''' <summary>
    ''' Opens help topic S in a .chm file from the application folder, chosen by Security.Title.
    ''' Only NMPLUSTITLE, FMPROTITLE and TPTFBOTH use F: B, F and any other value pick the three
    ''' files in the order listed. The four nutrition titles use NM.chm, and every other title uses
    ''' FM.chm.
    ''' </summary>
    Public Sub AppHelp(ByRef ParentForm As System.Windows.Forms.Form, ByVal S As String, Optional ByVal F As String = "B")
        If Security.Title = NMPLUSTITLE Or Security.Title = FMPROTITLE _
         Or Security.Title = TPTFBOTH Then
            If F = "B" Then
                System.Windows.Forms.Help.ShowHelp(ParentForm, My.Application.Info.DirectoryPath & "\ElteTo.chm", S)
            ElseIf F = "F" Then
                System.Windows.Forms.Help.ShowHelp(ParentForm, My.Application.Info.DirectoryPath & "\FitnessMaker.chm", S)
            Else
                System.Windows.Forms.Help.ShowHelp(ParentForm, My.Application.Info.DirectoryPath & "\Nutrition Maker.chm", S)
            End If
        ElseIf Security.Title = NMTITLE Or Security.Title = NMFOCUSTITLE _
        Or Security.Title = NMDESKTOP Or Security.Title = TPTFNUTRITION Then
            System.Windows.Forms.Help.ShowHelp(ParentForm, My.Application.Info.DirectoryPath & "\NM.chm", S)
        Else
            System.Windows.Forms.Help.ShowHelp(ParentForm, My.Application.Info.DirectoryPath & "\FM.chm", S)
        End If
    End Sub

    ''' <summary>
    ''' Hands ClientId to the program whose window is titled AppName. If that window exists, it is
    ''' restored, brought forward and sent the id as text in a WM_COPYDATA message (74), with Hdl as
    ''' the message's wParam. Otherwise Path is started with the id appended in parentheses to
    ''' Parameters.
    ''' </summary>
    Public Sub LaunchApp(ByVal AppName As String, ByVal Path As String, _
    ByVal Parameters As String, ByRef Hdl As IntPtr, ByVal ClientId As Long)

        Dim Cd As New Common.CopyData
        Dim S As String
        Dim Ret As IntPtr
        Dim tmp As Object

        S = ClientId.ToString()
        Ret = Common.FindWindow(vbNullString, AppName)
        If Common.IsWindow(Ret) Then  'Then bring it to the top
            tmp = Common.SetForegroundWindow(Ret)
            ' A minimised window is restored before focus is set, so the user sees it come
            ' forward.
            If Common.IsIconic(Ret) Then tmp = Common.ShowWindow(Ret, Common.SW_RESTORE)
            tmp = Common.WSetFocus(Ret)

            Cd.lpData = Runtime.InteropServices.Marshal.StringToHGlobalAuto(S)
            ' cbData counts bytes without a terminator: ClientId 42 gives "42", so 2 characters at
            ' 2 bytes each make 4 on a Unicode system.
            Cd.cbData = (S.Length * Runtime.InteropServices.Marshal.SystemDefaultCharSize)
            Common.SendMessage(Ret, 74, Hdl, Cd)
            ' SendMessage returns only after the receiver has handled the message, so the buffer
            ' can be freed right away.
            Runtime.InteropServices.Marshal.FreeHGlobal(Cd.lpData)

        Else
            ' Example: Parameters "-x" with ClientId 42 starts Path with "-x (42)".
            Parameters = Parameters & " (" & S & ")"
            Try
                System.Diagnostics.Process.Start(Path, Parameters)
            Catch ex As Exception
                MsgBox("Unable to launch executable. Message: " & ex.Message)
            End Try
        End If
    End Sub

End Module
