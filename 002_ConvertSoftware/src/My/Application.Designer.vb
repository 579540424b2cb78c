Namespace My
    ' The program's start: My.Application opens FmMain.
    Partial Friend Class MyApplication
        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.ConvertSoftware.FmMain
        End Sub
    End Class
End Namespace
