''' <summary>
''' Adds or edits one row in the Annotations table for a test, test code and client. Callers set
''' TestId, TestCode, ClientId and AnnKey before showing the form: an AnnKey of -1 means add, and
''' any other value loads that row on Load. A ClientId other than -1 hides the gender and age
''' criteria and moves the remaining controls up. On OK the screen is validated first. An edit then
''' deletes the old row and an add takes the next free key, and either way a new row is inserted and
''' the form closes.
''' </summary>
Public Class FmAddAnn

    Public TestId As Long
    Public TestCode As String
    Public ClientId As Long
    ''' <summary>
    ''' Any value other than -1 is the key of the row to edit; in add mode PBOk_Click overwrites it
    ''' with the newly chosen key.
    ''' </summary>
    Public AnnKey As Long = -1

    Private Sub FmAddAnn_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim RsLoad As New CADORecordset
        Dim SQuery As String

        ' With the criteria group hidden, each later control is placed 10 pixels below the one
        ' above it, so the form shrinks to fit.
        If ClientId <> -1 Then
            GCriteria.Visible = False
            GType.Top = 5
            LDescription.Top = GType.Top + GType.Height + 10
            EnDescription.Top = LDescription.Top
            LTop.Top = LDescription.Top + LDescription.Height + 10
            EnTopValue.Top = LTop.Top
            LBottom.Top = LTop.Top + LTop.Height + 10
            EnBottomValue.Top = LBottom.Top
            LRange.Top = LBottom.Top + LBottom.Height + 10
            CmColor.Top = LRange.Top
            PBOk.Top = LRange.Top + LRange.Height + 10
            PBCancel.Top = PBOk.Top
            PBHelp.Top = PBOk.Top
            Height = PBOk.Top + PBOk.Height + 40
        End If

        If AnnKey = -1 Then
            Text = "Add Annotation"
            RBLine.Checked = True
        Else
            Text = "Edit Annotation"
            ' Doubling apostrophes in TestCode keeps them inside the SQL string literal.
            SQuery = "Select AnnType, AnnValue, AnnTopValue, AnnColor, AnnText, StartAge, EndAge, Gender " _
                   & "from Annotations where TestId = " & TestId.ToString _
                   & " and TestCode = '" & Replace(TestCode, "'", "''") & "' and ClientId = " & ClientId.ToString
            SQuery = SQuery & " and AnnKey = " & AnnKey.ToString
            RsLoad.Open(SQuery, DB)

            ' Criteria are only read when the group is visible, which means ClientId is -1. Any
            ' gender other than M or F, including the A written on save, selects All.
            If GCriteria.Visible Then
                If RsLoad.Fields("Gender").value = "M" Then
                    RBMale.Checked = True
                ElseIf RsLoad.Fields("Gender").value = "F" Then
                    RBFemale.Checked = True
                Else
                    RBAll.Checked = True
                End If

                EnStart.Value = CDec(RsLoad.Fields("StartAge").value)
                EnEnd.Value = CDec(RsLoad.Fields("EndAge").value)
            End If

            ' A line keeps its single value in AnnValue. A range keeps its bottom in AnnValue and
            ' its top in AnnTopValue, matching how PBOk_Click writes them.
            If RsLoad.Fields("AnnType").value = "L" Then
                RBLine.Checked = True
                EnTopValue.Text = RsLoad.Fields("AnnValue").value.ToString
            Else
                RBRange.Checked = True
                EnTopValue.Text = RsLoad.Fields("AnnTopValue").value.ToString
                EnBottomValue.Text = RsLoad.Fields("AnnValue").value.ToString
            End If

            ' AnnColor holds the integer produced by ToArgb when the row was saved.
            CmColor.Value = Color.FromArgb(CInt(RsLoad.Fields("AnnColor").value))
            EnDescription.Text = RsLoad.Fields("AnnText").value
            RsLoad.Close()
        End If

    End Sub

    Private Sub RBLine_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RBLine.CheckedChanged
        LTop.Text = "Value:"
        ' A line uses only the top field. Checking RBLine during Load also runs this handler.
        LBottom.Enabled = False
        EnBottomValue.Enabled = False
    End Sub

    Private Sub RBRange_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RBRange.CheckedChanged
        LTop.Text = "Top Value:"
        LBottom.Enabled = True
        EnBottomValue.Enabled = True
    End Sub

    Private Sub PBCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PBCancel.Click
        Close()
    End Sub

    ''' <summary>
    ''' Checks run in order and stop at the first failure, which shows a message and focuses the
    ''' field at fault. The bottom value is checked only for a range.
    ''' </summary>
    Private Function ValidScreen() As Boolean
        ValidScreen = False

        If EnDescription.Text.Trim.Length < 1 Then
            MsgBox("A valid description must be entered.", MsgBoxStyle.OkOnly, Security.Title)
            EnDescription.Focus()
            Exit Function
        End If

        If RBLine.Checked Then
            If Not IsNumber(EnTopValue.Text) Then
                MsgBox("A valid value must be entered in Value.", MsgBoxStyle.OkOnly, Security.Title)
                EnTopValue.Focus()
                Exit Function
            End If
        Else
            If Not IsNumber(EnTopValue.Text) Then
                MsgBox("A valid top value must be entered in Value.", MsgBoxStyle.OkOnly, Security.Title)
                EnTopValue.Focus()
                Exit Function
            End If

            If Not IsNumber(EnBottomValue.Text) Then
                MsgBox("A valid bottom value must be entered in Value.", MsgBoxStyle.OkOnly, Security.Title)
                EnBottomValue.Focus()
                Exit Function
            End If
        End If

        ValidScreen = True

    End Function

    Private Sub PBOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PBOk.Click

        Dim RsAdd As New CADORecordset
        Dim SQuery As String

        If Not ValidScreen() Then Exit Sub

        If AnnKey = -1 Then
            ' The new key is one more than the highest existing key for this test, code and
            ' client. For example, keys 1, 2 and 5 give 6, and no rows (a null max) gives 1.
            SQuery = "Select max(AnnKey) from Annotations where TestId = " & TestId.ToString & " and TestCode = '"
            SQuery = SQuery & Replace(TestCode, "'", "''") & "' and ClientId = " & ClientId.ToString

            RsAdd.Open(SQuery, DB)

            If RsAdd.EOF OrElse IsDBNull(RsAdd.Fields(0).Value) Then
                AnnKey = 1
            Else
                AnnKey = CLng(RsAdd.Fields(0).Value + 1)
            End If
            RsAdd.Close()
        Else
            ' An edit removes the old row, and the insert below recreates it under the same
            ' AnnKey.
            SQuery = "Delete from Annotations where TestId = " & TestId.ToString _
                   & " and TestCode = '" & Replace(TestCode, "'", "''") & "' and ClientId = " & ClientId.ToString _
                   & " and AnnKey = " & AnnKey.ToString
            DC.Execute(SQuery)
        End If

        SQuery = "Insert into Annotations (TestId, TestCode, ClientId, AnnKey, AnnType, AnnValue, AnnTopValue, " _
               & "AnnColor, AnnText, Gender, StartAge, EndAge) Values (" & TestId.ToString & ", '" _
               & Replace(TestCode, "'", "''") & "', " & ClientId.ToString
        SQuery = SQuery + (", " & AnnKey.ToString & ", '" & IIf(RBLine.Checked, "L", "R") & "', ")
        ' The typed text goes straight into the SQL as numbers, which relies on ValidScreen. A
        ' line stores its value with a top value of 0, while a range stores bottom then top.
        SQuery = SQuery + IIf(RBLine.Checked, EnTopValue.Text & ", 0", EnBottomValue.Text & ", " & EnTopValue.Text)
        ' Gender is saved as M or F, or as A for All.
        SQuery = SQuery + (", " & CmColor.Value.Toargb.ToString & ", '" _
                         & EnDescription.Text.Replace("'", "''") & "', '" _
                         & IIf(RBMale.Checked, "M", IIf(RBFemale.Checked, "F", "A")))
        ' Ages are written even when the criteria group is hidden, so they take whatever the
        ' controls currently hold.
        SQuery = SQuery & "', " & EnStart.Value.ToString _
               & ", " & EnEnd.Value.ToString & ")"

        DC.Execute(SQuery)
        Close()

    End Sub

    Private Sub PBHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PBHelp.Click
        AppHelp(Me, "Editing_Tests.htm", "B")

    End Sub

End Class
