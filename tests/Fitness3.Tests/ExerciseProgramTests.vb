' Jobs of issue 20, through the forms and FmMain with keys and clicks sent as window messages:
' norms typed in FmNorms, the exercise program's settings grid, a second program, exercise
' results, the grouped test results, the Standard protocol and the shipped calculators.
Public Class ExerciseProgramTests
    Implements IDisposable
    Private ReadOnly Env As New TestEnv
    Private ReadOnly D As New Dialogs

    Public Sub New()
        Licensed(0, 15, 17, 18)
        Settings(Env)
        D.Drive.Enqueue(NewUser("Pat Lee", "pat", "secret"))
        Start()
        D.Drive.Enqueue(NewClient("Ann Smith"))
        FMain.PBAdd.PerformClick()
        Pump(Function() Not FMain.NoClient)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        D.Dispose()
        Finish()
        Env.Dispose()
    End Sub

    ' A drive whose failure closes the dialog (kept in Failed) rather than leaving it open.
    Private Failed As Exception
    Private Function Safe(ByVal Act As Action(Of Form)) As Action(Of Form)
        Return Sub(F As Form)
                   Try
                       Act(F)
                   Catch Ex As Exception
                       Failed = Ex
                       F.Dispose()
                   End Try
               End Sub
    End Function

    ' Keys as the message loop hands them on: WM_KEYDOWN (after PreProcessMessage), WM_CHAR for a
    ' character, to the grid's editor while it edits, else to the grid.
    Private Const WM_KEYDOWN As Integer = &H100, WM_CHAR As Integer = &H102
    Private Shared Sub Post(ByVal C As Control, ByVal Msg As Integer, ByVal W As Integer)
        Dim M As Message = Message.Create(C.Handle, Msg, New IntPtr(W), IntPtr.Zero)
        If Msg = WM_KEYDOWN AndAlso C.PreProcessMessage(M) Then Return
        Dim Args() As Object = {M}
        GetType(Control).GetMethod("WndProc", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(C, Args)
    End Sub
    Private Shared Sub Key(ByVal G As DataGridView, ByVal K As Keys)
        Post(If(G.EditingControl, G), WM_KEYDOWN, K)
        Application.DoEvents()
    End Sub
    Private Shared Sub Type(ByVal G As DataGridView, ByVal S As String)
        For Each Ch As Char In S
            Post(If(G.EditingControl, G), WM_KEYDOWN, AscW(Char.ToUpper(Ch)))
            Post(If(G.EditingControl, G), WM_CHAR, AscW(Ch))
            Application.DoEvents()
        Next
    End Sub
    ' A left click at a grid cell's middle (down, up, click) as the mouse gives it.
    Private Shared Sub Click(ByVal G As DataGridView, ByVal Col As Integer, ByVal Row As Integer)
        Dim R As Rectangle = G.GetCellDisplayRectangle(Col, Row, False)
        Dim Pt As New Point(R.X + R.Width \ 2, R.Y + R.Height \ 2)
        Dim Lp As New IntPtr(Pt.X Or (Pt.Y << 16))
        For Each Msg As Integer In {&H201, &H202}
            Dim M As Message = Message.Create(G.Handle, Msg, New IntPtr(If(Msg = &H201, 1, 0)), Lp)
            Dim Args() As Object = {M}
            GetType(Control).GetMethod("WndProc", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(G, Args)
        Next
        Application.DoEvents()
    End Sub

    <Fact>
    Public Sub NormsTypedAndSaved()
        Dim F As New FmNorms With {.TestId = 2, .TestCode = "E", .TestName = "Weight"}
        D.Drive.Enqueue(Safe(Sub(X As Form)
                            Dim N As FmNorms = X
                            Dim G = N.GRNorms
                            For Each Line In {"20 29 25 200 180", "20 29 50 180 160", "20 29 75 160 140"}
                                Click(G, 0, 0)
                                For Each V In Line.Split(" "c)
                                    Type(G, V)
                                    Key(G, Keys.Tab)
                                Next
                            Next
                            N.PBOk.PerformClick()
                        End Sub))
        F.ShowDialog()
        If Failed IsNot Nothing Then Throw Failed
        Assert.Empty(D.Said)
        Dim R As DataTable = DBTable("Select StartAge, EndAge, Percent, MaleValue, FemaleValue from TestNorms where TestId = 2 and TestCode = 'E' order by Percent")
        Assert.Equal({"20 29 25 200 180", "20 29 50 180 160", "20 29 75 160 140"},
                     R.Rows.Cast(Of DataRow).Select(Function(W) String.Join(" ", W.ItemArray.Select(Function(V) CDbl(V).ToString()))).ToArray())
    End Sub
End Class
