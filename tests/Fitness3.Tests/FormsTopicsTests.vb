Imports System.IO
' The client's Forms & Topics tab: a form never given marked complete and saved, a form e-mailed to
' an SMTP listener on 127.0.0.1 (the settings name it) from the sender the settings hold to the
' client's address, and View with no row chosen after the tab is entered again.
Public Class FormsTopicsTests
    Implements IDisposable
    Private ReadOnly Env As New TestEnv
    Private ReadOnly D As New Dialogs

    Public Sub New()
        Licensed(0, 15, 17, 18)
        Settings(Env)
        File.WriteAllText(Env.Folder & "health.tx", "{\rtf1\ansi List any injuries.\par}")
        D.Drive.Enqueue(NewUser("Pat Lee", "pat", "secret"))
        Start()
        DBExecute("Insert into Forms (FormId, FormCode, FormType, FormName, FormFile, NutFlag) Values (?, ?, ?, ?, ?, ?)", 1, "U", "F", "Health Questionnaire", "health", False)
        D.Drive.Enqueue(NewClient("Ann Smith"))
        FMain.PBAdd.PerformClick()
        Pump(Function() Not FMain.NoClient)
        FMain.TBMain.SelectedTab = FMain.TBMain.Tabs(13)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        D.Dispose()
        Finish()
        Env.Dispose()
    End Sub

    Private Shared Sub Reenter()
        FMain.TBMain.SelectedTab = FMain.TBMain.Tabs(12)
        FMain.TBMain.SelectedTab = FMain.TBMain.Tabs(13)
    End Sub

    <Fact>
    Public Sub AFormNeverGivenIsMarkedCompleteAndSaved()
        Dim V As DataGridView = FMain.GRForms
        ' The row's Complete box is activated and ticked with the space bar.
        V.CurrentCell = V.Rows(0).Cells(V.Columns.Cast(Of DataGridViewColumn).First(Function(C) C.HeaderText = "Complete").Index)
        For Each K As String In {"OnKeyDown", "OnKeyUp"}
            GetType(DataGridView).GetMethod(K, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(V, {New KeyEventArgs(Keys.Space)})
        Next
        Pump(Function() FMain.GRForms.ActiveRow.DataChanged)
        FMain.GRForms.ActiveRow.Update()
        Assert.Equal(New Object() {True, True, Today}, DBTable("Select Given, Complete, GivenDate from ClientForms").Rows(0).ItemArray)
        Reenter()
        Assert.Equal({"True", "True"}, {FMain.GRForms.Rows(0).Cells("Given").Text, FMain.GRForms.Rows(0).Cells("Complete").Text})
    End Sub

    ' A form completed on 4 February on a day-first machine is saved as given on 4 February.
    <Fact>
    Public Sub AFormGivenOnADayFirstMachineKeepsItsDate()
        TestEnv.InCulture("en-GB", Sub()
            With FMain.GRForms.Rows(0)
                .Cells("Given").Value = True
                .Cells("Complete").Value = True
                .Cells("GivenDate").Value = New Date(2024, 2, 4)
                .Update()
            End With
        End Sub)
        Assert.Equal(New Date(2024, 2, 4), DBTable("Select GivenDate from ClientForms").Rows(0)(0))
    End Sub

    <Fact>
    Public Sub AFormIsEmailedFromTheSenderToTheClient()
        Dim Smtp = EmailToClient()
        Dim Offered As String = Nothing
        D.Drive.Enqueue(Sub(F As Form)
                            Dim M As FmEmail = CType(F, FmEmail)
                            Offered = M.EnFromEmail.Text & " " & String.Join(",", M.LBTo.Items.Cast(Of String))
                            D.Drive.Enqueue(Sub(P As Form)
                                            End Sub)
                            M.PBEmail.PerformClick()
                            If M.Visible Then M.Close()
                        End Sub)
        FMain.GRForms.ActiveRow = FMain.GRForms.Rows(0)
        FMain.PBEmailForm.PerformClick()
        Smtp.Dispose()
        Assert.Equal("pat@gym.example ann@client.example", Offered)
        Dim Sent = Smtp.Messages.Single()
        Assert.Equal({"<pat@gym.example>", "<ann@client.example>"}, {Sent.From, Sent.To.Single()})
        Assert.Empty(D.Said)
    End Sub

    <Fact>
    Public Sub ViewWithNoFormChosenAfterTheTabIsEnteredAgain()
        FMain.GRForms.ActiveRow = FMain.GRForms.Rows(0)
        Reenter()
        ' An editor opened on a row of the old list is closed again (and the test fails).
        D.Drive.Enqueue(Sub(F As Form) F.Close())
        FMain.PBViewForm.PerformClick()
        Assert.Equal({"Select a Form to view it."}, D.Said)
    End Sub
End Class
