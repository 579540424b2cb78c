Imports System.IO
' Pictures (".cmp" files under the pictures folder): Module1.LoadPic fits one, in grey, to the
' viewer that shows it; FmLogos lists the logos and shows the chosen one.
Public Class PictureTests
    Implements IDisposable
    Private ReadOnly Env As New TestEnv
    Private ReadOnly D As New Dialogs

    Public Sub New()
        Licensed(0, 15, 17, 18)
        Settings(Env)
        D.Drive.Enqueue(NewUser("Pat Lee", "pat", "secret"))
        Start()
        Using B As New Bitmap(40, 20)
            Using G As Graphics = Graphics.FromImage(B)
                G.Clear(Color.Red)
            End Using
            B.Save(Env.Folder & "club.cmp", Imaging.ImageFormat.Png)
        End Using
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        D.Dispose()
        Finish()
        Env.Dispose()
    End Sub

    <Fact>
    Public Sub LoadPicShowsThePictureInGreyAtTheViewersSize()
        Dim V As New Leadtools.WinForms.RasterImageViewer With {.Width = 120, .Height = 90}
        Assert.True(LoadPic(V, Env.Folder & "club.cmp"))
        Assert.Equal(120, V.Image.Width)
        Assert.Equal(90, V.Image.Height)
        Dim P As Color = CType(V.Image.ConvertToGdiPlusImage(), Bitmap).GetPixel(60, 45)
        Assert.True(P.R = P.G AndAlso P.G = P.B AndAlso P.R > 40 AndAlso P.R < 200, P.ToString)
    End Sub

    ' A missing picture leaves the viewer as it was and is written to the error log.
    <Fact>
    Public Sub LoadPicOfAMissingFileFailsAndIsLogged()
        Dim V As New Leadtools.WinForms.RasterImageViewer With {.Width = 120, .Height = 90}
        Assert.False(LoadPic(V, Env.Folder & "none.cmp"))
        Assert.Null(V.Image)
        Assert.Contains("Unable to perform codecs.load on " & Env.Folder & "none.cmp", File.ReadAllText(DBMPath & "AAAErrorLog.txt"))
    End Sub

    <Fact>
    Public Sub TheLogosFormShowsTheChosenLogo()
        DBExecute("Insert into ListCode (ListCode, Code, LanguageCode, Description, [Default], Locked) Values (?, ?, ?, ?, ?, ?)", 30, 0, 0, "Club|club", True, False)
        Using F As New FmLogos
            F.Show()
            Assert.Equal({"Club (Default)"}, F.LBLogos.Items.Cast(Of String))
            F.LBLogos.SelectedIndex = 0
            Assert.Equal(40, F.ImPic.Image.Width)
            Assert.Equal(20, F.ImPic.Image.Height)
        End Using
    End Sub
End Class
