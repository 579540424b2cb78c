Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
''' <summary>
''' Dialog for editing one goal's name and its ordered list of tests. LBTests (left) lists every
''' test the user's modules allow, and LBSelected (right) holds the goal's tests. Both lists hold
''' only description strings, so each handler finds a test's TestId/TestCode key by searching
''' DsTests for that description.
''' </summary>
Friend Class FmTests
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Zero means the form adds a new goal, and any other value makes Load read that goal.
    ''' SaveScreen stores the new id here after an insert, so a later save on the same form updates
    ''' that goal instead of inserting another.
    ''' </summary>
    Public GoalId As Short = 0
    ''' <summary>
    ''' Together with GoalId this forms the goal's key. In add mode it still supplies the code for
    ''' the new row, and the next GoalId is the maximum within this code.
    ''' </summary>
    Public GoalCode As String
    ''' <summary>
    ''' Opened in Load and kept open for the life of the form. It is the lookup table from a list
    ''' description to its TestId/TestCode key, and FormClosing closes it only when the close goes
    ''' ahead.
    ''' </summary>
    Private DsTests As New CADORecordset
    ''' <summary>
    ''' Marks unsaved edits. Name edits and every change to the right list set it; the end of Load
    ''' and a successful SaveScreen clear it; FormClosing reads it to decide whether to offer a
    ''' save.
    ''' </summary>
    Private Changed As Boolean
    '---------------------------------------------------------------------------------------
    ' Procedure : EnGoal_TextChanged
    ' Date      : 10/11/2006
    '---------------------------------------------------------------------------------------
    Private Sub EnGoal_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles EnGoal.TextChanged
        ' GetGoal also sets EnGoal.Text during Load, which raises this event, so Load clears the
        ' flag again afterwards.
        Changed = True
    End Sub
    '---------------------------------------------------------------------------------------
    ' Procedure : FmTests_Load
    ' Date      : 10/11/2006
    '---------------------------------------------------------------------------------------
    Private Sub FmTests_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Dim SQL As String
        ' Module 0 tests are always listed, and module 20 and 17 tests are added per Security
        ' flag; with only the functional flag the clause reads ([Module] = 0 or [Module] = 20 )
        ' order by Description.
        SQL = "Select TestId, TestCode, Description from Tests where "
        SQL = SQL & "([Module] = 0 "
        If Security.IsFunctional Then SQL = SQL & "or [Module] = 20 "
        If Security.IsNutrition() Then SQL = SQL & "or [Module] = 17 "
        SQL = SQL & ") order by Description "
        ' RefreshTests later calls Requery on this recordset, so the refreshed list keeps the same
        ' module filter and description order.
        DsTests.Open(SQL, DB)
        While Not DsTests.EOF
            LBTests.Items.Add(DsTests.Fields("Description").Value)
            DsTests.MoveNext()
        End While
        ' GetGoal fills EnGoal and the right list from the saved goal; in add mode only the
        ' caption changes.
        If GoalId <> 0 Then
            GetGoal()
        Else
            Text = "Add Goal"
        End If
        ' Cleared last because the loading steps above raise the change events.
        Changed = False
    End Sub
    '---------------------------------------------------------------------------------------
    ' Procedure : FmTests_FormClosing
    ' Date      : 10/11/2006
    '---------------------------------------------------------------------------------------
    Private Sub FmTests_FormClosing(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Only an admin with unsaved edits is asked; for anyone else the form closes without
        ' saving.
        If Changed And Security.IsAdmin Then
            Dim Ans As VB.MsgBoxResult
            Ans = MsgBox("Do you wish to save changes to the Goal?", MsgBoxStyle.YesNoCancel, Security.Title)
            ' Cancel keeps the form open with its edits.
            If Ans = MsgBoxResult.Cancel Then
                eventArgs.Cancel = True
            ElseIf Ans = MsgBoxResult.Yes Then
                ' Yes saves only if validation passes, and otherwise keeps the form open so the
                ' user can fix the input; No closes without saving.
                If ValidScreen() Then
                    SaveScreen()
                Else
                    eventArgs.Cancel = True
                End If
            End If
        End If
        ' DsTests stays open when the close is cancelled, because the form goes on using it.
        If Not eventArgs.Cancel Then DsTests.Close()
    End Sub
    '---------------------------------------------------------------------------------------
    ' Procedure : LBSelected_SelectedIndexChanged
    ' Date      : 10/11/2006
    '---------------------------------------------------------------------------------------
    Private Sub LBSelected_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles LBSelected.SelectedIndexChanged
        ' Selecting in one list clears the other, so at most one list has a selection. Copy, Edit
        ' and Delete check LBTests first and then LBSelected.
        If LBSelected.SelectedIndex <> -1 Then LBTests.SelectedIndex = -1
    End Sub
    '---------------------------------------------------------------------------------------
    ' Procedure : LBSelected_DoubleClick
    ' Date      : 10/11/2006
    '---------------------------------------------------------------------------------------
    Private Sub LBSelected_DoubleClick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles LBSelected.DoubleClick
        ' Double-clicking a right-hand test removes it from the goal, the same as the left arrow
        ' button.
        PBLeft_Click(PBLeft, New System.EventArgs())
    End Sub
    '---------------------------------------------------------------------------------------
    ' Procedure : LBTests_SelectedIndexChanged
    ' Date      : 10/11/2006
    '---------------------------------------------------------------------------------------
    Private Sub LBTests_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles LBTests.SelectedIndexChanged
        ' Mirror of the right list's handler: a selection here clears the one in LBSelected.
        If LBTests.SelectedIndex <> -1 Then LBSelected.SelectedIndex = -1
    End Sub
    '---------------------------------------------------------------------------------------
    ' Procedure : LBTests_DoubleClick
    ' Date      : 10/11/2006
    '---------------------------------------------------------------------------------------
    Private Sub LBTests_DoubleClick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles LBTests.DoubleClick
        ' Double-clicking a left-hand test adds it to the goal, the same as the right arrow
        ' button.
        PBRight_Click(PBRight, New System.EventArgs())
    End Sub
    '---------------------------------------------------------------------------------------
    ' Procedure : PBAddTest_Click
    ' Date      : 10/11/2006
    '---------------------------------------------------------------------------------------
    Private Sub PBAddTest_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PBAddTest.Click
        ' The editor opens with no Test assigned; afterwards the lists are reloaded so any new
        ' test shows up.
        Dim Fm As New FmEditTest
        If Not Security.IsAdmin Then
            MsgBox("Only Administrative users may add Tests.")
        Else
            Fm.ShowDialog(Me)
            RefreshTests()
        End If
    End Sub
    '---------------------------------------------------------------------------------------
    ' Procedure : RefreshTests
    ' Date      : 10/11/2006
    '---------------------------------------------------------------------------------------
    Public Function RefreshTests() As Boolean
        ' Keys records the TestId|TestCode of each right-hand item in order before the requery.
        ' The editor may have renamed a test, so items are matched by key rather than by their old
        ' description.
        Dim Keys As New System.Collections.Generic.List(Of String)
        Dim Names As New System.Collections.Generic.Dictionary(Of String, String)
        Dim Ndx As Short
        For Ndx = 0 To LBSelected.Items.Count - 1
            ' Each lookup rewinds to the first record before FindandMove, and single quotes in the
            ' description are doubled for the SQL text.
            DsTests.MoveFirst()
            DsTests.FindandMove("Description = '" & Replace(CStr(LBSelected.Items(Ndx)), "'", "''") & "'")
            ' A test with TestId 7 and TestCode U gives the key 7|U.
            Keys.Add(DsTests.Fields("TestId").Value & "|" & DsTests.Fields("TestCode").Value)
        Next
        ' Requery reruns the filtered query from Load.
        DsTests.Requery()
        LBTests.Items.Clear()
        While Not DsTests.EOF
            LBTests.Items.Add(DsTests.Fields("Description").Value)
            ' Maps each key to its current description; appending "" turns a null description into
            ' an empty string.
            Names(DsTests.Fields("TestId").Value & "|" & DsTests.Fields("TestCode").Value) = DsTests.Fields("Description").Value & ""
            DsTests.MoveNext()
        End While
        ' The right list is rebuilt in its previous order. A key with no row left, such as a
        ' deleted test, is dropped: with Keys [3|E, 7|U] and 3|E deleted, only 7|U's description
        ' comes back.
        LBSelected.Items.Clear()
        For Ndx = 0 To Keys.Count - 1
            If Names.ContainsKey(Keys(Ndx)) Then LBSelected.Items.Add(Names(Keys(Ndx)))
        Next
        ' Always returns True.
        RefreshTests = True
    End Function
    '---------------------------------------------------------------------------------------
    ' Procedure : PBCancel_Click
    ' Date      : 10/11/2006
    '---------------------------------------------------------------------------------------
    Private Sub PBCancel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PBCancel.Click
        ' Goes through FormClosing, so unsaved edits still trigger the save prompt.
        Me.Close()
    End Sub
    '---------------------------------------------------------------------------------------
    ' Procedure : PBCopy_Click
    ' Date      : 10/11/2006
    '---------------------------------------------------------------------------------------
    Private Sub PBCopy_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PBCopy.Click
        If Not Security.IsAdmin Then
            MsgBox("Only Administrative users may copy Tests.")
        Else
            Dim TName As String
            ' The left list is checked first; the selection handlers keep only one list selected.
            If LBTests.SelectedIndex <> -1 Then
                TName = LBTests.SelectedItem
            ElseIf LBSelected.SelectedIndex <> -1 Then
                TName = LBSelected.SelectedItem
            Else
                MsgBox("Select a Test to copy it.", , Security.Title)
                Exit Sub
            End If
            ' Places DsTests on the source test so that its TestId and TestCode select the row to
            ' copy.
            DsTests.MoveFirst()
            DsTests.FindandMove("Description = '" & Replace(TName, "'", "''") & "'")
            Dim NewName As String
            NewName = InputBox("Please enter the new Name for the Test.", Security.Title)
            ' An empty or cancelled InputBox reply ends the copy with no message.
            If Trim(NewName) = "" Then Exit Sub
            ' A new name that, after trimming, equals the source test's name is refused.
            If Trim(NewName) = Trim(TName) Then
                MsgBox("Duplicate name. Give the test a different name.", MsgBoxStyle.OkOnly, Security.Title)
            Else
                Dim TCode As String
                ' TestCode for the copy is E when the Master setting reads True, and U otherwise.
                TCode = GetReg("Master", "False")
                If TCode = "True" Then
                    TCode = "E"
                Else
                    TCode = "U"
                End If
                Dim SQL As String
                ' Reads the source row's fields that are carried over to the copy.
                SQL = "Select Description, HelpText, CalculatorId, SubDescription, "
                SQL = SQL & "UnitId, TestDirectionUp from Tests where TestId = "
                SQL = SQL & DsTests.Fields("TestId").Value & " and TestCode = '"
                SQL = SQL & DsTests.Fields("TestCode").Value & "'"
                Dim Ds As New CADORecordset
                Ds.Open(SQL, DB)
                ' The new id is the highest TestId under the chosen code plus one, or 1 if that
                ' code has no rows; a maximum of 12 under U gives 13.
                SQL = "Select Max(TestId) from Tests where TestCode = '" & TCode & "'"
                Dim Dss As New CADORecordset
                Dss.Open(SQL, DB)
                Dim NewId As Short
                If IsDBNull(Dss.Fields(0).Value) Then
                    NewId = 1
                Else
                    NewId = Dss.Fields(0).Value + 1
                End If
                Dss.Close()

                SQL = "Insert into Tests (TestId, TestCode, Deleted, Description, HelpText, "
                SQL = SQL & "CalculatorId, SubDescription, UnitId, CreateDate, TestDirectionUp "
                ' The copy is written with Deleted 0 and the new name passed through DeQuote.
                ' HelpText and SubDescription have their quotes doubled, and SubDescription also
                ' tolerates null through & "".
                SQL = SQL & ") Values (" & NewId & ", '" & TCode & "', 0, '"
                SQL = SQL & Trim(DeQuote(NewName)) & "', '"
                SQL = SQL & Replace(Trim(Ds.Fields("HelpText").Value), "'", "''") & "', "
                SQL = SQL & Ds.Fields("CalculatorId").Value & ", '"
                SQL = SQL & Replace(Ds.Fields("SubDescription").Value & "", "'", "''") & "', "
                SQL = SQL & Ds.Fields("UnitId").Value & ", #"
                ' The backslashes make the slashes literal, so the date literal inside # is always
                ' month/day/year with a 24-hour time.
                SQL = SQL & Format(Now(), "MM\/dd\/yyyy HH:mm:ss") & "#, "
                SQL = SQL & Ds.Fields("TestDirectionUp").Value & ")"
                ' Runs outside any transaction.
                DC.Execute(SQL)

                Ds.Close()
                ' Reloads so the copy appears in the left list.
                RefreshTests()
            End If
        End If
    End Sub
    '---------------------------------------------------------------------------------------
    ' Procedure : PBDeleteTest_Click
    ' Date      : 10/11/2006
    '---------------------------------------------------------------------------------------
    Private Sub PBDeleteTest_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PBDeleteTest.Click
        If Not Security.IsAdmin Then
            MsgBox("Only Administrative users may delete Tests.")
            Exit Sub
        End If
        Dim TName As String
        If LBTests.SelectedIndex <> -1 Then
            TName = LBTests.SelectedItem
        ElseIf LBSelected.SelectedIndex <> -1 Then
            TName = LBSelected.SelectedItem
        Else
            MsgBox("Select a Test to delete it.", , Security.Title)
            Exit Sub
        End If
        ' Places DsTests on the chosen test so its key drives the lookup and the deletes below.
        DsTests.MoveFirst()
        DsTests.FindandMove("Description = '" & Replace(TName, "'", "''") & "'")
        Dim SQL As String
        ' Reads every goal that links to this test.
        SQL = "Select GoalId, GoalCode from GoalTests where TestId = " & DsTests.Fields("TestId").Value
        SQL = SQL & " and TestCode = '" & DsTests.Fields("TestCode").Value & "'"
        Dim Ds As New CADORecordset
        Ds.Open(SQL, DB)

        ' Check if the test is refereneced by any other goal.
        If Not Ds.EOF Then
            ' Stops at the first link to a different goal. EOF is reached only when no link exists
            ' or every link belongs to the current goal. With links (5,U) and (9,U) and the
            ' current goal 5/U, the loop stops at 9 and the delete is refused.
            While Not Ds.EOF
                If Ds.Fields("GoalId").Value <> GoalId Or _
                   Ds.Fields("GoalCode").Value <> GoalCode Then
                    Exit While
                Else
                    Ds.MoveNext()
                End If
            End While
        End If
        ' In add mode GoalId is 0 and matches no saved link, so any existing link blocks the
        ' delete.
        If Ds.EOF Then
            If MsgBoxResult.Yes = MsgBox("Are you sure you want to delete this Test?", MsgBoxStyle.YesNo, Security.Title) Then
                ' The test row and all its GoalTests links are removed in two separate statements,
                ' which also removes the current goal's saved link.
                SQL = "Delete from Tests where TestId = " & DsTests.Fields("TestId").Value
                SQL = SQL & " and TestCode = '" & DsTests.Fields("TestCode").Value & "'"
                DC.Execute(SQL)
                ' Delete it from GoalTests too
                SQL = "Delete from GoalTests where TestId = " & DsTests.Fields("TestId").Value
                SQL = SQL & " and TestCode = '" & DsTests.Fields("TestCode").Value & "'"
                DC.Execute(SQL)
            End If
        Else
            ' Shown whenever at least one link belongs to a goal other than this one.
            MsgBox("This Test may not be deleted because it is associated with multiple Goals.", , Security.Title)
            Ds.Close()
            Exit Sub
        End If
        Ds.Close()
        ' The deleted test's key no longer exists, so the refresh drops it from both lists.
        RefreshTests()
    End Sub
    '---------------------------------------------------------------------------------------
    ' Procedure : PBDownTest_Click
    ' Date      : 10/11/2006
    ' Purpose   : Move the test down one slot.
    '---------------------------------------------------------------------------------------
    Private Sub PBDownTest_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PBDownTest.Click
        Dim Ndx As Short
        If LBSelected.SelectedIndex = -1 Then
            MsgBox("Select a Test on the right to move.", , Security.Title)
            Exit Sub
        End If
        ' The last item cannot move down.
        If LBSelected.SelectedIndex = LBSelected.Items.Count - 1 Then
            MsgBox("The Test is already at the bottom of the list.", , Security.Title)
            Exit Sub
        End If
        Dim Temp As String
        Temp = LBSelected.SelectedItem
        Ndx = LBSelected.SelectedIndex
        ' Removes the item and reinserts it one slot lower, then reselects it so repeated clicks
        ' keep moving the same test; index 1 of 4 becomes 2. SaveScreen stores list position as
        ' TestOrder, so this sets the saved order.
        LBSelected.Items.RemoveAt(Ndx)
        LBSelected.Items.Insert(Ndx + 1, Temp)
        LBSelected.SelectedIndex = Ndx + 1

        Changed = True

    End Sub
    '---------------------------------------------------------------------------------------
    ' Procedure : PBEditTest_Click
    ' Date      : 10/11/2006
    '---------------------------------------------------------------------------------------
    Private Sub PBEditTest_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PBEditTest.Click
        ' The editor receives a CTest built from the key DsTests found for the chosen description.
        Dim Fm As New FmEditTest
        Dim TName As String
        If LBTests.SelectedIndex <> -1 Then
            TName = LBTests.SelectedItem
        ElseIf LBSelected.SelectedIndex <> -1 Then
            TName = LBSelected.SelectedItem
        Else
            MsgBox("Select a Test to edit it.", , Security.Title)
            Exit Sub
        End If
        DsTests.MoveFirst()
        DsTests.FindandMove("Description = '" & Replace(TName, "'", "''") & "'")
        Dim Test As New CTest(DsTests.Fields("TestId").Value, DsTests.Fields("TestCode").Value)
        Fm.Test = Test
        Fm.ShowDialog(Me)
        ' Reloads the lists; matching by key keeps the right list's order even if the test was
        ' renamed.
        RefreshTests()
    End Sub
    '---------------------------------------------------------------------------------------
    ' Procedure : PBHelp_Click
    ' Date      : 10/11/2006
    '---------------------------------------------------------------------------------------
    Private Sub PBHelp_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PBHelp.Click
        AppHelp(Me, "Goal_EditTest.htm", "F")
    End Sub
    '---------------------------------------------------------------------------------------
    ' Procedure : PBLeft_Click
    ' Date      : 10/11/2006
    ' Purpose   : Remove selection
    '---------------------------------------------------------------------------------------
    Private Sub PBLeft_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PBLeft.Click
        ' Only takes the test out of this goal; the test itself is not changed.
        If LBSelected.SelectedIndex = -1 Then
            MsgBox("Select a Test on the right to remove.", , Security.Title)
            Exit Sub
        End If
        LBSelected.Items.RemoveAt(LBSelected.SelectedIndex)

        Changed = True
    End Sub
    '---------------------------------------------------------------------------------------
    ' Procedure : PBOk_Click
    ' Date      : 10/11/2006
    '---------------------------------------------------------------------------------------
    Private Sub PBOk_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PBOk.Click
        ' Only admins can save. PBOk saves only after validation and closes only after a save;
        ' SaveScreen clears Changed, so the close does not prompt again.
        If Not Security.IsAdmin Then
            MsgBox("Only Administrative users may edit Goals.")
        ElseIf ValidScreen() Then
            SaveScreen()
            Me.Close()
        End If
    End Sub
    '---------------------------------------------------------------------------------------
    ' Procedure : PBRight_Click
    ' Date      : 10/11/2006
    ' Purpose   : Add selections.
    '---------------------------------------------------------------------------------------
    Private Sub PBRight_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PBRight.Click
        If LBTests.SelectedIndex = -1 Then
            MsgBox("Select a Test on the left to move.", , Security.Title)
            Exit Sub
        End If
        Dim Ndx As Short
        For Ndx = 0 To LBSelected.Items.Count - 1
            ' Duplicates are found by comparing description strings; with Option Strict Off the
            ' Object items compare at run time.
            If LBSelected.Items(Ndx) = LBTests.SelectedItem Then
                MsgBox("The Test has already been selected.", , Security.Title)
                Exit Sub
            End If
        Next
        ' Appended at the end, so the test gets the last TestOrder at save time.
        LBSelected.Items.Add(LBTests.SelectedItem)
        Changed = True
    End Sub
    '---------------------------------------------------------------------------------------
    ' Procedure : PBUpTest_Click
    ' Date      : 10/11/2006
    ' Purpose   : Move the selected to the slot above.
    '---------------------------------------------------------------------------------------
    Private Sub PBUpTest_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PBUpTest.Click
        Dim Ndx As Short
        If LBSelected.SelectedIndex = -1 Then
            MsgBox("Select a Test on the right to move.", , Security.Title)
            Exit Sub
        End If
        ' The first item cannot move up.
        If LBSelected.SelectedIndex = 0 Then
            MsgBox("The Test is already at the top of the list.", , Security.Title)
            Exit Sub
        End If
        Dim Temp As String
        Temp = LBSelected.SelectedItem
        Ndx = LBSelected.SelectedIndex
        ' Reinserts one slot higher and reselects it; index 2 becomes 1.
        LBSelected.Items.RemoveAt(Ndx)
        LBSelected.Items.Insert(Ndx - 1, Temp)
        LBSelected.SelectedIndex = Ndx - 1
        Changed = True
    End Sub
    '---------------------------------------------------------------------------------------
    ' Procedure : ValidScreen
    ' Date      : 10/11/2006
    '---------------------------------------------------------------------------------------
    Public Function ValidScreen() As Boolean
        ' A name made only of spaces counts as empty.
        If Len(Trim(EnGoal.Text)) < 1 Then
            MsgBox("Enter a name for the Goal.", , Security.Title)
            EnGoal.Focus()
            ValidScreen = False
        ElseIf LBSelected.Items.Count < 1 Then
            MsgBox("Select at least one Test for this Goal. If the Test does not exist, create a Test using the Add Test button.", , Security.Title)
            ValidScreen = False
        Else
            ' DeQuote's result is written back to the box, so the name check below and SaveScreen
            ' use the same text.
            EnGoal.Text = DeQuote(EnGoal.Text)
            ' The name-in-use check runs only when adding a goal, and it searches Goals by
            ' description whatever the GoalCode.
            If GoalId = 0 Then
                Dim SQL As String
                SQL = "Select GoalId from Goals where Description = '" & Trim(EnGoal.Text) & "'"
                Dim Ds As New CADORecordset
                Ds.Open(SQL, DB)
                If Not Ds.EOF Then
                    MsgBox("A Goal with this name already exists. Please give it a new name.", , Security.Title)
                    EnGoal.Focus()
                    ValidScreen = False
                    Ds.Close()
                    Exit Function
                End If
                Ds.Close()
            End If
            ValidScreen = True
        End If
    End Function
    '---------------------------------------------------------------------------------------
    ' Procedure : GetGoal
    ' Date      : 10/11/2006
    '---------------------------------------------------------------------------------------
    Public Function GetGoal() As Boolean
        Dim SQL As String
        ' The goal must exist, because Description is read without an EOF check.
        SQL = "Select Description from Goals where GoalId = " & GoalId & " and "
        SQL = SQL & "GoalCode = '" & GoalCode & "'"
        Dim Ds As New CADORecordset
        Ds.Open(SQL, DB)
        EnGoal.Text = Ds.Fields("Description").Value
        Ds.Close()
        ' Loads the goal's tests into the right list after its name.
        GetGoalTests()
        GetGoal = True
    End Function
    '---------------------------------------------------------------------------------------
    ' Procedure : SaveScreen
    ' Date      : 10/11/2006
    '---------------------------------------------------------------------------------------
    Public Function SaveScreen() As Boolean
        Dim Trans As OleDb.OleDbTransaction
        ' All goal and link writes share one transaction, so a save either stores everything or
        ' nothing.
        Trans = DB.BeginTransaction()
        Try
            Dim SQL As String
            Dim Ndx As Short
            Dim Id As Short
            ' For an existing goal the description is updated and every link is deleted, so the
            ' loop below rewrites the links in the current list order.
            If GoalId > 0 Then
                SQL = "Update Goals Set Description = '"
                SQL = SQL & Trim(DeQuote(EnGoal.Text)) & "' where GoalId = "
                SQL = SQL & GoalId & " and GoalCode = '" & GoalCode & "'"
                DC.Execute(SQL, Trans)
                SQL = "Delete from GoalTests where GoalId = " & GoalId & " and GoalCode = '"
                SQL = SQL & GoalCode & "'"
                DC.Execute(SQL, Trans)
            Else
                ' The new GoalId is the highest one under this GoalCode plus one, or 1 if none
                ' exist. It is read through the transaction, so the insert below sees the same
                ' data.
                SQL = "Select Max(GoalId) from Goals where GoalCode = '" & GoalCode & "'"
                Dim Ds As New CADORecordset
                Ds.Open(SQL, DB, Trans)
                If IsDBNull(Ds.Fields(0).Value) Then
                    Id = 1
                Else
                    Id = Ds.Fields(0).Value + 1
                End If
                Ds.Close()
                SQL = "Insert into Goals (GoalId, GoalCode, Deleted, CreateDate, Description, [Module]) "
                ' New goals are stored with Deleted 0 and Module 0.
                SQL = SQL & "Values (" & Id & ",'" & GoalCode & "',0,#" & Format(Now(), "MM\/dd\/yyyy HH:mm:ss") & "#,'"
                SQL = SQL & Trim(DeQuote(EnGoal.Text)) & "', 0)"
                DC.Execute(SQL, Trans)
                ' Keeps the new id on the form so that a later save takes the update path.
                GoalId = Id
            End If
            ' TestOrder is the list index from 0, so three tests are stored with orders 0, 1 and
            ' 2.
            For Ndx = 0 To LBSelected.Items.Count - 1
                DsTests.MoveFirst()
                ' Finds each test's key again from its description in DsTests.
                DsTests.FindandMove("Description = '" & Replace(CStr(LBSelected.Items(Ndx)), "'", "''") & "'")
                SQL = "Insert into GoalTests (GoalId, GoalCode, TestId, TestCode, TestOrder) Values ("
                SQL = SQL & IIf(GoalId = 0, Id, GoalId) & ",'"
                SQL = SQL & GoalCode & "',"
                SQL = SQL & DsTests.Fields("TestId").Value
                SQL = SQL & ",'" & DsTests.Fields("TestCode").Value & "', " & Ndx & ")"
                DC.Execute(SQL, Trans)
            Next
            Trans.Commit()
        Catch
            ' Any failure undoes every write and rethrows. Changed stays set, and PBOk's Close
            ' does not run.
            Trans.Rollback()
            Throw
        Finally
            ' The transaction is disposed whether the save committed or rolled back.
            Trans.Dispose()
        End Try
        ' Reached only after a commit.
        Changed = False
        SaveScreen = True
    End Function
    '---------------------------------------------------------------------------------------
    ' Procedure : GetGoalTests
    ' Date      : 10/11/2006
    '---------------------------------------------------------------------------------------
    Public Function GetGoalTests() As Boolean
        Dim SQL As String
        ' Joins on the TestId/TestCode pair and sorts by TestOrder, so the right list shows the
        ' saved order.
        SQL = "Select Description from Tests, GoalTests where "
        SQL = SQL & "Tests.TestId = "
        SQL = SQL & "GoalTests.TestId and Tests.TestCode = GoalTests.TestCode and "
        SQL = SQL & "GoalTests.GoalId = " & GoalId & " and GoalTests.GoalCode = '"
        SQL = SQL & GoalCode & "' order by TestOrder"
        Dim Ds As New CADORecordset
        Ds.Open(SQL, DB)
        ' Cleared first so a reload never leaves old entries behind.
        LBSelected.Items.Clear()
        While Not Ds.EOF
            LBSelected.Items.Add(Ds.Fields("Description").Value)
            Ds.MoveNext()
        End While
        Ds.Close()
        GetGoalTests = True
    End Function

End Class
