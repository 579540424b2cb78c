' Starts 004 behind its licence check: the state CSecurity.Init leaves for a licensed copy (its
' fields, no key), this test's database folder in the registry, then FmStart as Module1.Main runs it.
Friend Module Behind
    Private Const Inst As Reflection.BindingFlags = Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance

    ''' <summary>A licensed (not demo) copy holding the given modules, titled as Init titles it.</summary>
    Sub Licensed(ByVal ParamArray Mods() As Integer)
        Dim Bits As Integer = 0
        For Each M As Integer In Mods
            Bits = Bits Or (1 << M)
        Next
        Security = New CSecurity
        Security.Section = FmStart.REGSECTION
        Security.Title = FMTITLE
        Security.OldTitle = FMTITLE
        Security.SerialNumber = "20417"
        GetType(CSecurity).GetField("Modules", Inst).SetValue(Security, Bits)
        GetType(CSecurity).GetField("Version", Inst).SetValue(Security, 3S)
        Security.Title = CStr(GetType(CSecurity).GetMethod("GetTitle", Inst).Invoke(Security, Nothing))
    End Sub

    ''' <summary>Registry settings the start reads: the database (and pictures) folder, no update
    ''' check; the pictures folder holds the placeholders that ship beside Fitness3.exe.</summary>
    Sub Settings(ByVal Env As TestEnv)
        SaveSetting(FMTITLE, FmStart.REGSECTION, "DBMPath", Env.Folder)
        SaveSetting(FMTITLE, FmStart.REGSECTION, "CheckUpdate", "False")
        For Each F As String In {"NM.ico", "MM32.ico", "BLANK.cmp"}
            IO.File.Copy(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, F), Env.Folder & F)
        Next
    End Sub

    ' Exceptions an event handler of the program let through (a run would show them).
    Public ReadOnly Errors As New List(Of Exception)
    Private Hooked As Boolean

    ''' <summary>Processes window messages until Done holds (or 20 s pass); fails on an exception a
    ''' handler let through.</summary>
    Sub Pump(ByVal Done As Func(Of Boolean))
        Dim Limit As Date = Now.AddSeconds(20)
        If Not Hooked Then
            AddHandler Application.ThreadException, Sub(s, e) Errors.Add(e.Exception)
            Hooked = True
        End If
        Do Until Done() OrElse Now > Limit OrElse Errors.Count > 0
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        Loop
        If Errors.Count > 0 Then
            Dim E As Exception = Errors(0)
            Errors.Clear()
            Throw New Exception("handler failed: " & E.ToString())
        End If
        Assert.True(Done(), "timed out; open: " & String.Join(", ", Application.OpenForms.Cast(Of Form).Select(Function(F) F.GetType.Name & "(" & F.Text & ")")))
    End Sub

    ''' <summary>Fills FmNewPract (the first user, an administrator) and saves it.</summary>
    Function NewUser(ByVal Name As String, ByVal UserId As String, ByVal Password As String) As Action(Of Form)
        Return Sub(F As Form)
                   Dim P As FmNewPract = CType(F, FmNewPract)
                   P.EnFullName.Text = Name
                   P.EnUserId.Text = UserId
                   P.EnPassword.Text = Password
                   P.EnPassword2.Text = Password
                   P.EnQuestion.Text = "First pet"
                   P.PBOK.PerformClick()
               End Sub
    End Function

    ''' <summary>Fills FmAddClient (auto id, male, 70 inches) and saves it.</summary>
    Function NewClient(ByVal Name As String) As Action(Of Form)
        Return Sub(F As Form)
                   Dim A As FmAddClient = CType(F, FmAddClient)
                   A.PBAuto.PerformClick()
                   A.EnClientName.Text = Name
                   A.CMGender.Text = "Male"
                   A.EnDOB.Value = New Date(1980, 5, 6)
                   A.EnHeight.Text = "70"
                   A.CmUnits.SelectedItem = "Inches"
                   A.PBOk.PerformClick()
               End Sub
    End Function

    ''' <summary>Shows FmStart and waits for the main window.</summary>
    Function Start() As FmStart
        Dim S As New FmStart
        S.Show()
        Pump(Function() FMain IsNot Nothing AndAlso FMain.Visible)
        Return S
    End Function

    ''' <summary>A licensed copy with modules 0, 15, 17, 18 on Env's database: the first user Pat Lee
    ''' made, the main window shown and the client Ann Smith added.</summary>
    Sub StartWithClient(ByVal Env As TestEnv, ByVal D As Dialogs)
        Licensed(0, 15, 17, 18)
        Settings(Env)
        D.Drive.Enqueue(NewUser("Pat Lee", "pat", "secret"))
        Start()
        D.Drive.Enqueue(NewClient("Ann Smith"))
        FMain.PBAdd.PerformClick()
        Pump(Function() Not FMain.NoClient)
    End Sub

    ''' <summary>E-mail settings naming a listener on 127.0.0.1 and the sender pat@gym.example, and an
    ''' address (ann@client.example) for the loaded client.</summary>
    Function EmailToClient() As SmtpListener
        Dim Smtp As New SmtpListener
        SetReg("EmailServer", "127.0.0.1:" & Smtp.Port)
        SetReg("EmailFrom", "pat@gym.example")
        DBExecute("Insert into ClientLists (ClientId, ListType, ListId, Value1) Values (?, 'E', 1, 'ann@client.example')", FMain.Client.ClientId)
        Return Smtp
    End Function

    ''' <summary>Closes what a test opened without ending the process (FmMain ends it unless it logs
    ''' out) and the database.</summary>
    Sub Finish()
        If FMain IsNot Nothing AndAlso Not FMain.IsDisposed Then
            GetType(FmMain).GetField("Logout", Inst Or Reflection.BindingFlags.Public).SetValue(FMain, True)
            FMain.Close()
        End If
        FMain = Nothing
        If FStart IsNot Nothing AndAlso Not FStart.IsDisposed Then FStart.Close()
        FStart = Nothing
        Security = Nothing
        If DB.State <> ConnectionState.Closed Then DB.Close()
    End Sub
End Module

''' <summary>A test class whose each test begins with StartWithClient on its own database (Env), the
''' dialogs answered by D, and ends with Finish while D still answers what the closing main window
''' asks.</summary>
Public MustInherit Class ClientTest
    Implements IDisposable
    Friend ReadOnly Env As New TestEnv
    Friend ReadOnly D As New Dialogs

    Protected Sub New()
        StartWithClient(Env, D)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Finish()
        D.Dispose()
        Env.Dispose()
    End Sub
End Class
