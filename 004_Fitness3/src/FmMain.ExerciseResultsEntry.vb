' Records a client's actual exercise results against the prescribed values held in History_Detail,
' using the TRRExercise tree to pick the row. GetExerciseResults and SaveExerciseResults split a
' node key into history key, program, exercise code and counter, then read or update the matching
' History_Detail row. The text "PYR" in EnUse is shared state that puts loading, validation and
' saving into pyramid mode, where sets and repetitions are stored as -1 and the details go through
' Pyramids. The Changed flag is raised by the edit handlers and cleared after each load and save.
' Other handlers move through the tree, delete history rows and keep the client's exercise notes.
Imports Infragistics.Win.UltraWinChart
Imports Infragistics.Win.UltraWinTree

Imports Leadtools
Imports Leadtools.Codecs
Partial Public Class FmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Time units list; saving is refused while nothing is selected here.
    ''' </summary>
    Public WithEvents CMTimes As System.Windows.Forms.ComboBox
    Public WithEvents CMRepetitions As System.Windows.Forms.ComboBox
    ''' <summary>
    ''' Holds the actual weight text, or the marker "PYR" when the exercise is a pyramid, which
    ''' validation and saving test for.
    ''' </summary>
    Public WithEvents EnUse As System.Windows.Forms.TextBox
    Public WithEvents CmWeight As System.Windows.Forms.ComboBox
    ''' <summary>
    ''' Shows the prescribed sets, repetitions and units built in GetExerciseResults.
    ''' </summary>
    Public WithEvents LSets As System.Windows.Forms.Label
    Public WithEvents LUse As System.Windows.Forms.Label
    Public WithEvents LEName As System.Windows.Forms.Label

    ''' <summary>
    ''' Returns False and moves focus to the first bad control, checking in order: sets,
    ''' repetitions, repetition units, time units, weight units. Sets and repetitions are not
    ''' checked in pyramid mode, and weight units only while EnUse is enabled.
    ''' </summary>
    Public Function ValidExerciseResults() As Boolean
        'verify numeric amounts
        If Not IsNumber(EnSets.Value) And EnUse.Text <> "PYR" Then
            MsgBox("Enter a valid value for Sets.", 0, Security.Title) : EnSets.Focus() : Return False
        ElseIf Not IsNumber(EnReps.Value) And EnUse.Text <> "PYR" Then
            MsgBox("Enter a valid value for Repetitions.", 0, Security.Title) : EnReps.Focus() : Return False
        ElseIf CMRepetitions.SelectedIndex = -1 Then
            MsgBox("Select valid units for Repetitions.", 0, Security.Title) : CMRepetitions.Focus() : Return False
        ElseIf CMTimes.SelectedIndex = -1 Then
            MsgBox("Select valid units for Time.", 0, Security.Title) : CMTimes.Focus() : Return False
        ElseIf EnUse.Enabled And CmWeight.SelectedIndex = -1 Then
            MsgBox("Select valid Weight units.", 0, Security.Title) : CmWeight.Focus() : Return False
        End If

        Return True
    End Function

    ''' <summary>
    ''' Returns False without writing if N is Nothing or its key has no non-numeric character after
    ''' the history key digits.
    ''' </summary>
    Public Function SaveExerciseResults(ByRef N As UltraTreeNode) As Boolean
        If N Is Nothing Then Exit Function
        Dim I As Short = 1
        ' The Length test ends the loop before Substring(1, I) would run past the end of the key,
        ' e.g. for a key whose characters after the first all pass IsNumber.
        Do While Not (N.Key.Length = I) AndAlso IsNumber(N.Key.Substring(1, I))
            I += 1
        Loop
        If N.Key.Length = I Then Exit Function

        ' For a key "H123AB4" the loop stops at I = 4, when "123A" fails IsNumber, giving Hk 123,
        ' Program "A", Exercise "B" and Cnt 4.
        Dim Hk As Int64 = CInt(N.Key.Substring(1, I - 1))
        Dim Program As String = N.Key.Substring(I, 1)
        Dim Exercise As String = N.Key.Substring(I + 1, 1)
        Dim Cnt As Short = CInt(N.Key.Substring(I + 2))
        ' In pyramid mode, -1 is stored for actual sets and repetitions.
        Dim SQLUpdate As String = "Update History_Detail Set ASets = " & IIf(EnUse.Text = "PYR", "-1", EnSets.Value)
        SQLUpdate = SQLUpdate & ", ARepetitions = " & IIf(EnUse.Text = "PYR", "-1", EnReps.Value)

        SQLUpdate = SQLUpdate & ", Repetition_Units = '" & CMRepetitions.SelectedItem
        SQLUpdate = SQLUpdate & "', Times_Units = '" & CMTimes.SelectedItem & "' "

        If EnUse.Enabled Then
            ' Single quotes in the weight text are doubled so the value stays inside its SQL
            ' string literal.
            SQLUpdate = SQLUpdate & ", AWeight = '" & IIf(EnUse.Text = "PYR", "-1", Replace(EnUse.Text, "'", "''"))
            SQLUpdate = SQLUpdate & "', Weight_Units = '" & CmWeight.SelectedItem & "' "
        End If

        ' The four key parts together pick one History_Detail row, the same row that
        ' GetExerciseResults reads.
        SQLUpdate = SQLUpdate & "Where History_Key = " & Hk.ToString & " and Program = '" & Program
        SQLUpdate = SQLUpdate & "' and Exercise_Counter = " & Cnt.ToString & " and Exercise_Code = '"
        SQLUpdate = SQLUpdate & Exercise & "' "
        DC.Execute(SQLUpdate)
        ' Shows the node in black once its results are written.
        N.Override.NodeAppearance.ForeColor = System.Drawing.Color.Black

        If EnUse.Text = "PYR" Then Pyramids.SaveResults(Hk, Cnt, Exercise, Program)

        ' Clears the flag set by the edit handlers, since the values on screen now match the
        ' database.
        Changed = False
        Audit.Add(Client.ClientId, "Exercise Results Saved for: " & N.Text & " for " & Client.Name)

        Return True
    End Function

    Public Function GetExerciseResults(ByRef N As UltraTreeNode) As Boolean
        Dim R As New CADORecordset
        Dim I As Short = 1
        ' Same key split as in SaveExerciseResults, but with no end-of-key guard, so the key must
        ' contain a non-numeric character after the history key digits.
        Do While IsNumber(N.Key.Substring(1, I))
            I += 1
        Loop
        Dim Hk As Int64 = CInt(N.Key.Substring(1, I - 1))
        Dim Program As String = N.Key.Substring(I, 1)
        Dim Exercise As String = N.Key.Substring(I + 1, 1)
        Dim Cnt As Short = CInt(N.Key.Substring(I + 2))

        Dim SQLSelect As String
        ' Every entry control is cleared and enabled first; if no row matches, the function
        ' returns False and leaves them in that state.
        ClearExerciseResults()
        EnUse.Enabled = True
        CmWeight.Enabled = True

        EnSets.Enabled = True
        EnReps.Enabled = True

        CMRepetitions.Enabled = True
        CMTimes.Enabled = True

        LEName.Text = N.Text
        SQLSelect = "Select Sets, Repetitions, Repetitions_Code, Times_Units, Weight, Weight_Units, Hold, Hold_Units, "
        SQLSelect = SQLSelect & "Rest, Rest_Units, Rate, Rate_Units, Rate2, Repetition_Units, ASets, ARepetitions, AWeight, "
        SQLSelect = SQLSelect & "AHold, ARest, ARate, ARate2 from History_Detail where History_Key = " & Hk.ToString
        SQLSelect = SQLSelect & " and Program = '" & Program & "' and Exercise_Counter = " & Cnt.ToString
        SQLSelect = SQLSelect & " and Exercise_Code = '" & Exercise & "' "
        R.Open(SQLSelect, DB)

        If R.EOF Then Exit Function
        Dim U As String

        ' The weight section is shown when the prescribed weight is a nonzero number or the
        ' trimmed weight units are longer than one character, e.g. weight 0 with units "lbs" still
        ' shows it.
        If (IsNumber(R.Fields("Weight").Value) AndAlso CDbl(R.Fields("Weight").Value) <> 0) Or Len(Trim(R.Fields("Weight_Units").Value)) > 1 Then
            U = "Use " & R.Fields("Weight").Value & " "
            EnUse.Enabled = True
            ' A recorded actual weight that is not empty or zero takes precedence over the
            ' prescribed weight.
            EnUse.Text = IIf(Not IsDBNull(R.Fields("AWeight").Value) AndAlso Len(Trim(R.Fields("AWeight").Value)) > 0 AndAlso (Not IsNumber(R.Fields("AWeight").Value) OrElse CDbl(R.Fields("AWeight").Value) <> 0), R.Fields("AWeight").Value, R.Fields("Weight").Value)
            CmWeight.Enabled = True
            I = 0
            ' Linear search for the stored units in the list. Items(0) is read before the count is
            ' checked, so the list needs at least one entry. If no item matches, the selection is
            ' set to -1, and validation then makes the user choose units.
            Do While CmWeight.Items(I) <> R.Fields("Weight_Units").value
                I += 1
                If I = CmWeight.Items.Count Then Exit Do
            Loop
            If I < CmWeight.Items.Count Then CmWeight.SelectedIndex = I Else CmWeight.SelectedIndex = -1
            U = U & R.Fields("Weight_Units").Value
            LUse.Text = U
        Else
            LUse.Text = "(No Weight Information for this Exercise.)"
            EnUse.Enabled = False
            CmWeight.Enabled = False
        End If

        U = "Perform "
        ' A prescribed Sets of -1, or 0 sets together with 0 repetitions, marks a pyramid
        ' exercise.
        If R.Fields("Sets").Value = -1 Or (R.Fields("Sets").Value = 0 And R.Fields("Repetitions").Value = 0) Then
            U = U & "PYR sets of PYR "
            EnSets.Enabled = False : EnSets.Text = "PYR"
            EnSets.ForeColor = Color.Blue
            EnReps.Enabled = False : EnReps.Text = "PYR"
            EnReps.ForeColor = Color.Blue
            ' Setting EnUse to "PYR" switches ValidExerciseResults and SaveExerciseResults into
            ' pyramid mode.
            EnUse.Text = "PYR"
            EnUse.Enabled = False
            GetPyramidResults()
        Else
            U = U & CStr(R.Fields("Sets").Value) & " sets of "
            U = U & CStr(R.Fields("Repetitions").Value)
            EnSets.Enabled = True : EnSets.ForeColor = Color.Black
            If IsDBNull(R.Fields("ASets").Value) Then
                EnSets.Value = R.Fields("Sets").Value
            Else
                ' A null or zero actual falls back to the prescribed value, e.g. Sets 3 with ASets
                ' 0 shows 3, and with ASets 4 shows 4.
                EnSets.Value = IIf(R.Fields("ASets").Value = 0, R.Fields("Sets").Value, R.Fields("ASets").Value)
            End If
            If IsDBNull(R.Fields("ARepetitions").Value) Then
                EnReps.Value = R.Fields("Repetitions").Value
            Else
                EnReps.Value = IIf(R.Fields("ARepetitions").Value = 0, R.Fields("Repetitions").Value, R.Fields("ARepetitions").Value)
            End If
            EnReps.ForeColor = Color.Black
            EnReps.Enabled = True
        End If
        U = U & " " & R.Fields("Repetition_Units").Value
        U = U & " " & R.Fields("Times_Units").Value & "."
        LSets.Text = U

        I = 0
        ' Same unit lookup as for weight, applied to repetition units.
        Do While CMRepetitions.Items(I) <> R.Fields("Repetition_Units").Value
            I += 1
            If I = CMRepetitions.Items.Count Then Exit Do
        Loop
        If I < CMRepetitions.Items.Count Then CMRepetitions.SelectedIndex = I Else CMRepetitions.SelectedIndex = -1


        I = 0
        Do While CMTimes.Items(I) <> R.Fields("Times_Units").value
            I += 1
            If I = CMTimes.Items.Count Then Exit Do
        Loop
        If I < CMTimes.Items.Count Then CMTimes.SelectedIndex = I Else CMTimes.SelectedIndex = -1
        ' In pyramid mode both fields are disabled, so focus stays where it was.
        If EnUse.Enabled Then EnUse.Focus() Else If EnSets.Enabled Then EnSets.Focus()

        ' Filling the controls above fired the change handlers, so the flag is reset here so that
        ' a freshly loaded exercise does not count as edited.
        Changed = False
        Return True
    End Function

    Private Sub RBRAnatomical_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles RBRAnatomical.CheckedChanged
        ' CheckedChanged fires for the button being cleared as well as the one being set, so the
        ' reload runs only for the newly checked button.
        If Not eventSender.Checked Then Exit Sub
        ClearExerciseResults()
        GetResultsExercises()
    End Sub

    Private Sub RBRCommon_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles RBRCommon.CheckedChanged
        If Not eventSender.Checked Then Exit Sub
        ClearExerciseResults()
        GetResultsExercises()
    End Sub

    ''' <summary>
    ''' These handlers only mark the form dirty; nothing is saved until PBSaveResults is clicked.
    ''' </summary>
    Private Sub CmRepetitions_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CMRepetitions.TextChanged
        Changed = True
    End Sub

    Private Sub CmWeight_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CmWeight.TextChanged
        Changed = True
    End Sub

    Private Sub EnSets_ValueChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles EnSets.ValueChanged
        Changed = True
    End Sub

    Private Sub EnReps_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EnReps.ValueChanged
        Changed = True
    End Sub

    Private Sub EnUse_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EnUse.TextChanged
        Changed = True
    End Sub

    Private Sub CMTimes_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CMTimes.SelectedIndexChanged
        Changed = True
    End Sub

    Private Sub PBSaveResults_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PBSaveResults.Click
        ' Only level-2 nodes are exercises whose key holds all four parts needed by
        ' SaveExerciseResults.
        If TRRExercise.ActiveNode Is Nothing Then MsgBox("Select an Exercise to save it.", , Security.Title) : Changed = False : Exit Sub
        If TRRExercise.ActiveNode.Level <> 2 Then MsgBox("An Exercise must be selected to save it.", , Security.Title) : Changed = False : Exit Sub
        If Not ValidExerciseResults() Then Exit Sub
        SaveExerciseResults(TRRExercise.ActiveNode)
        ' After saving, moves to the next exercise in the same section. After the last exercise of
        ' the last section, it reloads the tree and reports completion. Otherwise it moves to the
        ' first exercise of the next section.
        If TRRExercise.ActiveNode.Index < TRRExercise.ActiveNode.ParentNodesCollection.Count - 1 Then
            TRRExercise.ActiveNode = TRRExercise.ActiveNode.ParentNodesCollection(TRRExercise.ActiveNode.Index + 1)
            TRRExercise.ActiveNode.Selected = True
        ElseIf TRRExercise.ActiveNode.Parent.Index = TRRExercise.ActiveNode.Parent.ParentNodesCollection.Count - 1 Then
            ClearExerciseResults()
            GetResultsExercises()
            MsgBox("Data entry for this Exercise Program has been completed.", 0 + 0, Security.Title)
        Else
            ' Expands the next section so its first exercise is visible when selected.
            TRRExercise.ActiveNode = TRRExercise.ActiveNode.Parent.ParentNodesCollection(TRRExercise.ActiveNode.Parent.Index + 1).Nodes(0)
            TRRExercise.ActiveNode.Parent.ExpandAll()
            TRRExercise.ActiveNode.Selected = True
        End If
    End Sub

    Private Sub PBRemoveExercise_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PBRemoveExercise.Click
        Dim Program As String = ""
        Dim Cnt As Short = 0
        Dim Exercise As String = ""
        If TRRExercise Is Nothing OrElse TRRExercise.ActiveNode Is Nothing Then MsgBox("Select an Exercise to remove it.", , Security.Title) : Exit Sub
        Dim T As UltraTreeNode = TRRExercise.ActiveNode
        Dim I As Short = 1
        ' The length guard lets a key whose characters after the first all pass IsNumber stop at I
        ' = Key.Length, so Hk takes every one of those characters.
        Do While IsNumber(T.Key.Substring(1, I))
            I += 1
            If I = T.Key.Length Then Exit Do
        Loop
        Dim Hk As Int64 = CInt(T.Key.Substring(1, I - 1))
        ' The program letter is read only below level 0, and the exercise code and counter only at
        ' level 2.
        If T.Level > 0 Then
            Program = T.Key.Substring(I, 1)
            If T.Level > 1 Then
                Exercise = T.Key.Substring(I + 1, 1)
                Cnt = CInt(T.Key.Substring(I + 2))
            End If
        End If
        Dim SQL As String
        If T.Level = 0 Then
            If MsgBoxResult.Yes = MsgBox("Are you sure you wish to delete the selected Exercise Program?", MsgBoxStyle.YesNo, Security.Title) Then
                ' Deleting a whole history removes its header, detail and pyramid rows.
                SQL = "Delete from History where History_Key = " & Hk.ToString
                DC.Execute(SQL)
                SQL = "Delete from History_Detail where History_Key = " & Hk.ToString
                DC.Execute(SQL)
                SQL = "Delete from Pyramids where History_Key = " & Hk.ToString
                DC.Execute(SQL)
            End If
        ElseIf T.Level = 1 Then
            If MsgBoxResult.Yes = MsgBox("Are you sure you wish to delete the selected Exercise Program section?", MsgBoxStyle.YesNo, Security.Title) Then
                SQL = "Delete from History_Detail where History_Key = " & Hk.ToString
                SQL = SQL & " and Program = '" & Program & "'"
                DC.Execute(SQL)
                SQL = "Delete from Pyramids where History_Key = " & Hk.ToString
                SQL = SQL & " and Program = '" & Program & "'"
                DC.Execute(SQL)

                ' Removes every History row, not only this one, that has no History_Detail rows
                ' left, so emptying a program's last section also removes the program.
                SQL = "Delete from History where History_Key not in (Select History_Key from "
                SQL = SQL & "History_Detail)"
                DC.Execute(SQL)
            End If
        Else
            If MsgBoxResult.Yes = MsgBox("Are you sure you wish to delete the selected Exercise?", MsgBoxStyle.YesNo, Security.Title) Then
                SQL = "Delete from History_Detail where History_Key = " & Hk.ToString
                SQL = SQL & " and Program = '" & Program & "' and Exercise_Counter = "
                SQL = SQL & Cnt.ToString & " and Exercise_Code = '" & Exercise & "'"
                DC.Execute(SQL)
                SQL = "Delete from Pyramids where History_Key = " & Hk.ToString
                SQL = SQL & " and Program = '" & Program & "' and Exercise_Counter = "
                SQL = SQL & Cnt.ToString & " and Exercise_Code = '" & Exercise & "'"
                DC.Execute(SQL)
                SQL = "Delete from History where History_Key not in (Select History_Key from "
                SQL = SQL & "History_Detail)"
                DC.Execute(SQL)
            End If
        End If
        ' The tree is reloaded even when the user answers No.
        ClearExerciseResults()
        GetResultsExercises()
    End Sub

    Private Sub EnExerciseNotes_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles EnExerciseNotes.Leave
        ' Notes are saved whenever the box loses focus, with no separate save button.
        Client.ExerciseNotes = EnExerciseNotes.Text
        Client.SaveExerciseNotes()
    End Sub
    Private Sub PBExerciseAddNote_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PBExerciseAddNote.Click
        ' Prepends a timestamp header followed by a blank line to the existing notes.
        Dim D As String = "*** " & Now() & "*** " & vbCrLf & vbCrLf

        EnExerciseNotes.Text = D & EnExerciseNotes.Text
        EnExerciseNotes.Focus()
        ' Len(D) - 2 places the caret after the first line break, on the blank line between the
        ' header and the older notes.
        EnExerciseNotes.SelectionStart = Len(D) - 2
        EnExerciseNotes.SelectionLength = 0
    End Sub


End Class
