''' <summary>
''' The program's first window (Module1.Main): the licence check, the database, the log in and the
''' main window. After a log out (FStart.Show) it asks for a log in again and opens a new FmMain.
''' </summary>
Public Class FmStart

    ' Section of the registry keys (GetSetting(Title, "FitnessMaker", Key)) the suite shares.
    Public Const REGSECTION As String = "FitnessMaker"

    ' StartUp succeeded; the number of times the window has been shown; runs AutoLogin once the
    ' window is up.
    Private Started As Boolean
    Private Shows As Integer
    Private WithEvents Defer As New Timer With {.Interval = 1}

    Private Sub FmStart_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        FStart = Me
        ' The licence check: without a valid registration FmSerial asks for a code, and Cancel ends
        ' the program (CSecurity.Init / EndApp). It runs once, at the program's start.
        If Security Is Nothing Then
            Security = New CSecurity
            Security.Init(REGSECTION, FMTITLE)
        End If
        Me.Text = Security.Title
        Started = StartUp()
        If Started Then Defer.Start() Else Me.Close()
    End Sub

    ''' <summary>
    ''' Everything after the licence check that runs once: data and picture paths, a restore the
    ''' user asked for, the database, the global lists, upgrade and linking of other programs.
    ''' </summary>
    Public Function StartUp() As Boolean
        DBMPath = GetReg("DBMPath", Application.StartupPath)
        If Not DBMPath.EndsWith("\") And Not DBMPath.EndsWith(IO.Path.DirectorySeparatorChar) Then DBMPath &= IO.Path.DirectorySeparatorChar
        PicPath = GetReg("PicPath", DBMPath)
        If Not PicPath.EndsWith("\") And Not PicPath.EndsWith(IO.Path.DirectorySeparatorChar) Then PicPath &= IO.Path.DirectorySeparatorChar

        ' File > Restore only records the backup to restore; it is copied here, before the database
        ' is opened.
        If GetReg("Restore", "False") = "True" Then
            SetReg("Restore", "False")
            FileCopy(GetReg("RestoreDir", ""), DBMPath & "expro4.mdb")
        End If

        Try
            DB.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0; Data Source=" & DBMPath & "expro4.mdb;"
            DB.Open()
        Catch ex As Exception
            MsgBox("Unable to open the database " & DBMPath & "expro4.mdb. " & ex.Message, MsgBoxStyle.OkOnly, Security.Title)
            Return False
        End Try

        PopulateGlobalLists()
        Upgrade()
        LinkPrograms()
        If GetReg("CheckUpdate", "True") = "True" Then CheckForUpdate()
        Return True
    End Function

    Private Sub FmStart_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        If Not Visible Then Exit Sub
        EnPassword.Text = ""
        EnUserId.Focus()
        ' Shown again by a log out: once the main window that logged out has closed.
        If Shows > 0 Then Defer.Start()
    End Sub

    Private Sub Defer_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Defer.Tick
        Defer.Stop()
        AutoLogin()
    End Sub

    ''' <summary>
    ''' Opens the main window without asking where nobody needs to log in: the demonstration copy
    ''' works as the sample trainer (Practitioner 1, whose clients its limit counts); with no user
    ''' yet the first one, an administrator, is entered (FmNewPract won't close before it is
    ''' saved); Settings > Automatically Log In keeps a user's log in for the program's start.
    ''' </summary>
    Private Sub AutoLogin()
        Shows += 1
        If Security.Demo Then
            If SetUser("Practitioner_Code = ?", 1) Then OpenMain()
        ElseIf Not HasUsers() Then
            Dim F As New FmNewPract
            F.PractitionerCode = -99
            F.ShowDialog(Me)
            If SetUser("Practitioner_Code = ?", F.PractitionerCode) Then OpenMain()
        ElseIf Shows = 1 AndAlso GetReg("Password", "") <> "" Then
            If Login(GetReg("Login", ""), GetReg("Password", "")) Then OpenMain()
        End If
    End Sub

    ''' <summary>
    ''' True when a user other than the sample trainer (Practitioner 1) can log in.
    ''' </summary>
    Public Function HasUsers() As Boolean
        Dim Rs As New CADORecordset
        Rs.Open("Select Count(*) from Practitioner where PractitionerLogin <> '' and Practitioner_Code <> 1", DB)
        HasUsers = Rs.Fields(0).Value > 0
        Rs.Close()
    End Function

    ''' <summary>
    ''' Checks the user id and password (stored upper-case by FmNewPract) against Practitioner and
    ''' makes that user the current one.
    ''' </summary>
    Public Function Login(ByVal UserId As String, ByVal Password As String) As Boolean
        Return SetUser("PractitionerLogin = ? and PractitionerPassword = ?", UCase(Trim(UserId)), UCase(Trim(Password)))
    End Function

    ' Reads the Practitioner row the condition selects into Security; False when there is none.
    Private Function SetUser(ByVal Condition As String, ByVal ParamArray Values() As Object) As Boolean
        Dim T As DataTable = DBTable("Select Practitioner_Code, Practitioner_Name, PractitionerType from Practitioner where " & Condition, Values)
        If T.Rows.Count = 0 Then Return False
        Security.PractitionerCode = T.Rows(0)("Practitioner_Code")
        Security.Practitioner = T.Rows(0)("Practitioner_Name") & ""
        Security.IsAdmin = (T.Rows(0)("PractitionerType") & "") = "A"
        Return True
    End Function

    ''' <summary>
    ''' Takes a network seat and shows a new main window for the logged-in user.
    ''' </summary>
    Public Function OpenMain() As Boolean
        ' Closing the main window for a backup closes the database.
        If DB.State = ConnectionState.Closed Then DB.Open()
        If Not TakeNetworkSeat() Then Return False
        FMain = New FmMain
        FMain.Show()
        Me.Hide()
        Return True
    End Function

    ''' <summary>
    ''' MakerNetwork holds the number of concurrent licences (the WSFlag = False row, shown in
    ''' Settings) and a row per running copy (WSFlag = True), whose code FmMain deletes on closing.
    ''' </summary>
    Private Function TakeNetworkSeat() As Boolean
        Dim Rs As New CADORecordset
        Dim Copies As Short = 1
        Dim Code As String

        ' This computer's seat left by a run that did not close.
        DBExecute("Delete From MakerNetwork where WSFlag = True and NetworkCode = ?", GetReg("NetworkCode", ""))
        Rs.Open("Select NetworkCode from MakerNetwork where WSFlag = False", DB)
        If Not Rs.EOF Then
            ' A code that does not decode to a number counts as one licence, as in Settings.
            Try
                Copies = Security.DecryptNetwork(Rs.Fields(0).Value & "")
            Catch
            End Try
        End If
        Rs.Close()
        If Copies < 1 Then Copies = 1
        Rs.Open("Select Count(*) from MakerNetwork where WSFlag = True", DB)
        If Rs.Fields(0).Value >= Copies Then
            Rs.Close()
            MsgBox("All " & Copies & " network licenses of " & Security.Title & " are in use. Close " & Security.Title & " on another computer and try again.", MsgBoxStyle.OkOnly, Security.Title)
            Return False
        End If
        Rs.Close()
        Code = Guid.NewGuid().ToString("N")
        DBExecute("Insert into MakerNetwork (NetworkCode, WSFlag) Values (?, ?)", Code, True)
        SetReg("NetworkCode", Code)
        Return True
    End Function

    Private Sub PBOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PBOk.Click
        Dim T As DataTable
        If Login(EnUserId.Text, EnPassword.Text) Then
            OpenMain()
            Exit Sub
        End If
        ' The reminder the user entered with the password (FmNewPract).
        T = DBTable("Select Question from Practitioner where PractitionerLogin = ?", UCase(Trim(EnUserId.Text)))
        If T.Rows.Count = 0 Then
            MsgBox("The User Id or Password is not valid.", MsgBoxStyle.OkOnly, Security.Title)
        Else
            MsgBox("The User Id or Password is not valid." & vbCrLf & vbCrLf & "Password reminder: " & T.Rows(0)(0), MsgBoxStyle.OkOnly, Security.Title)
        End If
        EnPassword.Text = ""
        EnPassword.Focus()
    End Sub

    Private Sub PBCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PBCancel.Click
        Me.Close()
    End Sub

End Class
