' Validates and saves an exercise-editing form, and guards its closing. ValidScreen checks the
' form in a fixed order: each checked Rate, Hold or Rest option needs its combo text to match a
' Description row in DsTime, and Use needs a match in DsWeight. Frequency must match DsTimes, and
' a name, a body area and an exercise type are required. It stops at the first failure with a
' message box. Both the OK button and the save-on-close prompt call ValidScreen before
' SaveExercise, so nothing is saved from a form that fails it. Only admins may save, and the close
' prompt appears only for admins with Changed set.
Partial Friend Class FmEditExercise
	Inherits System.Windows.Forms.Form

    Private Function ValidScreen() As Boolean
        Dim CheckBox As CheckBox
        Dim IsValid As Boolean = False

        If CBRate.Checked Then
            If CmRate.Text.Length = 0 Then
                Beep()
                MsgBox("Valid Rate information must be entered.", MsgBoxStyle.OkOnly, Security.Title)
                Return IsValid
            Else
                ' Scans DsTime linearly from the first row, and the loop stops on the first
                ' Description equal to the trimmed combo text. Reaching EOF means no row matched,
                ' so typed-in text that is not in the list is rejected.
                DsTime.MoveFirst()
                Do While Not DsTime.EOF
                    If DsTime.Fields("Description").Value = Trim(CmRate.Text) Then
                        Exit Do
                    End If
                    DsTime.MoveNext()
                Loop
                If DsTime.EOF Then
                    MsgBox("The Rate information in the combo box is user defined.  This exercise can not be saved.  In order to save this exercise choose a non user defined description.", MsgBoxStyle.OkOnly, Security.Title)
                    CmRate.Focus()
                    Return IsValid
                End If
            End If
        End If

        If CBHold.Checked Then
            If CmHold.Text.Length = 0 Then
                Beep()
                MsgBox("Valid Hold information must be entered.", MsgBoxStyle.OkOnly, Security.Title)
                Return IsValid
            Else
                DsTime.MoveFirst()
                Do While Not DsTime.EOF
                    If DsTime.Fields("Description").Value = Trim(CmHold.Text) Then
                        Exit Do
                    End If
                    DsTime.MoveNext()
                Loop
                If DsTime.EOF Then
                    MsgBox("The Hold information in the combo box is user defined.  This exercise can not be saved.  In order to save this exercise choose a non user defined description.", MsgBoxStyle.OkOnly, Security.Title)
                    CmHold.Focus()
                    Return IsValid
                End If
            End If
        End If

        If CBRest.Checked Then
            If CmRest.Text.Length = 0 Then
                Beep()
                MsgBox("Valid Rest information must be entered.", MsgBoxStyle.OkOnly, Security.Title)
                Return IsValid
            Else
                DsTime.MoveFirst()
                Do While Not DsTime.EOF
                    If DsTime.Fields("Description").Value = Trim(CmRest.Text) Then
                        Exit Do
                    End If
                    DsTime.MoveNext()
                Loop
                If DsTime.EOF Then
                    MsgBox("The Rest information in the combo box is user defined.  This exercise can not be saved.  In order to save this exercise choose a non user defined description.", MsgBoxStyle.OkOnly, Security.Title)
                    CmRest.Focus()
                    Return IsValid
                End If
            End If
        End If

        ' The Use option is checked against CmWeight and the DsWeight recordset, unlike Rate, Hold
        ' and Rest, which share DsTime.
        If CBUse.Checked Then
            If CmWeight.Text.Length = 0 Then
                Beep()
                MsgBox("Valid Use information must be entered.", MsgBoxStyle.OkOnly, Security.Title)
                Return IsValid
            Else
                DsWeight.MoveFirst()
                Do While Not DsWeight.EOF
                    If DsWeight.Fields("Description").Value = Trim(CmWeight.Text) Then
                        Exit Do
                    End If
                    DsWeight.MoveNext()
                Loop
                If DsWeight.EOF Then
                    MsgBox("The Use information in the combo box is user defined.  This exercise can not be saved.  In order to save this exercise choose a non user defined description.", MsgBoxStyle.OkOnly, Security.Title)
                    CmWeight.Focus()
                    Return IsValid
                End If
            End If
        End If

        ' Both Sets and Repetitions must be non-empty, but only CmTimes is then looked up in a
        ' recordset. CmRepetitions is checked for length only.
        If CmTimes.Text.Length = 0 Or CmRepetitions.Text.Length = 0 Then
            Beep()
            MsgBox("Valid Set and Repetition information must be entered.", MsgBoxStyle.OkOnly, Security.Title)
            Return IsValid
        Else
            DsTimes.MoveFirst()
            Do While Not DsTimes.EOF
                If DsTimes.Fields("Description").Value = Trim(CmTimes.Text) Then
                    Exit Do
                End If
                DsTimes.MoveNext()
            Loop
            ' This branch shows the message but does not return. IsValid is still False, so the
            ' final Return reports failure.
            If DsTimes.EOF Then
                MsgBox("The Frequency information in the combo box is user defined.  This exercise can not be saved.  In order to save this exercise choose a non user defined description.", MsgBoxStyle.OkOnly, Security.Title)
                CmTimes.Focus()
            Else
                ' test to see if the name is at least 1 character in length
                EnName.Text = DeQuote(EnName.Text, False)
                If Len(Trim(EnName.Text)) < 1 Then
                    MsgBox("A Name must be specified for the Exercise.", MsgBoxStyle.OkOnly, Security.Title)
                    EnName.Focus()
                    Return IsValid
                Else
                    EnCName.Text = DeQuote(EnCName.Text, False)
                End If
                ' Reset before each group scan so that IsValid means only "a box in this group is
                ' checked".
                IsValid = False
                ' Each control in GBodyArea is taken as a CheckBox, so the group must hold only
                ' CheckBox controls or the cast fails.
                For Each CheckBox In GBodyArea.Controls
                    If CheckBox.Checked Then
                        IsValid = True
                        Exit For
                    End If
                Next
                If Not IsValid Then
                    MsgBox("Select a Body Area.", MsgBoxStyle.OkOnly, Security.Title)
                    Return IsValid
                Else
                    IsValid = False
                    For Each CheckBox In GExerciseType.Controls
                        If CheckBox.Checked Then
                            IsValid = True
                            Exit For
                        End If
                    Next
                    If Not IsValid Then
                        MsgBox("Select an Exercise Type Criteria.", MsgBoxStyle.OkOnly, Security.Title)
                        Return IsValid
                    Else
                        ' Reached only when every earlier check has passed, and it is the one path
                        ' that returns True.
                        IsValid = True
                    End If
                End If
            End If
        End If
        Return IsValid
    End Function
	Private Sub FmEditExercise_FormClosing(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Dim Response As MsgBoxResult

        ' No prompt appears for non-admins or unchanged forms, so those close without saving.
        If Changed And Security.IsAdmin Then
            Response = MsgBox("The Exercise has been changed. Do you wish to save the changes before exiting?", MsgBoxStyle.YesNoCancel, Security.Title)
            ' Cancel keeps the form open. No skips this block and closes without saving.
            If Response = MsgBoxResult.Cancel Then
                eventArgs.Cancel = True
            ElseIf Response = MsgBoxResult.Yes Then
                ' An invalid screen cancels the close, so the user stays on the form and can see
                ' the field that ValidScreen focused.
                If ValidScreen() Then
                    SaveExercise()
                Else
                    eventArgs.Cancel = True
                End If
            End If
        End If
    End Sub
	Private Sub PBCancel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PBCancel.Click
		Me.Close()
	End Sub

	Private Sub PBHelp_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PBHelp.Click
        ' ExerciseCounter selects the help page. For example, 0 opens the add-exercise topic and
        ' any other value opens the editing topic.
        If ExerciseCounter = 0 Then
            AppHelp(Me, "Add_Exercises.htm", "F")
        Else
            AppHelp(Me, "Editing_Exercises.htm", "F")
        End If
	End Sub

    Private Sub PBOk_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PBOk.Click

        ' Repeats the admin rule of the closing prompt, so non-admins can never reach SaveExercise
        ' from this button.
        If Not Security.IsAdmin Then
            MsgBox("Only Administrative users may edit Exercises.")
            Exit Sub
        End If

        If ValidScreen() Then
            SaveExercise()
            ' Closing here raises FormClosing, which prompts again only if Changed is still set
            ' after SaveExercise.
            Me.Close()
        End If

    End Sub

End Class
