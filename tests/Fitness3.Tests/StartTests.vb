' 004's start as Module1.Main runs it: the licence check, then (behind it) the database, the first
' user, the log in, the network seat and the main window; log out and in again.
Public Class StartTests
    Implements IDisposable
    Private ReadOnly Env As New TestEnv

    Public Sub Dispose() Implements IDisposable.Dispose
        Finish()
        Env.Dispose()
    End Sub

    <Fact>
    Public Sub FirstUserOpensTheMainWindow()
        Licensed(0, 15, 17, 18)
        Settings(Env)
        Using D As New Dialogs
            D.Drive.Enqueue(NewUser("Pat Lee", "pat", "secret"))
            Try
                Start()
            Catch ex As Exception
                Throw New Exception(ex.Message & " said: " & String.Join(" | ", D.Said))
            End Try
        End Using
        Assert.Equal("Nutrition Maker Plus V3 - Pat Lee", FMain.Text)
        Assert.True(Security.IsAdmin)
        Assert.False(FStart.Visible)
    End Sub
End Class
