' Test helper linked into each test project: a fresh expro4.mdb made from database/expro4.sql in a
' temporary folder of its own, and a HOME of its own there (Mono keeps the registry that
' GetSetting/SaveSetting use under ~/.mono/registry).
Imports System.Data.Common
Imports System.IO

Public NotInheritable Class TestEnv
    Implements IDisposable

    ''' <summary>The test's folder, ending in "/" like DBMPath; holds expro4.mdb.</summary>
    Public ReadOnly Folder As String
    Public ReadOnly Home As String

    Public Sub New()
        Folder = Path.Combine(Path.GetTempPath(), "suite-test-" & Guid.NewGuid().ToString("N")) & "/"
        Home = Folder & "home"
        Directory.CreateDirectory(Home)
        Environment.SetEnvironmentVariable("HOME", Home)
        Registry(Path.Combine(Home, ".mono/registry"))
        MakeDatabase(Folder)
    End Sub

    ' Mono reads HOME once per process: its registry store is pointed here, after the keys still
    ' open are written out and dropped.
    Private Shared Sub Registry(ByVal store As String)
        Dim kh = GetType(Object).Assembly.GetType("Microsoft.Win32.KeyHandler")
        If kh Is Nothing Then Return
        Dim f = Reflection.BindingFlags.Static Or Reflection.BindingFlags.NonPublic
        Dim dirs = CType(kh.GetField("dir_to_handler", f).GetValue(Nothing), Hashtable)
        For Each h In dirs.Values
            kh.GetMethod("Flush", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.Public Or Reflection.BindingFlags.NonPublic).Invoke(h, Nothing)
        Next
        dirs.Clear()
        CType(kh.GetField("key_to_handler", f).GetValue(Nothing), Hashtable).Clear()
        kh.GetField("user_store", f).SetValue(Nothing, store)
    End Sub

    ''' <summary>Makes a fresh expro4.mdb in folder (created if missing) the way the README says:
    ''' sqlite3 expro4.mdb &lt; database/expro4.sql.</summary>
    Public Shared Sub MakeDatabase(ByVal dir As String)
        Directory.CreateDirectory(dir)
        Dim p As New ProcessStartInfo("sqlite3", """" & Path.Combine(dir, "expro4.mdb") & """") With {
            .UseShellExecute = False, .RedirectStandardInput = True, .RedirectStandardError = True}
        Using pr = Process.Start(p)
            pr.StandardInput.Write(File.ReadAllText(SchemaFile()))
            pr.StandardInput.Close()
            Dim err = pr.StandardError.ReadToEnd()
            pr.WaitForExit()
            If pr.ExitCode <> 0 OrElse err <> "" Then Throw New InvalidOperationException("sqlite3: " & err)
        End Using
    End Sub

    Public Shared Function SchemaFile() As String
        Dim d = AppDomain.CurrentDomain.BaseDirectory
        While d IsNot Nothing AndAlso Not File.Exists(Path.Combine(d, "database/expro4.sql"))
            d = Path.GetDirectoryName(d.TrimEnd("/"c))
        End While
        Return Path.Combine(d, "database/expro4.sql")
    End Function

    ''' <summary>An open connection of the program's own OleDbConnection class (the one compiled
    ''' into the assembly of programType) on folder's expro4.mdb (default: this test's).</summary>
    Public Function Connect(ByVal programType As Type, Optional ByVal dir As String = Nothing) As DbConnection
        Dim c = CType(Activator.CreateInstance(programType.Assembly.GetType("System.Data.OleDb.OleDbConnection", True)), DbConnection)
        c.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0; Data Source=" & If(dir, Folder) & "expro4.mdb;"
        c.Open()
        Return c
    End Function

    ''' <summary>Runs act with the named culture on this thread, as on a machine with those regional
    ''' settings (en-GB: day first; de-DE: day first and its own AM/PM marker).</summary>
    Public Shared Sub InCulture(ByVal name As String, ByVal act As Action)
        Dim was = Threading.Thread.CurrentThread.CurrentCulture
        Threading.Thread.CurrentThread.CurrentCulture = Globalization.CultureInfo.GetCultureInfo(name)
        Try
            act()
        Finally
            Threading.Thread.CurrentThread.CurrentCulture = was
        End Try
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Registry(Nothing)
        Try
            Directory.Delete(Folder, True)
        Catch ex As IOException
        End Try
    End Sub

End Class
