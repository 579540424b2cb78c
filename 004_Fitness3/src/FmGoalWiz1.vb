' First step of a goal-creation wizard: it checks that a goal name is entered and not already
' used, then passes the name, goal id and code to FmGoalWiz2, shown modally. When step two returns
' with its back flag set, the id and code it produced are kept here, so a later cancel in either
' step can delete that goal's tests, exercise groups and Goals row in one transaction.
Option Strict On
Option Explicit On

Friend Class FmGoalWiz1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Zero means no goal exists yet for this wizard run; it becomes nonzero only after step two
    ''' returns via Back.
    ''' </summary>
    Dim GoalId As Short = 0
    Dim GoalCode As String


    Private Sub PBCancel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PBCancel.Click

        If GoalId <> 0 Then DeleteGoal(GoalId, GoalCode)
        Me.Close()

    End Sub

    Private Sub PBNext_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PBNext.Click

        Dim FmGoalWiz2 As New FmGoalWiz2
        Dim Sql As String
        EnGoalName.Text = Common.DeQuote(EnGoalName.Text)
        If Len(Trim(EnGoalName.Text)) < 1 Then
            MsgBox("Goal Name must be entered.", MsgBoxStyle.OkOnly, Security.Title)
            EnGoalName.Focus()
            Exit Sub
        End If

        ' For a Short, Nothing compares as 0, so the duplicate-name check runs only while no goal
        ' has been created.
        If GoalId = Nothing Then
            Sql = "Select GoalId from Goals where Description = ?"
            Using Cmd As New OleDb.OleDbCommand(Sql, DB)
                Cmd.Parameters.AddWithValue("?", EnGoalName.Text.Trim)
                Using Rdr As OleDb.OleDbDataReader = Cmd.ExecuteReader()
                    If Rdr.Read() Then
                        MsgBox("A Goal with this name already exists. Please rename.", MsgBoxStyle.OkOnly, Security.Title)
                        Exit Sub
                    End If
                End Using
            End Using
        End If

        FmGoalWiz2.GoalName = EnGoalName.Text.Trim
        FmGoalWiz2.GoalId = GoalId
        FmGoalWiz2.GoalCode = GoalCode

        FmGoalWiz2.ShowDialog(Me)
        ' Back keeps this form open with step two's id and code; a cancel after a goal was saved
        ' deletes it; any other result closes the wizard.
        If FmGoalWiz2.BackFlag Then
            GoalId = FmGoalWiz2.GoalId
            GoalCode = FmGoalWiz2.GoalCode
        ElseIf FmGoalWiz2.CancelFlag = True And FmGoalWiz2.GoalId <> 0 Then
            DeleteGoal(FmGoalWiz2.GoalId, FmGoalWiz2.GoalCode)
            Me.Close()
        Else
            Me.Close()
        End If
        FmGoalWiz2.Dispose()
    End Sub

    Function DeleteGoal(ByRef Id As Short, ByRef Code As String) As Boolean

        Dim Sql As String
        Dim Dbt As OleDb.OleDbTransaction
        ' The children are deleted before the Goals row, and all three deletes are committed
        ' together.
        Dbt = DB.BeginTransaction
        'Delete all Goal tests from GoalTests
        Sql = "Delete from GoalTests where GoalId = ?"
        Sql = Sql & " and GoalCode = ?"
        ExecuteGoalSql(Sql, Id, Code, Dbt)
        'Delete Exercise Group records
        Sql = "Delete from ExerciseGroups where GoalId = ?"
        Sql = Sql & " and GoalCode = ?"
        ExecuteGoalSql(Sql, Id, Code, Dbt)
        'Delete Goals record
        Sql = "Delete from Goals where GoalId = ?"
        Sql = Sql & " and GoalCode = ?"
        ExecuteGoalSql(Sql, Id, Code, Dbt)
        Dbt.Commit()

        Return True

    End Function

    Private Sub ExecuteGoalSql(ByVal Sql As String, ByVal Id As Short, ByVal Code As String, ByVal Dbt As OleDb.OleDbTransaction)
        Using Cmd As New OleDb.OleDbCommand(Sql, DB, Dbt)
            ' OleDb binds "?" placeholders by position, so Id must be added before Code to match
            ' the statement order.
            Cmd.Parameters.AddWithValue("?", Id)
            ' A Nothing code is sent as an empty string, so the second placeholder always gets a
            ' value.
            Cmd.Parameters.AddWithValue("?", If(Code, String.Empty))
            Cmd.ExecuteNonQuery()
        End Using
    End Sub

End Class
