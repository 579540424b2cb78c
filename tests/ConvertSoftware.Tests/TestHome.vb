' A test's own HOME. Mono keeps the registry under ~/.mono/registry but reads HOME once per process, so
' its registry store is pointed at the new folder (and the keys it has open are forgotten).
Friend Module TestHome
    Function NewHome() As String
        Dim H As String = IO.Path.Combine(IO.Path.GetTempPath(), "home-" & Guid.NewGuid.ToString("N"))
        IO.Directory.CreateDirectory(H)
        Dim KH As Type = GetType(Microsoft.Win32.Registry).Assembly.GetType("Microsoft.Win32.KeyHandler")
        Dim S As Reflection.BindingFlags = Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Static
        KH.GetField("user_store", S).SetValue(Nothing, IO.Path.Combine(H, ".mono", "registry"))
        CType(KH.GetField("key_to_handler", S).GetValue(Nothing), Hashtable).Clear()
        CType(KH.GetField("dir_to_handler", S).GetValue(Nothing), Hashtable).Clear()
        Return H
    End Function
End Module
