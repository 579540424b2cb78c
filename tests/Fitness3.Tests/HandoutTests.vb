Imports System.IO
' A handout of the Forms & Topics tab (CTopic, its .tx file under the pictures folder): opened in
' FmPatEd with its misspelt words marked, edited, saved and opened again, printed from the editor
' to the PDF printer, and exported as PDF from the tab.
Public Class HandoutTests
    Implements IDisposable
    Private Const Inst As Reflection.BindingFlags = Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance
    Private ReadOnly Env As New TestEnv
    Private ReadOnly D As New Dialogs

    Public Sub New()
        Licensed(0, 15, 17, 18)
        Settings(Env)
        File.WriteAllText(Env.Folder & "walking.tx", "{\rtf1\ansi Walk briskly evry morning for thirty minutes.\par}")
        D.Drive.Enqueue(NewUser("Pat Lee", "pat", "secret"))
        Start()
        DBExecute("Insert into Forms (FormId, FormCode, FormType, FormName, FormFile, NutFlag) Values (?, ?, ?, ?, ?, ?)", 1, "U", "H", "Walking Plan", "walking", False)
        D.Drive.Enqueue(NewClient("Ann Smith"))
        FMain.PBAdd.PerformClick()
        Pump(Function() Not FMain.NoClient)
        FMain.TBMain.SelectedTab = FMain.TBMain.Tabs(13)
        FMain.GRTopics.ActiveRow = FMain.GRTopics.Rows(0)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        D.Dispose()
        Finish()
        Env.Dispose()
    End Sub

    ''' <summary>Runs Act on the editor; what fails is kept and the editor closed, so the test
    ''' goes on to report it.</summary>
    Private Failed As Exception
    Private Function Editor(ByVal Act As Action(Of FmPatEd)) As Action(Of Form)
        Return Sub(F As Form)
                   Try
                       Act(CType(F, FmPatEd))
                   Catch ex As Exception
                       Failed = ex
                       D.Buttons.Enqueue(1)
                       F.Close()
                   End Try
               End Sub
    End Function

    ''' <summary>The words the editor's spelling checker marks.</summary>
    Private Shared Function Marked(ByVal E As FmPatEd) As String()
        Dim Spell As Object = GetType(FmPatEd).GetField("Spell", Inst).GetValue(E)
        Dim Marks = CType(Spell.GetType.GetField("Marks", Inst).GetValue(Spell), List(Of KeyValuePair(Of Integer, Integer)))
        Return Marks.Select(Function(M) E.TXMain.Text.Substring(M.Key, M.Value)).ToArray
    End Function

    <Fact>
    Public Sub AHandoutIsEditedSavedReopenedAndPrinted()
        Dim Opened As String = Nothing, Misspelt As String() = Nothing
        D.Drive.Enqueue(Editor(Sub(E As FmPatEd)
                            Opened = E.TXMain.Text
                            Misspelt = Marked(E)
                            E.TXMain.Select(E.TXMain.TextLength, 0)
                            E.TXMain.SelectedText = " Drink water after each walk."
                            E.ABSave.PerformClick()
                            E.Close()
                        End Sub))
        FMain.PBViewTopic.PerformClick()
        If Failed IsNot Nothing Then Throw New Exception("editor: " & Failed.ToString)
        Assert.StartsWith("Walk briskly evry morning", Opened)
        Assert.Equal({"evry"}, Misspelt)

        Assert.Equal(1, FMain.GRTopics.Rows.Count)
        FMain.GRTopics.ActiveRow = FMain.GRTopics.Rows(0)
        Dim Since As Date = Now.AddSeconds(-1)
        Dim Reopened As String = Nothing
        D.Drive.Enqueue(Editor(Sub(E As FmPatEd)
                            Reopened = E.TXMain.Text
                            D.Drive.Enqueue(PrintOK())
                            E.ABPrint.PerformClick()
                        End Sub))
        FMain.PBViewTopic.PerformClick()
        If Failed IsNot Nothing Then Throw New Exception("editor: " & Failed.ToString)
        Assert.Contains("Drink water after each walk.", Reopened)
        Dim Printed As String = PrintedText(Since)
        Assert.Contains("Drink water after each walk.", Printed)
        Assert.Empty(D.Said)
    End Sub

    <Fact>
    Public Sub AHandoutIsExportedAsPdf()
        Dim Pdf As String = Env.Folder & "walking.pdf"
        D.Drive.Enqueue(SaveAs(Pdf))
        FMain.PBExportTopic.PerformClick()
        Dim T As String = PdfText(Pdf)
        Assert.Contains("Walk briskly evry morning for thirty minutes.", T)
    End Sub

    ' A handout given on 5 March on a day-first machine is saved as given on 5 March.
    <Fact>
    Public Sub AHandoutGivenOnADayFirstMachineKeepsItsDate()
        TestEnv.InCulture("en-GB", Sub()
            With FMain.GRTopics.Rows(0)
                .Cells("Given").Value = True
                .Cells("GivenDate").Value = New Date(2024, 3, 5)
                .Update()
            End With
        End Sub)
        Assert.Equal(New Date(2024, 3, 5), DBTable("Select GivenDate from ClientForms").Rows(0)(0))
    End Sub

    ' An emptied handout is not saved: the editor says so and the file keeps its text.
    <Fact>
    Public Sub AnEmptiedHandoutIsNotSaved()
        D.Drive.Enqueue(Editor(Sub(E As FmPatEd)
                            E.TXMain.Text = ""
                            E.ABSave.PerformClick()
                            D.Buttons.Enqueue(1)
                            E.Close()
                        End Sub))
        FMain.PBViewTopic.PerformClick()
        If Failed IsNot Nothing Then Throw New Exception("editor: " & Failed.ToString)
        Assert.Equal("You must enter text in order to save.", D.Said(0))
        Assert.Contains("thirty minutes", File.ReadAllText(Env.Folder & "walking.tx"))
    End Sub
End Class
