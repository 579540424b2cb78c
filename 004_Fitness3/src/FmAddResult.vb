''' <summary>
''' Adds or edits one row of TestResults, identified by TestId, TestCode and ResultKey, which the
''' caller sets before the form loads. A ResultKey of -1 means add mode, and any other key loads
''' that row into the controls on Load. On OK, ValidForm checks the entries, then Save writes the
''' row and the form closes. Text values are put into the SQL with each single quote doubled.
''' </summary>
Public Class FmAddResult

    Public TestId As Long
    Public TestCode As String
    ''' <summary>
    ''' The value -1 marks add mode, and Save replaces it with the key it assigns.
    ''' </summary>
    Public ResultKey As Short = -1


    Private Sub FmAddResult_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Dim rs As New CADORecordset, strSql As String

        If ResultKey = -1 Then
            Text = "Add Result"
        Else
            Text = "Edit Result"
            strSql = "Select Gender, StartAge, EndAge, StartResult, EndResult, Description " & _
                     "from TestResults where TestId = " & TestId.ToString & " and TestCode = '" & Replace(TestCode, "'", "''") & _
                     "' and ResultKey = " & ResultKey.ToString
            rs.Open(strSql, DB)
            ' Any gender code other than M or F selects All, including the "A" that Save writes.
            If rs.Fields("Gender").value = "M" Then
                RBMale.Checked = True

            ElseIf rs.Fields("Gender").value = "F" Then
                RBFemale.Checked = True
            Else
                RBAll.Checked = True
            End If
            EnStart.Value = rs.Fields("StartAge").value
            EnEnd.Value = rs.Fields("EndAge").value
            EnStartResult.Value = rs.Fields("StartResult").value
            EnEndResult.Value = rs.Fields("EndResult").value
            EnResult.Text = rs.Fields("Description").value
        End If
    End Sub


    Private Function ValidForm() As Boolean
        ' Each failed check shows a message, moves focus to the field at fault and exits, so the
        ' function returns False.
        ValidForm = False

        If EnResult.Text.Trim.Length < 1 Then
            MsgBox("Valid Result text must be entered.", MsgBoxStyle.OkOnly, Security.Title)
            EnResult.Focus()
            Exit Function
        End If

        ' Equal start and end values pass, because only a start greater than the end is rejected.
        If EnStartResult.Value > EnEndResult.Value Then
            MsgBox("Start Result must be smaller than the end result.", MsgBoxStyle.OkOnly, Security.Title)
            EnStartResult.Focus()
            Exit Function
        End If

        If EnStart.Value > EnEnd.Value Then
            MsgBox("Start Age must be smaller than the End Age.", MsgBoxStyle.OkOnly, Security.Title)
            EnStart.Focus()
            Exit Function
        End If
        ValidForm = True
    End Function


    Public Sub Save()
        Dim rs As New CADORecordset, strSql As String

        If ResultKey = -1 Then
            'new key required
            strSql = "Select Max(ResultKey) from TestResults where TestId = " & TestId.ToString & _
                     " and TestCode = '"
            strSql = strSql & Replace(TestCode, "'", "''") & "' "
            rs.Open(strSql, DB)
            ' With no existing results for this test, the maximum comes back empty or null, so
            ' numbering starts at 1. Otherwise the key is one past the maximum, so a maximum of 4
            ' gives 5.
            If rs.EOF OrElse IsDBNull(rs.Fields(0).Value) Then
                ResultKey = 1
            Else
                ResultKey = rs.Fields(0).value + 1
            End If
        Else
            'delete earlier record 
            strSql = "Delete from TestResults where TestId = " & TestId.ToString & " and TestCode = '" & Replace(TestCode, "'", "''")
            strSql = strSql & "' and ResultKey = " & ResultKey.ToString
            ' The edited row is deleted and then inserted again under the same key, rather than
            ' updated in place.
            DC.Execute(strSql)
        End If

        'Now insert pending record
        strSql = "Insert Into TestResults (TestId, TestCode, ResultKey, Gender, StartAge, EndAge, StartResult, " & _
                        "EndResult, Description) Values (" & _
                            TestId.ToString & ", '" & Replace(TestCode, "'", "''") & "', "
        ' Gender is stored as "A" when neither Male nor Female is checked.
        strSql = strSql & ResultKey.ToString & ", '" & IIf(RBMale.Checked, "M", IIf(RBFemale.Checked, "F", "A")) & "', "
        strSql = strSql & EnStart.Value.ToString & ", " & EnEnd.Value.ToString & ", " & EnStartResult.Value.ToString
        strSql = strSql & ", " & EnEndResult.Value.ToString & ", '" & Replace(EnResult.Text, "'", "''") & "')"
        DC.Execute(strSql)
    End Sub


    Private Sub PBOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PBOk.Click
        ' Save runs only after validation passes, so after a failed check the form stays open for
        ' correction.
        If ValidForm() Then
            Save()
            Me.Close()
        End If
    End Sub

    Private Sub PBCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PBCancel.Click
        Me.Close()
    End Sub

    Private Sub PBHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PBHelp.Click
        AppHelp(Me, "Editing_Tests.htm", "F")
    End Sub
End Class
