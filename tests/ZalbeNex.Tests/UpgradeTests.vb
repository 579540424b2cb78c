' 001's jobs on two product databases made from the schema, each with clients and practitioners, and
' a registry (the test's own HOME) holding a licensed Assessment V3 and a licensed Office install.
Imports System.Data.Common
Imports Xunit

Public Class UpgradeTests
    Implements IDisposable

    ''' <summary>
    ''' Field initializers run in declaration order, so Env must stay above Maker and Office, whose
    ''' paths are built from Env.Folder and end in "/" so that file names can be appended directly.
    ''' </summary>
    Private ReadOnly Env As New TestEnv
    Private ReadOnly Maker As String = Env.Folder & "Maker/"
    Private ReadOnly Office As String = Env.Folder & "Office/"

    ''' <summary>
    ''' xUnit builds a fresh instance for each test and disposes it afterwards, so every test starts
    ''' from these rows. Maker gets active trainer 2 and deleted trainer 3. Office gets trainers 2
    ''' and 3, where Office's 3 has the same login as Maker's 2, plus clients 2 and 3 and one
    ''' ClientLists row for client 2.
    ''' </summary>
    Public Sub New()
        TestEnv.MakeDatabase(Maker)
        TestEnv.MakeDatabase(Office)
        ' The Maker database predates user-licence codes (no ListCode 32 row): it counts one user.
        Exec(Maker, "Delete from ListCode where ListCode = 32",
             "Insert into Practitioner (Practitioner_Code, Practitioner_Name, PractitionerType, PractitionerLogin, DeleteFlag) Values (2, 'Alice Smith', 'U', 'ALICE', False)",
             "Insert into Practitioner (Practitioner_Code, Practitioner_Name, PractitionerType, PractitionerLogin, DeleteFlag) Values (3, 'Old Trainer', 'U', 'OLD', True)",
             "Insert into Client (ClientId, Name, Height, Practitioner_Code) Values (2, 'Carol', 165, 2)",
             "Insert into Client (ClientId, Name, Height, Practitioner_Code) Values (3, 'Dan', 180, 3)")
        Exec(Office, "Insert into Practitioner (Practitioner_Code, Practitioner_Name, PractitionerType, PractitionerLogin, DeleteFlag) Values (2, 'Bob Jones', 'U', 'BOB', False)",
             "Insert into Practitioner (Practitioner_Code, Practitioner_Name, PractitionerType, PractitionerLogin, DeleteFlag) Values (3, 'Alice Smith', 'U', 'ALICE', False)",
             "Insert into Client (ClientId, Name, Height, Practitioner_Code) Values (2, 'Eve', 160, 2)",
             "Insert into Client (ClientId, Name, Height, Practitioner_Code) Values (3, 'Frank', 175, 3)",
             "Insert into ClientLists (ClientId, ListType, ListId, Value1) Values (2, 'P', 1, '555-0102')")
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Env.Dispose()
    End Sub

    ''' <summary>
    ''' Runs the statements in the order given, on one connection and one reused command, so a later
    ''' statement can rely on rows an earlier one made.
    ''' </summary>
    Private Sub Exec(ByVal Dir As String, ByVal ParamArray Sql() As String)
        Using DB As DbConnection = Env.Connect(GetType(FmUpgrade), Dir), C As DbCommand = DB.CreateCommand
            For Each S As String In Sql
                C.CommandText = S
                C.ExecuteNonQuery()
            Next
        End Using
    End Sub

    ' The rows of a query as "a|b;c|d".
    Private Function Rows(ByVal Dir As String, ByVal Sql As String) As String
        Dim L As New List(Of String)
        Using DB As DbConnection = Env.Connect(GetType(FmUpgrade), Dir), C As DbCommand = DB.CreateCommand
            C.CommandText = Sql
            Using R As DbDataReader = C.ExecuteReader
                While R.Read
                    ' DBNull prints as an empty field and Booleans as True/False. For example,
                    ' rows (2,Carol,2) and (3,Dan,3) give "2|Carol|2;3|Dan|3", and no rows gives
                    ' an empty string.
                    L.Add(String.Join("|", Enumerable.Range(0, R.FieldCount).Select(Function(I) R(I).ToString)))
                End While
            End Using
        End Using
        Return String.Join(";", L)
    End Function

    ' A registry value as another process left it (this process keeps what it read before).
    Private Function Setting(ByVal App As String, ByVal Section As String, ByVal Name As String) As String
        ' Reads the per-section values.xml of Mono's file-backed registry under the test's HOME,
        ' with the app and section names lowercased; Single throws if the name is absent or
        ' appears twice.
        Dim F As String = IO.Path.Combine(Env.Home, ".mono/registry/CurrentUser/software/vb and vba program settings", App.ToLower, Section.ToLower, "values.xml")
        Return Xml.Linq.XDocument.Load(F).Root.Elements("value").Single(Function(V) V.Attribute("name").Value = Name).Value
    End Function

    ''' <summary>
    ''' Dir must end in "/", because the bin folder and ExePath are made by appending "bin" and
    ''' "bin/" to it.
    ''' </summary>
    Private Sub Install(ByVal App As String, ByVal Section As String, ByVal Dir As String, ByVal Serial As String)
        IO.Directory.CreateDirectory(Dir & "bin")
        SaveSetting(App, Section, "SerialNumber", Serial)
        SaveSetting(App, Section, "DBMPath", Dir)
        SaveSetting(App, Section, "ExePath", Dir & "bin/")
    End Sub

    ' FmUpgrade as GetPaths leaves it for these two installs, its timer stopped (the tests run its steps).
    Private Function Upgrade() As FmUpgrade
        Dim F As New FmUpgrade
        Const I As Reflection.BindingFlags = Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance
        ' The timer is stopped before the fields are set, so it cannot fire while the form is only
        ' partly configured.
        CType(GetType(FmUpgrade).GetProperty("Timer1", I).GetValue(F), Timers.Timer).Stop()
        For Each V As String() In {({"MakerDB3Path", Maker}), ({"ManageDBPath", Office}), ({"MakerProgram", "Total PT Fitness Assessment V3"}),
                                   ({"MakerSection", "FitnessMaker"}), ({"MakerSerial", "ABCDE"}), ({"ManageSerial", "VWXYZ"})}
            ' A renamed field makes GetField return Nothing, and this line then throws instead of
            ' silently skipping the value.
            GetType(FmUpgrade).GetField(V(0), I).SetValue(F, V(1))
        Next
        F.Show()
        Return F
    End Function

    Private Shared Sub Pick(ByVal F As Form, ByVal Login As String)
        Dim L As ListBox = CType(F.Controls.Find("LBUsers", True)(0), ListBox)
        ' Matching the login plus a space keeps "BOB" from picking a longer login with the same
        ' start; First throws if no entry matches.
        L.SelectedItem = L.Items.Cast(Of Object).First(Function(U) U.ToString.StartsWith(Login & " "))
    End Sub

    Private Shared Sub Click(ByVal F As Form, ByVal Name As String)
        CType(F.Controls.Find(Name, True)(0), Button).PerformClick()
    End Sub

    <Fact>
    Public Sub MergesTheOfficeDatabaseIntoTheAssessmentOneAndPointsTheOfficeAtIt()
        ' Bob has left: after the merge one user is active, within the licence (front-office staff
        ' take no user licence).
        Exec(Office, "Update Practitioner Set DeleteFlag = True where Practitioner_Code = 2",
             "Insert into Practitioner (Practitioner_Code, Practitioner_Name, PractitionerType, PractitionerLogin, DeleteFlag, FrontOfficeFlag) Values (4, 'Fran Desk', 'U', 'FRAN', False, True)",
             "Insert into Appointments (Subject, OwnerKey) Values ('Bob with Eve', '2')",
             "Insert into Appointments (Subject, OwnerKey) Values ('Alice with Frank', '3')",
             "Insert into AppointmentClients (DataKey, ClientId) Values ('1', 2)",
             "Insert into AppointmentClients (DataKey, ClientId) Values ('2', 3)",
             "Insert into Payments (ClientId, PaymentId, Amount) Values (2, 1, 50)")
        Install("Total PT Fitness Assessment V3", "FitnessMaker", Maker, "(MAKERSERIAL-0001)")
        Install("Total PT Fitness Office", "ManagementMaker", Office, "(OFFICESERIAL-0001)")
        SaveSetting("Exercise Expert V6", "ExerciseExpert", "DBMPath", Env.Folder)
        ' The ini starts pointed at Office; the final assertion expects DBMPath rewritten to Maker
        ' and "Link=True" appended, and that line is what the wait loop watches for.
        IO.File.WriteAllText(Office & "bin/ElteTo.ini", "[ElteTo]" & vbLf & "DBMPath=" & Office & vbLf & "Language=1" & vbLf)
        ' The program runs unattended, as 004 and 005 start it, until it shows "Done Updating.".
        Dim P As New ProcessStartInfo("mono", """" & GetType(FmUpgrade).Assembly.Location & """") With {.UseShellExecute = False, .RedirectStandardError = True}
        ' With HOME pointed at the test's folder, the child process reads and writes the registry
        ' that Install filled.
        P.EnvironmentVariables("HOME") = Env.Home
        P.EnvironmentVariables("MONO_IOMAP") = "all"
        Using Z As Process = Process.Start(P)
            Dim Until As Date = Now.AddSeconds(60)
            ' The loop polls every 200 ms and stops on the first of three events: Link=True
            ' appears, the process exits, or a minute passes.
            While Not IO.File.ReadAllText(Office & "bin/ElteTo.ini").Contains("Link=True") AndAlso Not Z.HasExited AndAlso Now < Until
                Threading.Thread.Sleep(200)
            End While
            ' An early exit is checked first so its stderr is reported. Otherwise the process is
            ' killed before the time assertion, so a timeout doesn't leave it running.
            If Z.HasExited Then Assert.Fail("ended early: " & Z.StandardError.ReadToEnd)
            Z.Kill()
            Assert.True(Now < Until, "not done within a minute")
        End Using
        ' The Office clients, their appointments and payments follow them into the hub, the trainers'
        ' too; the hub's own clients keep theirs; the two Alice logins became one.
        Assert.Equal("2|Carol|2;3|Dan|3;4|Eve|4;5|Frank|2", Rows(Maker, "Select ClientId, Name, Practitioner_Code from Client where ClientId > 1 order by ClientId"))
        ' Office trainer 2 becomes 4, Office trainer 3 is folded into Maker's 2, and Office
        ' trainer 4 arrives as 6.
        Assert.Equal("2|Alice Smith;3|Old Trainer;4|Bob Jones;6|Fran Desk", Rows(Maker, "Select Practitioner_Code, Practitioner_Name from Practitioner where Practitioner_Code > 1 order by Practitioner_Code"))
        Assert.Equal("4|555-0102", Rows(Maker, "Select ClientId, Value1 from ClientLists"))
        ' OwnerKey '2' becomes 4 and '3' becomes 2, and AppointmentClients' client ids 2 and 3
        ' become 4 and 5, matching the client remap above.
        Assert.Equal("2|Alice with Frank;4|Bob with Eve", Rows(Maker, "Select OwnerKey, Subject from Appointments order by Subject"))
        Assert.Equal("1|4;2|5", Rows(Maker, "Select DataKey, ClientId from AppointmentClients order by DataKey"))
        Assert.Equal("4|50", Rows(Maker, "Select ClientId, Amount from Payments"))
        ' The Office section is pointed at the Maker database with LinkPrograms False, while the
        ' third program's DBMPath keeps the value saved before the run.
        Assert.Equal(Maker, Setting("Total PT Fitness Office", "ManagementMaker", "DBMPath"))
        Assert.Equal("False", Setting("Total PT Fitness Office", "ManagementMaker", "LinkPrograms"))
        Assert.Equal({"[ElteTo]", "DBMPath=" & Maker, "Language=1", "Link=True"}, IO.File.ReadAllLines(Office & "bin/ElteTo.ini"))
        Assert.Equal(Env.Folder, Setting("Exercise Expert V6", "ExerciseExpert", "DBMPath"))
    End Sub

    <Fact>
    Public Sub ATrainerOverTheLicenceIsRemovedAndTheirClientsMoveToAnother()
        ' Modals comes first, so its timer is running before UpdateDB opens a dialog. The two
        ' Drive actions are used in order by the first and second non-message-box modal windows,
        ' with the confirmation box between them answered OK.
        Using M As New Modals, F As FmUpgrade = Upgrade()
            M.Drive.Enqueue(Sub(U)
                                Pick(U, "BOB")
                                Click(U, "PBRemove")
                            End Sub)
            M.Drive.Enqueue(Sub(T)
                                Pick(T, "ALICE")
                                Click(T, "PBOk")
                            End Sub)
            ' Invoke runs synchronously on the test thread. Each modal dialog runs its own message
            ' loop, which is what lets the Modals timer tick and answer it.
            GetType(FmUpgrade).GetMethod("UpdateDB", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(F, {Office, Maker, "N"})
            Assert.Equal({"Are you sure you want to remove BOB (Bob Jones)? (No data will be lost.)"}, M.Said)
        End Using
        ' Office trainer 2 is not carried over, so its client (Office 2, now 4) goes to Maker's 2,
        ' the trainer picked in the second dialog.
        Assert.Equal("2|Alice Smith;3|Old Trainer", Rows(Maker, "Select Practitioner_Code, Practitioner_Name from Practitioner where Practitioner_Code > 1 order by Practitioner_Code"))
        Assert.Equal("2|Carol|2;3|Dan|3;4|Eve|2;5|Frank|2", Rows(Maker, "Select ClientId, Name, Practitioner_Code from Client where ClientId > 1 order by ClientId"))
    End Sub

    ''' <summary>
    ''' With Office trainer 2 deleted, Gus (Office client 4) arrives as client 6 under Maker's 2,
    ''' through the shared login. M.Said staying empty shows no message box opened.
    ''' </summary>
    <Fact>
    Public Sub AnOfficeClientWithoutAHeightIsMergedWithoutAMessage()
        ' The duplicate-client check reads the target with the client's height, here none.
        Exec(Office, "Update Practitioner Set DeleteFlag = True where Practitioner_Code = 2",
             "Insert into Client (ClientId, Name, Practitioner_Code) Values (4, 'Gus', 3)")
        Using M As New Modals, F As FmUpgrade = Upgrade()
            GetType(FmUpgrade).GetMethod("UpdateDB", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(F, {Office, Maker, "N"})
            Assert.Empty(M.Said)
        End Using
        Assert.Equal("6|Gus|2", Rows(Maker, "Select ClientId, Name, Practitioner_Code from Client where Height is Null"))
    End Sub

    <Fact>
    Public Sub AnInvalidUserLicenceCodeIsRefused()
        ' A second active user gives the Maker database more users than LicCount 1.
        Exec(Maker, "Insert into Practitioner (Practitioner_Code, Practitioner_Name, PractitionerType, PractitionerLogin, DeleteFlag) Values (4, 'Bob Jones', 'U', 'BOB', False)")
        ' FmUsers is built directly on an open connection instead of through FmUpgrade. Its
        ' ShowDialog window is neither a message box nor a plain Form, so it takes the single
        ' Drive action.
        Using M As New Modals, DB As DbConnection = Env.Connect(GetType(FmUpgrade), Maker), U As New FmUsers
            U.DB = DB
            U.LicCount = 1
            U.MakerSerial = "ABCDE"
            U.ManageSerial = "VWXYZ"
            M.Typed.Enqueue("WXYZ-1234-QRST")
            ' PerformClick runs synchronously, so the InputBox (fed from Typed) and the message
            ' box it leads to are answered by later ticks before Close ends ShowDialog.
            M.Drive.Enqueue(Sub(F)
                                Click(F, "PBLicense")
                                F.Close()
                            End Sub)
            U.ShowDialog()
            Assert.Equal({"Invalid User License Code. Please reenter."}, M.Said)
            Assert.Equal(1, U.LicCount)
        End Using
        ' The constructor deleted the ListCode 32 row, so an empty result shows that the refused
        ' code was not stored.
        Assert.Equal("", Rows(Maker, "Select Description from ListCode where ListCode = 32"))
    End Sub
End Class
