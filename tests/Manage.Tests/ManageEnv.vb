' A fresh database and HOME (TestEnv) with the state the licence check (CSecurity.Init) leaves for
' a licensed copy, the settings pointing at the test's folder, a staff member to log in as, and a
' helper that answers the program's message boxes.
Imports System.Data.Common
Imports System.Reflection

Public NotInheritable Class ManageEnv
    Implements IDisposable

    Public ReadOnly Env As New TestEnv
    Public ReadOnly Messages As New List(Of String)
    ''' <summary>Exceptions the program's handlers threw (Module1 shows these in a message box).</summary>
    Public ReadOnly Errors As New List(Of Exception)
    Private ReadOnly Answerer As New Timer With {.Interval = 50}
    ''' <summary>What to do with the program's other modal forms, by form class name.</summary>
    Public ReadOnly OnForm As New Dictionary(Of String, Action(Of Form))

    Public Sub New(Optional ByVal Demo As Boolean = False)
        Security = New CSecurity With {.Section = "ManagementMaker", .Title = "Management Maker", .OldTitle = "Management Maker",
                                       .SerialNumber = If(Demo, "AAAAA", "12345"), .Demo = Demo}
        SetReg("DBMPath", Env.Folder)
        SetReg("PicPath", Env.Folder)
        SetReg("CheckUpdate", "False")
        If DB.State = ConnectionState.Open Then DB.Close()
        DB = CType(Activator.CreateInstance(DB.GetType()), Object)
        ' What an earlier test's run left in the globals a fresh start has unset.
        Staffs = Nothing : Items = Nothing : FMain = Nothing : FStart = Nothing : DsHours = Nothing
        Exec("Insert into Practitioner (Practitioner_Code, Practitioner_Name, PractitionerType, PractitionerLogin, PractitionerPassword, Question, Visible, CalendarColor, StartDate) " &
             "Values (2, 'Ann Admin', 'A', 'ADMIN', 'SECRET', 'Favourite colour', -1, -16776961, #01/01/2000#)")
        AddHandler Answerer.Tick, AddressOf AnswerMessageBoxes
        Answerer.Start()
        AddHandler Application.ThreadException, AddressOf Failed
    End Sub

    ''' <summary>A client row as FmAddClient writes it, with trainer 2.</summary>
    Public Sub AddClient(ByVal Id As Integer, ByVal Name As String)
        Exec("Insert into Client (ClientId, ClientPTId, Name, Gender, DOB, Height, HeightUnitsCode, Status, CreateDate, Practitioner_Code, " &
             "TargetWeightDate, ActivityLevelCode, Fat, Carbohydrates, Protein) Values (" & Id & ", '" & Id & "', '" & Name & "', 'M', " &
             "'01/01/1980', 70, 2, 'A', '01/01/2020', 2, #1/1/1900#, 'S', 25, 55, 20)")
    End Sub

    ''' <summary>Runs SQL on a connection of the program's own OleDb classes.</summary>
    Public Sub Exec(ByVal SQL As String)
        Using C As DbConnection = Env.Connect(GetType(FmStart))
            Dim Cmd = C.CreateCommand()
            Cmd.CommandText = SQL
            Cmd.ExecuteNonQuery()
        End Using
    End Sub

    Public Function Value(ByVal SQL As String) As Object
        Using C As DbConnection = Env.Connect(GetType(FmStart))
            Dim Cmd = C.CreateCommand()
            Cmd.CommandText = SQL
            Return Cmd.ExecuteScalar()
        End Using
    End Function

    ''' <summary>The start form behind the licence check: paths, database and login done.</summary>
    Public Function LoggedIn(Optional ByVal UserId As String = "admin", Optional ByVal Password As String = "secret") As FmStart
        Dim F As New FmStart
        FStart = F
        Assert(F.StartUp(), "start-up")
        Assert(F.Login(UserId, Password), "login")
        Return F
    End Function

    Private Shared Sub Assert(ByVal B As Boolean, ByVal What As String)
        If Not B Then Throw New InvalidOperationException(What & " failed")
    End Sub

    Private Sub Failed(ByVal sender As Object, ByVal e As Threading.ThreadExceptionEventArgs)
        Errors.Add(e.Exception)
    End Sub

    ' Message boxes (MsgBox) are modal forms: each is answered OK (or closed) and its text kept.
    Private Sub AnswerMessageBoxes(ByVal sender As Object, ByVal e As EventArgs)
        For Each F As Form In Application.OpenForms.Cast(Of Form).ToList()
            If OnForm.ContainsKey(F.GetType().Name) AndAlso F.Visible AndAlso F.Tag Is Nothing Then
                F.Tag = "answered"
                Dim Form = F
                ' Run after this tick, so that the timer goes on answering what the action opens.
                F.BeginInvoke(Sub() OnForm(Form.GetType().Name)(Form))
            ElseIf F.GetType().Name = "MessageBoxForm" AndAlso F.Tag Is Nothing Then
                F.Tag = "answered"
                Dim Text = String.Join(" ", F.Controls.Cast(Of Control).Select(Function(C) C.Text))
                Dim Msg = CStr(F.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)?.GetValue(F))
                Messages.Add(If(Msg, Text))
                For Each B As Button In F.Controls.OfType(Of Button)()
                    If B.Text.Replace("&", "") = "OK" Then
                        Dim Button = B
                        F.BeginInvoke(Sub() Button.PerformClick())
                        Return
                    End If
                Next
                F.Close()
            End If
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Answerer.Stop()
        RemoveHandler Application.ThreadException, AddressOf Failed
        Try
            If FMain IsNot Nothing AndAlso Not FMain.IsDisposed Then
                FMain.GetType().GetField("LogoffFlag", BindingFlags.Instance Or BindingFlags.NonPublic).SetValue(FMain, True)
                FMain.Close()
            End If
        Catch
        End Try
        FMain = Nothing
        If DB.State = ConnectionState.Open Then DB.Close()
        Env.Dispose()
    End Sub

End Class

''' <summary>A test class with a fresh program of its own (M) and an answerer of its dialogs (Drive),
''' after each test disposed: the answerer first, then the program.</summary>
Public MustInherit Class ManageTest
    Implements IDisposable
    Protected ReadOnly M As New ManageEnv
    Protected ReadOnly Drive As New Dialogs

    Public Sub Dispose() Implements IDisposable.Dispose
        Try
            Drive.Dispose()
        Finally
            M.Dispose()
        End Try
    End Sub
End Class
