''' <summary>
''' The start form Module1.Main runs: it checks the licence, finds and opens the database, logs a
''' staff member in and opens the main window. A logoff shows it again, and the next login opens
''' a new main window.
''' </summary>
Public Class FmStart

    Private Sub FmStart_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        FStart = Me
        ' Module1.Main starts with no Security: the licence is checked here. A start that is
        ' already past the check (with the state it leaves) goes on from there.
        If Security Is Nothing Then CheckLicence()
        If Not StartUp() Then End
        RefreshScreen()
    End Sub

    ''' <summary>
    ''' The licence check. Without a valid registration code CSecurity.Init asks for one, and
    ''' ends the program when none is given.
    ''' </summary>
    Public Sub CheckLicence()
        Security = New CSecurity
        Security.Init("ManagementMaker", "Management Maker")
    End Sub

    ''' <summary>
    ''' Everything between the licence check and the login: the paths, a restore asked for on the
    ''' last run, the database, linking to the other programs, the update check, and a first
    ''' administrator for a licensed copy that has none. False when the database can't be opened.
    ''' </summary>
    Public Function StartUp() As Boolean
        Dim Ini As String = Application.StartupPath & "\ElteTo.ini"

        Me.Text = Security.Title
        DBMPath = PathSetting("DBMPath", Ini)
        PicPath = PathSetting("PicPath", Ini)
        HelpPath = GetReg("HelpPath", Application.StartupPath & "\")
        If Not HelpPath.EndsWith("\") And Not HelpPath.EndsWith("/") Then HelpPath &= "\"
        ' The other programs of the suite find this one under these names.
        SetReg("DBMPath", DBMPath)
        SetReg("PicPath", PicPath)
        SetReg("ExePath", Application.StartupPath & "\")

        ' File > Restore only records the backup to restore; it is copied here, before the
        ' database is opened.
        If GetReg("Restore", "False") = "True" Then
            SetReg("Restore", "False")
            Try
                FileCopy(GetReg("RestoreDir", ""), DBMPath & "expro4.mdb")
                MsgBox("The database has been restored from " & GetReg("RestoreDir", "") & ".", , Security.Title)
            Catch ex As Exception
                MsgBox("Unable to restore the database. " & ex.Message, , Security.Title)
            End Try
        End If

        Try
            If DB.State <> ConnectionState.Open Then
                DB.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0; Data Source=" & DBMPath & "expro4.mdb;"
                DB.Open()
            End If
        Catch ex As Exception
            MsgBox("Unable to open the database " & DBMPath & "expro4.mdb. " & ex.Message, , Security.Title)
            Return False
        End Try

        LinkPrograms()
        If GetReg("CheckUpdate", "True") = "True" Then CheckForUpdate()

        ' As after registering (FmSerial): a licensed copy needs an administrator to log in as.
        If Not Security.Demo AndAlso OpenTable("Select Count(*) from Practitioner where not PractitionerLogin is null and DeleteFlag = False and Practitioner_Code > 1").Rows(0).Item(0) = 0 Then
            Dim F As New FmAddStaff
            F.MustAdd = True
            F.ShowDialog()
        End If
        Return True
    End Function

    ''' <summary>
    ''' A path from ElteTo.ini beside the program, else from the settings, else the program's
    ''' folder; always ending in a separator.
    ''' </summary>
    Private Function PathSetting(ByVal Name As String, ByVal Ini As String) As String
        Dim S As String = Pic.GetIni("ElteTo", Name, Ini)
        If S = "" Then S = GetReg(Name, Application.StartupPath & "\")
        If Not S.EndsWith("\") And Not S.EndsWith("/") Then S &= "\"
        Return S
    End Function

    ''' <summary>
    ''' Checks the user id and password (kept in upper case) against the staff the program lists:
    ''' the sample trainer (code 1) in a demonstration copy, the others otherwise. Sets the
    ''' logged-in staff member's name, code and administrator flag.
    ''' </summary>
    Public Function Login(ByVal UserId As String, ByVal Password As String) As Boolean
        Dim T As DataTable
        Dim SQL As String

        SQL = "Select Practitioner_Code, Practitioner_Name, PractitionerType, PractitionerPassword from Practitioner "
        SQL = SQL & "where PractitionerLogin = ? and DeleteFlag = False and Practitioner_Code "
        SQL = SQL & IIf(Security.Demo, "= 1", "> 1")
        T = OpenTable(SQL, UCase(Trim(UserId)))
        If T.Rows.Count = 0 Then Return False
        If UCase(Trim(Password)) <> UCase(Trim(IIf(IsDBNull(T.Rows(0).Item(3)), "", T.Rows(0).Item(3)))) Then Return False

        GlobalPractitionerCode = T.Rows(0).Item(0)
        GlobalPractitioner = IIf(IsDBNull(T.Rows(0).Item(1)), "", T.Rows(0).Item(1))
        GlobalAdmin = Not IsDBNull(T.Rows(0).Item(2)) AndAlso T.Rows(0).Item(2) = "A"
        Return True
    End Function

    ''' <summary>
    ''' Loads the lists the main window works with, takes this workstation's seat and opens a new
    ''' main window. False when every network copy is in use.
    ''' </summary>
    Public Function OpenMain() As Boolean
        Staffs = New CStaffs
        Staffs.GetAllStaff()
        Items = New CItems
        Security.GetLicenses()

        ' The attendance statuses, by code: 0 is the default, 1 counts as attended (also set for
        ' items attended automatically), 3 uses the session; 2, 4 and 5 use none, and 4 charges
        ' the cancel fee.
        StatusList(0) = New CStatus("Not Marked", 0)
        StatusList(1) = New CStatus("Attended", 1)
        StatusList(2) = New CStatus("Canceled", FAppointmentStatusEnum.UNSCHEDULED)
        StatusList(3) = New CStatus("Late Cancel", 3)
        StatusList(4) = New CStatus("Canceled with Fee", FAppointmentStatusEnum.CLIENTCANCELED)
        StatusList(5) = New CStatus("No Show", FAppointmentStatusEnum.NOSHOW)

        If Not TakeSeat() Then Return False

        FMain = New FmMain
        FMain.Show()
        Me.Hide()
        Return True
    End Function

    ''' <summary>
    ''' One ManageNetwork row (WSFlag True) per running workstation, under this workstation's
    ''' NetworkCode; the main window deletes it on closing. A stale row of this workstation is
    ''' replaced; the others count against the licensed network copies.
    ''' </summary>
    Private Function TakeSeat() As Boolean
        Dim Code As String = GetReg("NetworkCode", "")

        If Code = "" Then
            Code = Guid.NewGuid.ToString
            SetReg("NetworkCode", Code)
        End If
        SQLCommand("Delete from ManageNetwork where NetworkCode = ? and WSFlag = True", Code).ExecuteNonQuery()
        If OpenTable("Select Count(*) from ManageNetwork where WSFlag = True").Rows(0).Item(0) >= Security.GetNetworkCopies Then
            MsgBox("All " & Security.GetNetworkCopies & " network copies of " & Security.Title & " are in use.", , Security.Title)
            Return False
        End If
        SQLCommand("Insert into ManageNetwork (NetworkCode, WSFlag) Values (?, True)", Code).ExecuteNonQuery()
        Return True
    End Function

    ''' <summary>
    ''' Clears the password for the next login.
    ''' </summary>
    Public Sub RefreshScreen()
        Me.Text = Security.Title
        EnPassword.Text = ""
        EnUserId.Select()
    End Sub

    Private Sub PBLogin_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PBLogin.Click
        If Not Login(EnUserId.Text, EnPassword.Text) Then
            MsgBox("Invalid User Id or Password.", , Security.Title)
            EnPassword.Text = ""
            EnPassword.Select()
            Exit Sub
        End If
        OpenMain()
    End Sub

    Private Sub PBExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PBExit.Click
        Me.Close()
    End Sub

    Private Sub PBReminder_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PBReminder.Click
        Dim T As DataTable

        If Trim(EnUserId.Text) = "" Then
            MsgBox("Enter your User Id to see your password reminder.", , Security.Title)
            Exit Sub
        End If
        T = OpenTable("Select Question from Practitioner where PractitionerLogin = ? and DeleteFlag = False", UCase(Trim(EnUserId.Text)))
        If T.Rows.Count = 0 OrElse IsDBNull(T.Rows(0).Item(0)) Then
            MsgBox("No password reminder was found for this User Id.", , Security.Title)
        Else
            MsgBox(T.Rows(0).Item(0), , Security.Title)
        End If
    End Sub

End Class
