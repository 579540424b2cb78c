Imports System.Threading
Imports System.Security.Permissions
Imports System.IO
Imports System.Net

Module Module1
    Private Declare Function _controlfp Lib "msvcrt.dll" (ByVal IN_New As Integer, ByVal IN_Mask As Integer) As Integer
    Private Const _MCW_EW As Integer = &H8001F
    Private Const _EM_INVALID As Integer = &H10
    Public Sub FixFPU()
        _controlfp(_MCW_EW, _EM_INVALID)
    End Sub


    Public DB As New OleDb.OleDbConnection
    Public DC As New CADOCommand
    Public Audit As New CAudit
    Public StatusList(5) As CStatus
    Public Security As CSecurity
    Public PicPath, DBMPath, HelpPath As String
    Public GlobalPractitioner As String
    Public GlobalPractitionerCode As Integer
    Public GlobalAdmin As Boolean
    Public Staffs As CStaffs
    Public Items As CItems
    Public Client As CClient
    Public FMain As FmMain
    Public FStart As FmStart
    Public DsHours As CADORecordset
    ' Query timing kept by the recordset (linked from 004) when DebugFlag is set.
    Public DebugFlag As Boolean = False
    Public DebugTotalTime As Double = 0
    Public DebugQueryCount As Double = 0
    Public DebugMaxTime As Double = 0
    Public DebugMinTime As Double = 0


    Public Sub CheckForUpdate(Optional ByVal ShowMsg As Boolean = False)
        Dim S1 As String

        Dim web As New WebClient
        Try

            Using stream As New StreamReader(web.OpenRead("http://updates.example/demo/manupg.txt"))
                S1 = stream.ReadToEnd
                stream.Close()
            End Using

            If S1 <> "" Then
                If New Version(S1.Trim()) > New Version(Application.ProductVersion) Then
                    If MsgBox("A new version is available on the internet. Would you like to upgrade your software?", MsgBoxStyle.YesNo, Security.Title) = MsgBoxResult.Yes Then
                        Dim FmDownload As New FmDownloadProgress
                        FmDownload.Source = "http://updates.example/demo/manupg.exe"
                        FmDownload.Target = System.Environment.GetFolderPath(System.Environment.SpecialFolder.ApplicationData) & "\manupg.exe"
                        If FmDownload.ShowDialog() = DialogResult.Abort Then Exit Sub

                        If System.Environment.OSVersion.Version.Major >= 6 Then
                            Dim info As New ProcessStartInfo
                            info.FileName = System.Environment.GetFolderPath(System.Environment.SpecialFolder.ApplicationData) & "\manupg.exe"
                            info.Verb = "runas"
                            Diagnostics.Process.Start(info)
                        Else
                            Diagnostics.Process.Start(System.Environment.GetFolderPath(System.Environment.SpecialFolder.ApplicationData) & "\manupg.exe")
                        End If


                        End
                    End If
                Else
                    If ShowMsg Then MsgBox("You already have the latest version.", MsgBoxStyle.OkOnly, Security.Title)
                End If
            End If
        Catch ex As Exception
            If ShowMsg Then MsgBox("Unable to check for updates. " & ex.Message, MsgBoxStyle.OkOnly, Security.Title)
        Finally
            web.Dispose()
        End Try

    End Sub

    Public Sub WriteEvent(ByVal S As String)
        Dim EventLog1 As New EventLog
        Try
            EventLog1.Log = "Application"
            EventLog1.Source = "ElteTo Software"
            EventLog1.WriteEntry(S, EventLogEntryType.Error)
        Catch ex1 As Exception
            Try
                EventLog1.Source = "Windows Error Reporting"
                EventLog1.WriteEntry(S, EventLogEntryType.Error)
            Catch ex2 As Exception

            End Try
        Finally
            EventLog1.Close()
        End Try
    End Sub

    Public Sub Application_ThreadException(ByVal sender As System.Object, ByVal e As System.Threading.ThreadExceptionEventArgs)
        MsgBox("A fatal error has occured in the application. Unable to perform this action. For more details please see the event log. It is recommended that you restart your application. Error: " & e.Exception.Message & " " & e.Exception.StackTrace, MsgBoxStyle.OkOnly, Security.Title)
        WriteEvent("Fatal Error: " & e.Exception.Message & " " & e.Exception.StackTrace)
    End Sub

    <STAThread()> _
    Public Sub Main()
        Dim Inst As Boolean = False
        Dim myMutex As System.Threading.Mutex = Nothing
        Try
            myMutex = New System.Threading.Mutex(True, "ElteToManage", Inst)
            If Inst Then
                AddHandler Application.ThreadException, AddressOf Application_ThreadException
                Application.Run(New FmStart)
            End If
        Finally
            If Not myMutex Is Nothing Then myMutex.Close()
        End Try
    End Sub


    Public Function Decrypt(ByVal S As String) As String
        Dim I, N As Integer
        Dim C(0 To 255) As Integer
        Dim K As Integer
        Dim R As Integer
        Dim Tmp As Integer
        Dim T As String
        Dim S1 As String
        I = 0
        N = 0
        R = 29

        T = ""

        On Error GoTo L0
        If Left(S, 1) = "(" And Right(S, 1) = ")" Then
            S1 = Mid(S, 2, Len(S) - 2)
        Else
            S1 = S
        End If

        N = 1
        R = 29
        K = Len("CRSTEYSYTVRRREWQ")
        For I = 1 To K
            C(I) = Asc(Mid("CRSTEYSYTVRRREWQ", I, 1))
        Next
        For I = 1 To Len(S1)
            Tmp = Asc(Mid(S1, I, 1))
            Tmp = Tmp Xor C(N) Xor R Xor (I / 7 Mod 255)
            T = T & Chr(Tmp)
            R = Tmp
            N = N + 1
            If N > K Then N = 1
        Next
        Decrypt = T
        Exit Function
L0:
        Decrypt = ""

    End Function

    Private Function GetExerciseDemo(ByVal Code As String) As Boolean

        If Code = "" Then
            GetExerciseDemo = True
        ElseIf Code.Length < 4 OrElse Code.Substring(0, 4) = "40A0" Then
            GetExerciseDemo = True
        Else
            GetExerciseDemo = False
        End If

    End Function

    Private Function GetExerciseDemo5(ByVal code As String) As Boolean

        If code = "" Then
            GetExerciseDemo5 = True
        ElseIf code.Length < 4 OrElse code.Substring(0, 4) = "50A0" Then
            GetExerciseDemo5 = True
        Else
            GetExerciseDemo5 = False
        End If

    End Function

    Private Function GetMakerDemo(ByVal Code As String) As Boolean

        If Code = "" Then
            GetMakerDemo = True
        ElseIf Code.Length < 4 OrElse Code.Substring(0, 4) = "AAAA" Then
            GetMakerDemo = True
        Else
            GetMakerDemo = False
        End If

    End Function

    Public Function V5Exists() As Boolean
        Dim Code As String
        Code = Decrypt(GetSetting("Exercise Pro V5", "ExercisePro", "SerialNumber"))

        If Not GetExerciseDemo5(Code) Then
            V5Exists = True
            Exit Function
        End If

        Code = Decrypt(GetSetting("Exercise Pro - Active Care V5", "ActiveCare", "SerialNumber"))

        If Not GetExerciseDemo5(Code) Then
            V5Exists = True
            Exit Function
        End If


        Code = Decrypt(GetSetting("Exercise Expert V5", "ExerciseExpert", "SerialNumber"))

        If Not GetExerciseDemo5(Code) Then
            V5Exists = True
            Exit Function
        End If

        V5Exists = False
    End Function
    Public Function OtherElteToPrograms() As Boolean
        Dim Code As String

        Code = Decrypt(GetSetting("Exercise Pro V5", "ExercisePro", "SerialNumber"))

        If Not GetExerciseDemo5(Code) And DBMPath.ToUpper <> GetSetting("Exercise Pro V5", "ExercisePro", "DBMPath").ToUpper Then
            OtherElteToPrograms = True
            Exit Function
        End If

        Code = Decrypt(GetSetting("Exercise Pro - Active Care V5", "ActiveCare", "SerialNumber"))

        If Not GetExerciseDemo5(Code) And DBMPath.ToUpper <> GetSetting("Exercise Pro - Active Care V5", "ActiveCare", "DBMPath").ToUpper Then
            OtherElteToPrograms = True
            Exit Function
        End If


        Code = Decrypt(GetSetting("Exercise Expert V5", "ExerciseExpert", "SerialNumber"))

        If Not GetExerciseDemo5(Code) And DBMPath.ToUpper <> GetSetting("Exercise Expert V5", "ExerciseExpert", "DBMPath").ToUpper Then
            OtherElteToPrograms = True
            Exit Function
        End If

        If Not V5Exists() Then

            Code = Decrypt(GetSetting("Exercise Pro", "ExercisePro", "SerialNumber"))

            If Not GetExerciseDemo(Code) And DBMPath.ToUpper <> GetSetting("Exercise Pro", "ExercisePro", "DBMPath").ToUpper Then
                OtherElteToPrograms = True
                Exit Function
            End If

            Code = Decrypt(GetSetting("Exercise Pro - Active Care", "ActiveCare", "SerialNumber"))

            If Not GetExerciseDemo(Code) And DBMPath.ToUpper <> GetSetting("Exercise Pro - Active Care", "ActiveCare", "DBMPath").ToUpper Then
                OtherElteToPrograms = True
                Exit Function
            End If

            Code = Decrypt(GetSetting("Exercise Expert", "ExerciseExpert", "SerialNumber"))

            If Not GetExerciseDemo(Code) And DBMPath.ToUpper <> GetSetting("Exercise Expert", "ExerciseExpert", "DBMPath").ToUpper Then
                OtherElteToPrograms = True
                Exit Function
            End If

        End If

        Code = Decrypt(GetSetting("Nutrition Maker Plus", "FitnessMaker", "Serial"))

        If Not GetMakerDemo(Code) And DBMPath.ToUpper <> GetSetting("Nutrition Maker Plus", "FitnessMaker", "DBMPath").ToUpper Then
            OtherElteToPrograms = True
            Exit Function
        End If

        Code = Decrypt(GetSetting("Nutrition Maker Focus", "FitnessMaker", "Serial"))

        If Not GetMakerDemo(Code) And DBMPath.ToUpper <> GetSetting("Nutrition Maker Focus", "FitnessMaker", "DBMPath").ToUpper Then
            OtherElteToPrograms = True
            Exit Function
        End If

        Code = Decrypt(GetSetting("Fitness Maker Professional", "FitnessMaker", "Serial"))

        If Not GetMakerDemo(Code) And DBMPath.ToUpper <> GetSetting("Fitness Maker Professional", "FitnessMaker", "DBMPath").ToUpper Then
            OtherElteToPrograms = True
            Exit Function
        End If

        Code = Decrypt(GetSetting("Nutrition Maker", "FitnessMaker", "Serial"))

        If Not GetMakerDemo(Code) And DBMPath.ToUpper <> GetSetting("Nutrition Maker", "FitnessMaker", "DBMPath").ToUpper Then
            OtherElteToPrograms = True
            Exit Function
        End If

        Code = Decrypt(GetSetting("Fitness Maker", "FitnessMaker", "Serial"))

        If Not GetMakerDemo(Code) And DBMPath.ToUpper <> GetSetting("Fitness Maker", "FitnessMaker", "DBMPath").ToUpper Then
            OtherElteToPrograms = True
            Exit Function
        End If

        OtherElteToPrograms = False
    End Function
    Public Sub LinkPrograms()
        Dim S As MsgBoxResult, Link As String

        If GetReg("LinkPrograms", "True") = "False" Then Exit Sub

        Link = GetIni("ElteTo", "Link", Application.StartupPath & "\ElteTo.ini")
        If Link = "False" Then Exit Sub

        If Not OtherElteToPrograms() Then
            Exit Sub
        End If

        S = MsgBox("Other ElteTo Software programs have been detected. We recommend that you link the programs allowing them to share data. Do you wish to link the programs?", MsgBoxStyle.YesNo, Security.Title)
        If S = MsgBoxResult.No Then
            S = MsgBox("Do you wanted to be prompted again to link programs?", MsgBoxStyle.YesNo, Security.Title)
            If S = MsgBoxResult.No Then
                SetReg("LinkPrograms", "False")
                Exit Sub
            End If
        Else
            MsgBox("Management Maker will be closed while the upgrade process takes place.", MsgBoxStyle.OkOnly, Security.Title)
            Try
                Process.Start(DBMPath & "ZalbeNex.exe")
            Catch
                MsgBox("Unable to find Upgrade program.", MsgBoxStyle.OkOnly, Security.Title)
            End Try
            End
        End If


    End Sub

    Public Function StartDoc(ByRef strDoc As String) As Boolean

        Dim lngDesk As Integer
        Dim lngRst As Integer

        'Open file by automatically starting its associated program
        lngDesk = GetDesktopWindow()
        lngRst = ShellExecute(lngDesk, Nothing, strDoc, Nothing, "C:\", 1)
        If lngRst <= 32 Then
            MsgBox("Unable to find the tutorial.", MsgBoxStyle.OkOnly, Security.Title)
            StartDoc = False
        Else
            StartDoc = True
        End If
        Exit Function
    End Function
    ''' <summary>
    ''' Help for the forms linked from 004_Fitness3 (FmLogos): the topic S of the help at HelpPath.
    ''' </summary>
    Public Sub AppHelp(ByRef ParentForm As System.Windows.Forms.Form, ByVal S As String, Optional ByVal F As String = "B")
        Help.ShowHelp(ParentForm, HelpPath, S)
    End Sub
    ''' <summary>
    ''' A command on DB whose ? marks take Values in order.
    ''' </summary>
    Public Function SQLCommand(ByVal SQL As String, ByVal ParamArray Values() As Object) As OleDb.OleDbCommand
        SQLCommand = New OleDb.OleDbCommand(SQL, DB)
        For Each V As Object In Values
            SQLCommand.Parameters.AddWithValue("P" & SQLCommand.Parameters.Count, V)
        Next
    End Function
    ''' <summary>
    ''' The rows of a query on DB whose ? marks take Values in order.
    ''' </summary>
    Public Function OpenTable(ByVal SQL As String, ByVal ParamArray Values() As Object) As DataTable
        Dim T As New DataTable
        Dim DA As New OleDb.OleDbDataAdapter(SQLCommand(SQL, Values))
        DA.Fill(T)
        Return T
    End Function
    Public Function SetReg(ByVal Key As String, ByVal Val As String) As Boolean
        SaveSetting(Security.OldTitle, Security.Section, Key, Val)
        SetReg = True
    End Function
    Public Function GetReg(ByRef Name As String, Optional ByRef Def As String = "") As String
        GetReg = GetSetting(Security.OldTitle, Security.Section, Name, Def)
    End Function
    Public Function IsNumber(ByVal Value As String) As Boolean
        If Value Is Nothing Then Return False
        Return (Value Like "*[!0-9.]*") = False And _
               (Value Like "*.*.*") = False And _
               Len(Value) > 0 And _
               Value <> "."
    End Function
    Public Function DeQuote(ByVal O As Object, ByVal SQuote As Boolean) As String
        If IsDBNull(O) Then Return ""
        Dim S1 As String
        Dim I As Short

        Dim S As String = CType(O, String)
        If Len(Trim(S)) = 0 Then Return ""
        S1 = S
        I = 1
        I = InStr(CInt(I), S1, Chr(34))
        While I
            If SQuote Then
                S1 = Left(S1, I - 1) & Chr(39) & Right(S1, Len(S1) - I)
            Else
                S1 = Left(S1, I - 1) & Right(S1, Len(S1) - I)
            End If

            I = InStr(CInt(I), S1, Chr(34))
        End While
        If SQuote = False Then
            I = 1
            I = InStr(CInt(I), S1, Chr(39))
            While I
                S1 = Left(S1, I - 1) & Right(S1, Len(S1) - I)
                I = InStr(CInt(I), S1, Chr(39))
            End While
            I = 1
            I = InStr(CInt(I), S1, Chr(35))
            While I
                S1 = Left(S1, I - 1) & "Number " & Right(S1, Len(S1) - I)
                I = InStr(CInt(I), S1, Chr(35))
            End While
        End If
        Return S1


    End Function
    Public Function FormatPhone(ByVal S As String) As String
        Dim I As Integer
        Dim S1 As String

        S1 = ""

        For I = 1 To Len(S)
            If IsNumber(Mid(S, I, 1)) Then S1 = S1 & Mid(S, I, 1)
        Next

        If Len(S1) = 7 Then
            S1 = Left(S1, 3) & "-" & Right(S1, 4)
        ElseIf Len(S1) = 10 Then
            S1 = "(" & Left(S1, 3) & ")" & Mid(S1, 4, 3) & "-" & Right(S1, 4)
        Else
            S1 = S
        End If
        FormatPhone = S1
        Exit Function
    End Function
    Function ValidEmail(ByVal S As String) As Boolean
        If InStr(1, S, "@") < 2 Or Len(S) < 5 Or InStr(1, S, "@") > Len(S) - 2 Then
            ValidEmail = False
            Exit Function
        End If
        ValidEmail = True
    End Function
    Public Function CopyAppointment(ByVal Source As Infragistics.Win.UltraWinSchedule.Appointment) As Infragistics.Win.UltraWinSchedule.Appointment
        Dim A As New Infragistics.Win.UltraWinSchedule.Appointment(Source.StartDateTime, Source.EndDateTime)
        A.Subject = Source.Subject
        A.AllDayEvent = Source.AllDayEvent
        A.Description = Source.Description
        A.OwnerKey = Source.OwnerKey
        A.Reminder = Source.Reminder
        A.BarColor = Source.BarColor
        A.DataKey = Source.DataKey

        Return A
    End Function

    Public Function CopyRecurrence(ByRef S As Infragistics.Win.UltraWinSchedule.AppointmentRecurrence) As Infragistics.Win.UltraWinSchedule.AppointmentRecurrence
        Dim T As New Infragistics.Win.UltraWinSchedule.AppointmentRecurrence

        T.OccurrenceDuration = S.OccurrenceDuration
        T.OccurrenceStartTime = S.OccurrenceStartTime
        T.PatternDayOfMonth = S.PatternDayOfMonth
        T.PatternDaysOfWeek = S.PatternDaysOfWeek
        T.PatternFrequency = S.PatternFrequency
        T.PatternInterval = S.PatternInterval
        T.PatternMonthOfYear = S.PatternMonthOfYear
        T.PatternOccurrenceOfDayInMonth = S.PatternOccurrenceOfDayInMonth
        T.PatternType = S.PatternType
        T.RangeEndDate = S.RangeEndDate
        T.RangeLimit = S.RangeLimit
        T.RangeMaxOccurrences = S.RangeMaxOccurrences
        T.RangeStartDate = S.RangeStartDate
        T.Tag = S.Tag

        Return T

    End Function

End Module
