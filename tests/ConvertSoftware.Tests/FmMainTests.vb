<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

' 002's jobs, run through FmMain as the program opens it, on a fresh HOME holding old installs.
Public Class FmMainTests
    Implements IDisposable
    ''' <summary>
    ''' A new TestEnv for each test instance gives a fresh HOME, registry store and database. HOME
    ''' is process-wide, which is why the assembly turns off parallel test runs.
    ''' </summary>
    Private ReadOnly Env As New TestEnv
    Private ReadOnly Home As String = Env.Home
    ''' <summary>
    ''' Menu and Desk stand in for the common Start menu and desktop; Open puts them into the form.
    ''' </summary>
    Private ReadOnly Menu As String = IO.Path.Combine(Home, "menu")
    Private ReadOnly Programs As String = IO.Path.Combine(Menu, "Programs")
    Private ReadOnly Desk As String = IO.Path.Combine(Home, "Desktop")

    ' An old install: registry values, its Start-menu folder with the uninstall shortcut, a desktop link.
    Private Sub Install(ByVal App As String, ByVal Section As String, ByVal Folder As String)
        ' A non-empty serial; OffersNothingWithoutALicensedInstall blanks it to make an install
        ' unlicensed.
        SaveSetting(App, Section, "SerialNumber", "(TESTSERIAL-" & App.Length & "-0001)")
        SaveSetting(App, Section, "EXEPath", IO.Path.Combine(Home, "bin"))
        ' Ends with "/" like TestEnv.Folder.
        SaveSetting(App, Section, "DBMPath", IO.Path.Combine(Home, "db") & "/")
        IO.Directory.CreateDirectory(IO.Path.Combine(Programs, Folder))
        ' Empty files: these tests check only whether shortcut files exist, not what they hold.
        IO.File.WriteAllText(IO.Path.Combine(Programs, Folder, "Uninstall " & App & ".lnk"), "")
        IO.Directory.CreateDirectory(Desk)
        IO.File.WriteAllText(IO.Path.Combine(Desk, App & ".lnk"), "")
    End Sub

    ' FmMain with this test's Start menu and desktop in place of the process's.
    Private Function Open() As FmMain
        Dim F As New FmMain
        Dim I As Reflection.BindingFlags = Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance
        ' Private fields are set by reflection before Show, because the tests read the install
        ' list right after Open returns.
        GetType(FmMain).GetField("CommonStartMenu", I).SetValue(F, Menu)
        GetType(FmMain).GetField("CommonDesktop", I).SetValue(F, Desk)
        F.Show()
        Return F
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        Env.Dispose()
    End Sub

    Private Shared Function Ctl(ByVal F As Form, ByVal Name As String) As Control
        ' Searches nested controls; indexing (0) throws if no control has that name.
        Return F.Controls.Find(Name, True)(0)
    End Function

    <Fact>
    Public Sub ListsLicensedInstallsWhoseMenuFolderExists()
        Install("Nutrition Maker V3", "FitnessMaker", "ElteTo/Nutrition Maker V3")
        Install("Exercise Expert V6", "ExerciseExpert", "ElteTo/Exercise Expert V6")
        Install("Fitness Maker V3", "FitnessMaker", "ElteTo/Fitness Maker V3")
        ' Deleting its menu folder leaves Fitness Maker V3 licensed but not listed.
        IO.Directory.Delete(IO.Path.Combine(Programs, "ElteTo/Fitness Maker V3"), True)
        ' Management Maker has only an EXEPath, with no serial or menu folder, so it must not be
        ' offered.
        SaveSetting("Management Maker", "ManagementMaker", "EXEPath", Home)
        Using F As FmMain = Open()
            Dim Text As String = Ctl(F, "LUpgradeProducts").Text
            Assert.Contains("Nutrition Maker V3 will be upgraded to OBVETRA Nutrition", Text)
            Assert.Contains("Exercise Expert V6 will be upgraded to OBVETRA Exercise", Text)
            Assert.DoesNotContain("Fitness Maker V3", Text)
            Assert.DoesNotContain("Management Maker", Text)
            Assert.True(Ctl(F, "PBUpgrade").Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub OffersNothingWithoutALicensedInstall()
        Install("Fitness Maker V3", "FitnessMaker", "ElteTo/Fitness Maker V3")
        SaveSetting("Fitness Maker V3", "FitnessMaker", "SerialNumber", "")
        Using F As FmMain = Open()
            Assert.Equal("No Products Found to Upgrade", Ctl(F, "LUpgradeProducts").Text)
            Assert.False(Ctl(F, "PBUpgrade").Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub UpgradeMovesInstallsToTheirNewNamesFoldersAndShortcuts()
        Install("Exercise Expert V6", "ExerciseExpert", "ElteTo/Exercise Expert V6")
        Install("Nutrition Maker Plus V3", "FitnessMaker", "ElteTo/Nutrition Maker Plus V3")
        Install("Management Maker", "ManagementMaker", "Management Maker")
        SaveSetting("Management Maker", "ManagementMaker", "Facility", "North Gym")
        ' After the click, M.Said is expected to hold exactly the one message "Done Upgrading".
        Using M As New Modals, F As FmMain = Open()
            CType(Ctl(F, "PBUpgrade"), Button).PerformClick()
            Assert.Equal({"Done Upgrading"}, M.Said)
            Assert.False(F.Visible)
        End Using
        ' The Facility value has to follow the install to its new application name.
        Assert.Equal("North Gym", GetSetting("Total PT Fitness Office", "ManagementMaker", "Facility"))
        For Each N As String In {"Exercise Expert V6", "Nutrition Maker Plus V3", "Management Maker"}
            Assert.False(IO.File.Exists(IO.Path.Combine(Desk, N & ".lnk")))
        Next
        ' Management Maker's top-level menu folder is expected to end up as ElteTo/OBVETRA Office,
        ' beside the other two renamed folders.
        Assert.Equal({"OBVETRA Exercise", "OBVETRA Nutrition Assessment", "OBVETRA Office"},
                     IO.Directory.GetDirectories(IO.Path.Combine(Programs, "ElteTo")).Select(Function(D) IO.Path.GetFileName(D)).OrderBy(Function(D) D))
        Assert.False(IO.Directory.Exists(IO.Path.Combine(Programs, "Management Maker")))
        Assert.True(IO.File.Exists(IO.Path.Combine(Programs, "ElteTo/OBVETRA Office/Uninstall OBVETRA Office.lnk")))
        Assert.True(IO.File.Exists(IO.Path.Combine(Programs, "ElteTo/OBVETRA Nutrition Assessment/Uninstall OBVETRA Nutrition.lnk")))
        ' The shortcut starts the old program with the new brand's switch, the icon beside it.
        Dim Link As String = Text.Encoding.GetEncoding(28591).GetString(IO.File.ReadAllBytes(IO.Path.Combine(Desk, "OBVETRA Nutrition Assessment.lnk")))
        ' The link file is read as Latin-1 (code page 28591), which maps each byte to one
        ' character, so its binary can be searched as a string.
        Dim Bin As String = IO.Path.Combine(Home, "bin")
        ' The target is written as single-byte text in the link's LinkInfo, so a plain search
        ' finds it.
        Assert.Contains(Bin & "\fitness3.exe", Link)
        For Each S As String In {"\BOTH", Bin & "\OBVETRA Nutrition Assessment 32.ico"}
            ' Arguments and icon location are stored as UTF-16, so the search string is encoded
            ' the same way: "\B" becomes bytes 5C 00 42 00 and reads back as "\", NUL, "B", NUL.
            Assert.Contains(Text.Encoding.GetEncoding(28591).GetString(Text.Encoding.Unicode.GetBytes(S)), Link)
        Next
    End Sub

    <Fact>
    Public Sub NewSerialKeepsTheOldPrefixAddsTheBrandModulesAndNeverExpires()
        Install("Exercise Expert V6", "ExerciseExpert", "ElteTo/Exercise Expert V6")
        Using M As New Modals, F As FmMain = Open()
            CType(Ctl(F, "PBUpgrade"), Button).PerformClick()
        End Using
        ' Decrypt is a private instance method, invoked on throwaway FmMain instances.
        Dim Decrypt As Reflection.MethodInfo = GetType(FmMain).GetMethod("Decrypt", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
        Dim Old As String = CStr(Decrypt.Invoke(New FmMain, {GetSetting("Exercise Expert V6", "ExerciseExpert", "SerialNumber")}))
        Dim NewSerial As String = CStr(Decrypt.Invoke(New FmMain, {GetSetting("Total PT Fitness Exercise V6", "OBVETRAExercise", "SerialNumber")}))
        ' The decrypted serial is read as a 5-character prefix, then 10 digits of module flags,
        ' then everything from index 15 onward.
        Assert.Equal(Old.Substring(0, 5), NewSerial.Substring(0, 5))
        Assert.Equal("2", NewSerial.Substring(15))
        Dim Modules As Long = CLng(NewSerial.Substring(5, 10))
        ' Bits 30 and up must equal 5, and bits 13 and 14 must both be set. For example, 5<<30 +
        ' 3<<13 = 5368709120 + 24576 = 5368733696, which fits the ten digits.
        Assert.Equal(5L, Modules >> 30)
        Assert.Equal(3L, (Modules >> 13) And 3)
    End Sub

    <Fact>
    Public Sub CancelClosesAndChangesNothing()
        Install("Exercise Expert V6", "ExerciseExpert", "ElteTo/Exercise Expert V6")
        Using F As FmMain = Open()
            CType(Ctl(F, "PBCancel"), Button).PerformClick()
            Assert.False(F.Visible)
        End Using
        Assert.Equal("", GetSetting("Total PT Fitness Exercise V6", "OBVETRAExercise", "SerialNumber"))
        Assert.True(IO.File.Exists(IO.Path.Combine(Programs, "ElteTo/Exercise Expert V6/Uninstall Exercise Expert V6.lnk")))
    End Sub
End Class
