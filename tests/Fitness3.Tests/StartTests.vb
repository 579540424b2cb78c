' 004's start as Module1.Main runs it: the licence check, then (behind it) the database, the first
' user, the log in, the network seat and the main window; log out and in again.
Public Class StartTests
    Implements IDisposable
    Private ReadOnly Env As New TestEnv
    Private ReadOnly D As New Dialogs

    ''' <summary>
    ''' The dialogs are disposed first, then Finish runs, then the test folder is removed.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        D.Dispose()
        Finish()
        Env.Dispose()
    End Sub

    ''' <summary>
    ''' Counts the seats taken, which are the MakerNetwork rows flagged as in use.
    ''' </summary>
    Private Function Seats() As Integer
        Return DBTable("Select NetworkCode from MakerNetwork where WSFlag = True").Rows.Count
    End Function

    <Fact>
    Public Sub WithoutASerialTheRegistrationDialogRegistersNothing()
        ' Init asks through Register when the registry holds no serial; Cancel there ends the program.
        Dim Seen As Form = Nothing
        Security = New CSecurity With {.Section = FmStart.REGSECTION, .Title = FMTITLE, .OldTitle = FMTITLE}
        D.Drive.Enqueue(Sub(F)
                            Seen = F
                            ' An invalid code makes OK show a message and keep the dialog open, so
                            ' Cancel can still be clicked afterwards.
                            CType(F, FmSerial).EnCode.Text = "12AB-34CD"
                            CType(F, FmSerial).PBOk.PerformClick()
                            CType(F, FmSerial).PBCancel.PerformClick()
                        End Sub)
        ' Register returns False, and no serial reaches the registry.
        Assert.False(Security.Register())
        Assert.IsType(Of FmSerial)(Seen)
        Assert.StartsWith("Invalid Code.", D.Said.Single)
        Assert.Equal("", GetSetting(FMTITLE, FmStart.REGSECTION, "SerialNumber", ""))
    End Sub

    <Fact>
    Public Sub FirstUserOpensTheMainWindowOnANetworkSeat()
        Licensed(0, 15, 17, 18)
        Settings(Env)
        D.Drive.Enqueue(NewUser("Pat Lee", "pat", "secret"))
        Start()
        Assert.Equal("Nutrition Maker Plus V3 - Pat Lee", FMain.Text)
        Assert.True(Security.IsAdmin)
        Assert.False(FStart.Visible)
        Dim User As DataRow = DBTable("Select PractitionerLogin, PractitionerPassword, PractitionerType from Practitioner where Practitioner_Code = ?", Security.PractitionerCode).Rows(0)
        ' The login and password are stored upper-cased, and the first user is an administrator
        ' ("A").
        Assert.Equal({"PAT", "SECRET", "A"}, User.ItemArray)
        Assert.Equal(1, Seats())
        ' The seat row carries the network code that this computer keeps in the registry.
        Assert.Equal(GetReg("NetworkCode", ""), DBTable("Select NetworkCode from MakerNetwork where WSFlag = True").Rows(0)(0))
    End Sub

    ' A password with a quote in it is kept as typed, so the new user logs in as typed.
    <Fact>
    Public Sub NewUserLogsInWithAQuoteInThePassword()
        Licensed(15)
        Settings(Env)
        D.Drive.Enqueue(NewUser("Pat Lee", "pat", "secret"))
        Dim S As FmStart = Start()
        ' The dialog is disposed if it is still showing, so ShowDialog returns either way.
        D.Drive.Enqueue(Sub(F As Form)
                            NewUser("Kim Ode", "kim", "it's").Invoke(F)
                            If F.Visible Then F.Dispose()
                        End Sub)
        Dim P As New FmNewPract
        P.ShowDialog()
        Assert.Empty(D.Said)
        Assert.True(S.Login("kim", "it's"))
    End Sub

    <Fact>
    Public Sub LogsOutAndInAgainWithANewMainWindow()
        Licensed(15)
        Settings(Env)
        D.Drive.Enqueue(NewUser("Pat Lee", "pat", "secret"))
        Start()
        Dim First As FmMain = FMain
        First.ABLogout.PerformClick()
        ' Logging out disposes the main window, shows the start form again and frees the seat.
        Pump(Function() First.IsDisposed AndAlso FStart.Visible)
        Assert.Equal(0, Seats())
        Assert.DoesNotContain(Application.OpenForms.Cast(Of Form), Function(F) TypeOf F Is FmProgressMsg)
        FStart.EnUserId.Text = "pat"
        FStart.EnPassword.Text = "wrong"
        FStart.PBOk.PerformClick()
        ' A failed login shows the user's password reminder.
        Assert.Equal("The User Id or Password is not valid." & vbCrLf & vbCrLf & "Password reminder: First pet", D.Said.Single)
        ' Login and password are expected to match regardless of case.
        FStart.EnUserId.Text = "Pat"
        FStart.EnPassword.Text = "Secret"
        FStart.PBOk.PerformClick()
        Pump(Function() FMain IsNot First AndAlso FMain.Visible)
        Assert.False(FStart.Visible)
        Assert.Equal(1, Seats())
    End Sub

    <Fact>
    Public Sub AllNetworkLicensesInUseKeepTheMainWindowClosed()
        Licensed(15)
        Settings(Env)
        ' The seat row is written straight into the database before the start form opens, which
        ' fills the only licence.
        Using C As System.Data.Common.DbConnection = Env.Connect(GetType(FmStart))
            Dim Cmd = C.CreateCommand()
            Cmd.CommandText = "Insert into MakerNetwork (NetworkCode, WSFlag) Values ('other computer', True)"
            Cmd.ExecuteNonQuery()
        End Using
        D.Drive.Enqueue(NewUser("Pat Lee", "pat", "secret"))
        Dim S As New FmStart
        S.Show()
        Pump(Function() D.Said.Count > 0)
        Assert.StartsWith("All 1 network licenses of Fitness Maker V3 are in use.", D.Said.Single)
        ' No main window is made, and the start form stays up.
        Assert.Null(FMain)
        Assert.True(S.Visible)
    End Sub

    <Fact>
    Public Sub DemoCopyWorksAsTheSampleTrainer()
        Licensed(15, 17)
        Security.SerialNumber = "AAAAA"
        Security.Demo = True
        Settings(Env)
        Start()
        ' The demo runs as practitioner 1 without asking for a login.
        Assert.Equal(1, Security.PractitionerCode)
        Assert.Equal("Fitness Maker Professional V3 - Sample Trainer", FMain.Text)
        Assert.StartsWith("Thank you for trying Fitness Maker Professional V3.", D.Said.Single)
    End Sub

    <Fact>
    Public Sub StartRestoresAChosenBackupAndLogsInAutomatically()
        Dim Backup As String = Env.Folder & "backup/"
        ' Builds a second database in a subfolder, holding one non-administrator user.
        TestEnv.MakeDatabase(Backup)
        Using C As System.Data.Common.DbConnection = Env.Connect(GetType(FmStart), Backup)
            Dim Cmd = C.CreateCommand()
            Cmd.CommandText = "Insert into Practitioner (Practitioner_Code, Practitioner_Name, PractitionerType, PractitionerLogin, PractitionerPassword) Values (2, 'Kim Ode', 'U', 'KIM', 'PW')"
            Cmd.ExecuteNonQuery()
        End Using
        Licensed(15)
        Settings(Env)
        SetReg("Restore", "True")
        ' Points the restore at the backup file and supplies a lower-case login and password
        ' against the upper-case ones stored.
        SetReg("RestoreDir", Backup & "expro4.mdb")
        SetReg("Login", "kim")
        SetReg("Password", "pw")
        Start()
        Assert.Equal("Kim Ode", Security.Practitioner)
        Assert.False(Security.IsAdmin)
        ' Restore is set back to False once the backup has been restored.
        Assert.Equal("False", GetReg("Restore", ""))
    End Sub
End Class
