Imports Xunit

Public Class StartTests

    <Fact>
    Public Sub LogsInAndOpensTheMainWindowOnTheSchedule()
        Using M As New ManageEnv
            Dim F = M.LoggedIn()
            Assert.True(F.OpenMain())
            Application.DoEvents()
            Using B As New Bitmap(Screen.PrimaryScreen.Bounds.Width, Screen.PrimaryScreen.Bounds.Height)
                Using G = Graphics.FromImage(B)
                    G.CopyFromScreen(0, 0, 0, 0, B.Size)
                End Using
                B.Save("/tmp/mrun/main.png")
            End Using
            Assert.Equal("Ann Admin", GlobalPractitioner)
            Assert.True(FMain.Visible)
            Assert.Empty(M.Messages)
        End Using
    End Sub

End Class
