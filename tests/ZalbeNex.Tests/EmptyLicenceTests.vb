' 001's merge of two fresh databases, whose licence records (ListCode 32/0) are empty as the schema
' ships them: the base licence of one user.
Imports System.Data.Common
Imports Xunit

Public Class EmptyLicenceTests
    Implements IDisposable

    Private ReadOnly Env As New TestEnv
    ''' <summary>
    ''' Each product's database gets its own folder under the test folder.
    ''' </summary>
    Private ReadOnly Maker As String = Env.Folder & "Maker/"
    Private ReadOnly Office As String = Env.Folder & "Office/"

    Public Sub Dispose() Implements IDisposable.Dispose
        Env.Dispose()
    End Sub

    Private Sub Exec(ByVal Dir As String, ByVal ParamArray Sql() As String)
        ' Creates a fresh database in Dir and runs the statements in order on a connection that is
        ' closed before the merge starts.
        TestEnv.MakeDatabase(Dir)
        Using DB As DbConnection = Env.Connect(GetType(FmUpgrade), Dir), C As DbCommand = DB.CreateCommand
            For Each S As String In Sql
                C.CommandText = S
                C.ExecuteNonQuery()
            Next
        End Using
    End Sub

    ' Picks the login in the form's user list and clicks the button.
    Private Shared Sub Pick(ByVal F As Form, ByVal Login As String, ByVal Button As String)
        Dim L As ListBox = CType(F.Controls.Find("LBUsers", True)(0), ListBox)
        ' The item must start with the login followed by a space, so "ALICE" would not pick a
        ' login such as "ALICEX".
        L.SelectedItem = L.Items.Cast(Of Object).First(Function(I) I.ToString.StartsWith(Login & " "))
        CType(F.Controls.Find(Button, True)(0), Button).PerformClick()
    End Sub

    <Fact>
    Public Sub ThreeUsersOnEmptyLicenceRecordsAreBroughtDownToOne()
        Exec(Maker, "Insert into Practitioner (Practitioner_Code, Practitioner_Name, PractitionerType, PractitionerLogin, DeleteFlag) Values (2, 'Alice Smith', 'U', 'ALICE', False)",
             "Insert into Client (ClientId, Name, Height, Practitioner_Code) Values (2, 'Dan', 180, 2)")
        Exec(Office, "Insert into Practitioner (Practitioner_Code, Practitioner_Name, PractitionerType, PractitionerLogin, DeleteFlag) Values (2, 'Bob Jones', 'U', 'BOB', False)",
             "Insert into Practitioner (Practitioner_Code, Practitioner_Name, PractitionerType, PractitionerLogin, DeleteFlag) Values (3, 'Carol King', 'U', 'CAROL', False)",
             "Insert into Client (ClientId, Name, Height, Practitioner_Code) Values (2, 'Eve', 160, 2)",
             "Insert into Client (ClientId, Name, Height, Practitioner_Code) Values (3, 'Frank', 175, 3)")
        Dim Text As String = "", Closed As Boolean
        Const I As Reflection.BindingFlags = Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance
        Using M As New Modals, F As New FmUpgrade
            ' The form's timer is stopped, then the private fields for both databases, the
            ' program, the section and the serials are set before Show.
            CType(GetType(FmUpgrade).GetProperty("Timer1", I).GetValue(F), Timers.Timer).Stop()
            For Each V As String() In {({"MakerDB3Path", Maker}), ({"ManageDBPath", Office}), ({"MakerProgram", "Total PT Fitness Assessment V3"}),
                                       ({"MakerSection", "FitnessMaker"}), ({"MakerSerial", "ABCDE"}), ({"ManageSerial", "VWXYZ"})}
                GetType(FmUpgrade).GetField(V(0), I).SetValue(F, V(1))
            Next
            F.Show()
            ' The queued handlers answer forms in the order they open. The first is the user list,
            ' where BOB and CAROL are removed and the form is closed if removing did not close it.
            ' The next two pick ALICE and click OK.
            M.Drive.Enqueue(Sub(U)
                                AddHandler U.FormClosed, Sub() Closed = True
                                Text = U.Controls.Find("LText", True)(0).Text
                                Pick(U, "BOB", "PBRemove")
                                Pick(U, "CAROL", "PBRemove")
                                If Not Closed Then U.Close()
                            End Sub)
            M.Drive.Enqueue(Sub(T) Pick(T, "ALICE", "PBOk"))
            M.Drive.Enqueue(Sub(T) Pick(T, "ALICE", "PBOk"))
            ' UpdateDB is invoked on the office path, the maker path and "N"; the queued handlers
            ' answer its forms during this call.
            GetType(FmUpgrade).GetMethod("UpdateDB", I).Invoke(F, {Office, Maker, "N"})
        End Using
        ' The message counts three users across both databases, Alice, Bob and Carol, against one
        ' licensed user.
        Assert.Contains("licensed for 1 users and you have 3 users", Text)
        Assert.True(Closed, "Too Many Users stayed open with one user left")
        Using DB As DbConnection = Env.Connect(GetType(FmUpgrade), Maker), C As DbCommand = DB.CreateCommand
            ' Maker must end with one practitioner above code 1, and no client above 1 may belong
            ' to any practitioner other than 2.
            C.CommandText = "Select Count(*) from Client where ClientId > 1 and Practitioner_Code <> 2"
            Assert.Equal(0L, CLng(C.ExecuteScalar))
            C.CommandText = "Select Count(*) from Practitioner where Practitioner_Code > 1"
            Assert.Equal(1L, CLng(C.ExecuteScalar))
        End Using
    End Sub
End Class
