Imports Xunit

' FmStart: the licence check in force, then everything between it and the main window.
Public Class StartTests

    <Fact>
    Public Sub AFreshStartShowsTheRegistrationDialog()
        Using Env As New TestEnv
            ' Runs Manage.exe as a separate process under mono, with HOME set to the test
            ' environment's home so that it starts from that fresh setup. MONO_IOMAP=all lets the
            ' program's Windows-style paths resolve on this file system.
            Dim P As New ProcessStartInfo("mono", """" & IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Manage.exe") & """") With {.UseShellExecute = False}
            P.EnvironmentVariables("HOME") = Env.Home
            P.EnvironmentVariables("MONO_IOMAP") = "all"
            Using Program = Process.Start(P)
                Dim Found As Boolean = False
                ' ImageMagick's import takes a picture of the window by its title (and waits for a
                ' click while there is none, so each try is cut short).
                For I = 1 To 20
                    ' Up to 20 tries, each 1.5 s apart, plus at most 5 s per capture.
                    Threading.Thread.Sleep(1500)
                    Using Shot = Process.Start(New ProcessStartInfo("import", "-window ""Register Management Maker"" """ & Env.Folder & "shot.png""") With {.UseShellExecute = False, .RedirectStandardError = True})
                        ' import exits with 0 only when it captured a window with that title. On a
                        ' timeout it is killed, and Found stays False for that try.
                        If Shot.WaitForExit(5000) Then Found = Shot.ExitCode = 0 Else Shot.Kill()
                    End Using
                    ' Stops at the first capture. It also stops if the program has exited, so a
                    ' crash fails the test at once instead of using up every try.
                    If Found Or Program.HasExited Then Exit For
                Next
                ' Kills the program if it is still running, so it does not outlive the test.
                If Not Program.HasExited Then Program.Kill()
                Assert.True(Found)
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub LogsInAndOpensTheMainWindowOnTheScheduleWithASeat()
        Using M As New ManageEnv
            ' Logs in as the environment's administrator, and the globals checked next are set by
            ' that login.
            Dim F = M.LoggedIn()
            Assert.Equal("Ann Admin", GlobalPractitioner)
            Assert.Equal(2, GlobalPractitionerCode)
            Assert.True(GlobalAdmin)
            Assert.True(F.OpenMain())
            Application.DoEvents()
            Assert.True(FMain.Visible)
            Assert.False(F.Visible)
            Assert.Equal(0, FMain.TBMain.SelectedTab.Index)
            ' The registry's NetworkCode must be the ManageNetwork row flagged as this
            ' workstation.
            Assert.Equal(GetReg("NetworkCode"), M.Value("Select NetworkCode from ManageNetwork where WSFlag = True"))
            Assert.Empty(M.Messages)
            Assert.Empty(M.Errors)
        End Using
    End Sub

    <Fact>
    Public Sub TheMainWindowSaysWhenItCannotReadTheSchedule()
        Using M As New ManageEnv
            ' Renaming these columns makes the start-up queries fail. OpenMain must still succeed,
            ' and the messages must name both missing columns.
            M.Exec("Alter Table Practitioner Rename Column AllProperties To OldProperties")
            M.Exec("Alter Table Appointments Rename Column ReminderUnits To OldUnits")
            Assert.True(M.LoggedIn().OpenMain())
            Assert.Contains(M.Messages, Function(T) T.Contains("AllProperties"))
            Assert.Contains(M.Messages, Function(T) T.Contains("ReminderUnits"))
        End Using
    End Sub

    <Fact>
    Public Sub StartUpAppliesAPendingRestoreAndWritesThePathsTheOtherProgramsRead()
        Using M As New ManageEnv
            ' Builds a second database under backup/ that alone holds Rita, with code 5. Its
            ' connection is made with the same type FmStart uses.
            Dim Backup = M.Env.Folder & "backup/"
            TestEnv.MakeDatabase(Backup)
            Using C = M.Env.Connect(GetType(FmStart), Backup), Cmd = C.CreateCommand()
                Cmd.CommandText = "Insert into Practitioner (Practitioner_Code, Practitioner_Name, PractitionerType, PractitionerLogin, PractitionerPassword) Values (5, 'Rita Restored', 'A', 'RITA', 'PW')"
                Cmd.ExecuteNonQuery()
            End Using
            SetReg("Restore", "True")
            SetReg("RestoreDir", Backup & "expro4.mdb")
            SetReg("PicPath", M.Env.Folder & "pics")
            ' This login can only succeed if the restore replaced the main database, because Rita
            ' exists only in the backup. Ann, code 2, must then be gone, and Restore must be set
            ' back to "False".
            M.LoggedIn("rita", "pw")
            Assert.Equal("False", GetReg("Restore"))
            Assert.Null(M.Value("Select Practitioner_Name from Practitioner where Practitioner_Code = 2"))
            Assert.Equal(M.Env.Folder, GetReg("DBMPath"))
            ' PicPath gets a trailing backslash, and ExePath is the startup path with one added.
            Assert.Equal(M.Env.Folder & "pics\", PicPath)
            Assert.Equal(Application.StartupPath & "\", GetReg("ExePath"))
        End Using
    End Sub

    <Fact>
    Public Sub LoginTakesTheListedStaffWithTheirPassword()
        Using M As New ManageEnv
            ' Gone is marked deleted (-1 is True in Access), so the correct password must still be
            ' refused.
            M.Exec("Insert into Practitioner (Practitioner_Code, Practitioner_Name, PractitionerType, PractitionerLogin, PractitionerPassword, DeleteFlag) Values (3, 'Gone', 'U', 'GONE', 'X', -1)")
            Dim F As New FmStart
            Assert.True(F.StartUp())
            Assert.False(F.Login("admin", "wrong"))
            Assert.False(F.Login("gone", "x"))
            Assert.False(F.Login("sample", ""))
            ' A padded, mixed-case user id is matched against the stored login.
            Assert.True(F.Login(" Admin ", "Secret"))
        End Using
        ' A demonstration copy works with the sample trainer only.
        Using M As New ManageEnv(Demo:=True)
            Dim F As New FmStart
            Assert.True(F.StartUp())
            ' In a demo copy the administrator is refused, and the sample trainer logs in with an
            ' empty password as code 1.
            Assert.False(F.Login("admin", "secret"))
            Assert.True(F.Login("sample", ""))
            Assert.Equal(1, GlobalPractitionerCode)
        End Using
    End Sub

    <Fact>
    Public Sub ALicensedCopyWithoutStaffAsksForItsAdministrator()
        Using M As New ManageEnv
            OlgaIsAdded(M, "pw")
            Dim Start = M.LoggedIn("OLGA", "pw")
            Assert.True(GlobalAdmin)
            Assert.Equal("Olga Owner", GlobalPractitioner)
        End Using
    End Sub

    ' A licensed copy without staff: the administrator FmAddStaff asks for is typed in as Olga.
    Private Shared Sub OlgaIsAdded(ByVal M As ManageEnv, ByVal Password As String)
        ' With code 2 deleted, start-up opens FmAddStaff. The handler fills it with Olga's
        ' details, and the login afterwards uses the upper-case id "OLGA" although "olga" was
        ' typed.
        M.Exec("Delete from Practitioner where Practitioner_Code = 2")
        M.OnForm("FmAddStaff") = Sub(F)
                                      Dim S = CType(F, FmAddStaff)
                                      S.EnName.Text = "Olga Owner" : S.EnUserId.Text = "olga"
                                      S.EnPassword.Text = Password : S.EnPassword2.Text = Password : S.EnReminder.Text = "pet"
                                      S.PBOk.PerformClick()
                                  End Sub
    End Sub

    ''' <summary>An administrator's password with an apostrophe is saved, and logs in.</summary>
    <Fact>
    Public Sub AnAdministratorPasswordWithAnApostropheIsSaved()
        Using M As New ManageEnv
            ' An apostrophe would end a SQL string literal built by concatenation. Logging in with
            ' this password shows it was stored exactly as typed.
            OlgaIsAdded(M, "o'pw")
            M.LoggedIn("olga", "o'pw")
        End Using
    End Sub

    <Fact>
    Public Sub TheMainWindowIsRefusedWhenEveryNetworkCopyIsInUse()
        Using M As New ManageEnv
            ' A second row flagged as a workstation takes the only network copy. OpenMain must
            ' then refuse, leave FMain as Nothing and report the count of 1.
            M.Exec("Insert into ManageNetwork (NetworkCode, WSFlag) Values ('other workstation', -1)")
            Dim F = M.LoggedIn()
            Assert.False(F.OpenMain())
            Assert.Null(FMain)
            Assert.Contains("All 1 network copies of Management Maker are in use.", M.Messages)
        End Using
    End Sub

End Class
