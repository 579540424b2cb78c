Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
''' <summary>
''' A four-step wizard that collects a new exercise's name, criteria, optional timing and weight
''' details, and sets and repetitions, then writes it to the database. Each step is a tab of TBWiz
''' and is checked before the user can move forward.
''' </summary>
Friend Class FmExerciseWiz
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Current wizard step, from 0 to 3. RefreshScreen uses it as the tab index, ValidScreen uses
    ''' it to choose which checks to run, and PBNext_Click saves when it is 3.
    ''' </summary>
    Dim Screen As Short = 0
    ''' <summary>
    ''' The combos must be filled before the first refresh, because the later steps validate against
    ''' the items they hold.
    ''' </summary>
    Private Sub FmExerciseWiz_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load

        PopulateCombos()
        RefreshScreen()

    End Sub

    Private Sub PBBack_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PBBack.Click

        ' Going back skips validation. RefreshScreen hides this button on step 0, so the button
        ' alone cannot push Screen below 0.
        Screen = Screen - 1
        RefreshScreen()

    End Sub

    Private Sub PBCancel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PBCancel.Click
        ' Closing here writes nothing, because SaveExercise runs only from the Next button on step
        ' 3.
        Me.Close()
    End Sub

    Private Sub PBNext_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PBNext.Click
        ' A step that fails its checks leaves Screen unchanged. For example, a valid step 2 moves
        ' to 3, and RefreshScreen then shows the done image on the Next button.
        If ValidScreen() Then
            If Screen = 3 Then
                SaveExercise()
                Me.Close()
            Else
                Screen = Screen + 1
                RefreshScreen()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Starts at False, and each failed check shows a message and exits with that value. Only
    ''' reaching the end returns True, and only the checks for the current Screen run.
    ''' </summary>
    Function ValidScreen() As Boolean
        Dim ctl As System.Windows.Forms.CheckBox
        ValidScreen = False
        Select Case Screen
            Case 0 'Exercise Name
                ' The de-quoted text is written back into the box so that SaveExercise later
                ' inserts the cleaned name. The empty check runs on the cleaned, trimmed value.
                EnName.Text = DeQuote(EnName.Text, False)
                If Len(Trim(EnName.Text)) < 1 Then
                    MsgBox("Exercise Name must be specified.", , Security.Title)
                    Exit Function
                End If
                EnCName.Text = DeQuote(EnCName.Text, False)
            Case 1 'Exercise Criteria
                ' Count is a flag meaning at least one box is ticked. The loop stops at the first
                ' ticked box.
                Dim Count As Boolean
                Count = False
                ' Each control in the group is treated as a CheckBox, so the group is expected to
                ' hold only check boxes.
                For Each ctl In GBodyArea.Controls
                    If ctl.Checked Then
                        Count = True
                        Exit For
                    End If
                Next ctl
                If Count = False Then
                    MsgBox("Body Area Criteria must be specified.", , Security.Title)
                    Exit Function
                End If
                Count = False
                For Each ctl In GExerciseType.Controls
                    If ctl.Checked Then
                        Count = True
                        Exit For
                    End If
                Next ctl
                If Count = False Then
                    MsgBox("Select an Exercise Type Criteria.", , Security.Title)
                    Exit Function
                End If
            Case 2
                'Validate
                If CBRate.Checked Then
                    If CmRate.SelectedIndex = -1 Or EnRate1.Value = 0 Or EnRate2.Value = 0 Then
                        Beep()
                        MsgBox("Valid Rate information must be entered.", , Security.Title)
                        Exit Function
                    End If
                    ' Scans every DsTime row from the first for a Description equal to the chosen
                    ' item. A match leaves the cursor on that row. Reaching EOF means no row
                    ' matched, and the step is rejected. Unlike PopulateCombos, the scan does not
                    ' filter by language.
                    DsTime.MoveFirst()
                    Do While Not DsTime.EOF
                        If DsTime.Fields("Description").Value = CmRate.SelectedItem Then
                            Exit Do
                        End If
                        DsTime.MoveNext()
                    Loop
                    If DsTime.EOF = True Then
                        MsgBox("The Rate information in the combo box is user defined. " & _
                           " This exercise can not be saved. " & _
                           " In order to save this exercise choose a non user defined description.", , Security.Title)
                        CmRate.Focus()
                        Exit Function
                    End If
                End If
                If CBHold.Checked Then
                    If CmHold.SelectedIndex = -1 Or EnHold.Value = 0 Then
                        Beep()
                        MsgBox("Valid Hold information must be entered.", , Security.Title)
                        Exit Function
                    End If
                    DsTime.MoveFirst()
                    Do While Not DsTime.EOF
                        If DsTime.Fields("Description").Value = CmHold.SelectedItem Then
                            Exit Do
                        End If
                        DsTime.MoveNext()
                    Loop
                    If DsTime.EOF = True Then
                        MsgBox("The Hold information in the combo box is user defined. " & _
                           " This exercise can not be saved. " & _
                           " In order to save this exercise choose a non user defined description.", , Security.Title)
                        CmHold.Focus()
                        Exit Function
                    End If
                End If
                If CBRest.Checked Then

                    If CmRest.SelectedIndex = -1 Or EnRest.Value = 0 Then
                        Beep()
                        MsgBox("Valid Rest information must be entered.", , Security.Title)
                        Exit Function
                    End If
                    DsTime.MoveFirst()
                    Do While Not DsTime.EOF
                        If DsTime.Fields("Description").Value = CmRest.SelectedItem Then
                            Exit Do
                        End If
                        DsTime.MoveNext()
                    Loop
                    If DsTime.EOF = True Then
                        MsgBox("The Rest information in the combo box is user defined. " & _
                           " This exercise can not be saved. " & _
                           " In order to save this exercise choose a non user defined description.", , Security.Title)
                        CmRest.Focus()
                        Exit Function
                    End If
                End If
                ' For Use, only the unit combo is checked. The amount in EnUse is not tested here.
                If CBUse.Checked Then

                    If CmWeight.SelectedIndex = -1 Then
                        Beep()
                        MsgBox("Valid Use information must be entered.", , Security.Title)
                        Exit Function
                    End If
                    DsWeight.MoveFirst()
                    Do While Not DsWeight.EOF
                        If DsWeight.Fields("Description").Value = CmWeight.SelectedItem Then
                            Exit Do
                        End If
                        DsWeight.MoveNext()
                    Loop
                    If DsWeight.EOF = True Then
                        MsgBox("The Use information in the combo box is user defined. " & _
                           " This exercise can not be saved. " & _
                           " In order to save this exercise choose a non user defined description.", , Security.Title)
                        CmWeight.Focus()
                        Exit Function
                    End If
                End If
            Case 3
                ' All four values must be set: a frequency, a repetition unit, and non-zero
                ' repetitions and sets. Only the frequency text is then looked up in DsTimes.
                If CmTimes.SelectedIndex = -1 Or EnRepetitions.Value = 0 Or EnSets.Value = 0 Or CmRepetitions.SelectedIndex = -1 Then
                    Beep()
                    MsgBox("Valid Set and Repetition information must be entered.", , Security.Title)
                    Exit Function
                End If
                DsTimes.MoveFirst()

                Do While Not DsTimes.EOF
                    If DsTimes.Fields("Description").Value = CmTimes.SelectedItem Then
                        Exit Do
                    End If
                    DsTimes.MoveNext()
                Loop
                If DsTimes.EOF = True Then
                    MsgBox("The Frequency information in the combo box is user defined. " & _
                       " This exercise can not be saved. " & _
                       " In order to save this exercise choose a non user defined description.", , Security.Title)
                    CmTimes.Focus()
                    Exit Function
                End If
        End Select

        ValidScreen = True

    End Function

    ''' <summary>
    ''' Reads the next free counter, then inserts the Exercise, Exercise_Text and Picture rows. All
    ''' three inserts run inside one transaction.
    ''' </summary>
    Function SaveExercise() As Boolean

        Dim Rs As New CADORecordset, Record As Short, SQL As String
        Dim ctl As System.Windows.Forms.CheckBox, OfficeCode As String

        'Find highest Counter
        SQL = "Select Max(Exercise_Counter) from Exercise where Exercise_Code = '" & VB.IIf(GetReg("Master", "False") = "True", "E", "U") & "'"
        Rs.Open(SQL, DB)
        If IsDBNull(Rs.Fields(0).Value) Then
            Record = 1
        Else
            Record = Rs.Fields(0).Value + 1
        End If

        ' Same registry-based choice as the query above. It goes into the Exercise_Code column,
        ' while Office_Code is given the literal 'MASTER' further down.
        OfficeCode = VB.IIf(GetReg("Master", "False") = "True", "E", "U")

        ' The counter is read and this recordset closed before the transaction starts.
        Rs.Close()

        'Save Exercise
        SQL = "Insert into Exercise (Exercise_Counter, Exercise_Code, Exercise_Description, "
        SQL = SQL & "CommonName, Update_Date, Delete_Flag, "

        For Each ctl In GBodyArea.Controls
            If ctl.Checked Then
                SQL = SQL & ctl.Tag & ", "
            End If
        Next ctl
        For Each ctl In GExerciseType.Controls
            If ctl.Checked Then
                SQL = SQL & ctl.Tag & ", "
            End If
        Next ctl
        For Each ctl In GRapid.Controls
            If ctl.Checked Then
                SQL = SQL & ctl.Tag & ", "
            End If
        Next ctl
        ' Dates use the invariant culture inside #...# so the literal keeps a fixed month/day
        ' order whatever the machine's locale. Delete_Flag is set to False.
        SQL = SQL & "Module15, Module0, Office_Code) Values (" & Record & ", '" & OfficeCode & "', '" & Trim(EnName.Text) & "', '" & Trim(EnCName.Text) & "', #" & Now.ToString("MM/dd/yyyy HH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "#, " & "False, "
        For Each ctl In GBodyArea.Controls
            If ctl.Checked Then
                SQL = SQL & "True, "
            End If
        Next ctl
        For Each ctl In GExerciseType.Controls
            If ctl.Checked Then
                SQL = SQL & "True, "
            End If
        Next ctl
        For Each ctl In GRapid.Controls
            If ctl.Checked Then
                SQL = SQL & "True, "
            End If
        Next ctl
        ' These three literals close the value list against Module15, Module0 and Office_Code,
        ' which are the last three columns.
        SQL = SQL & "True, True, 'MASTER')"
        Dim T As OleDb.OleDbTransaction
        ' Any exception from the inserts rolls all three back and is rethrown to the caller.
        ' Finally disposes the transaction in both cases.
        T = DB.BeginTransaction()
        Try
            DC.Execute(SQL, T)


            SQL = "Insert Into Exercise_Text (Exercise_Counter, Exercise_Code, Language_Code, "
            SQL = SQL & "Exercise_Text, Sets, Repetitions, "
            SQL = SQL & "Repetition_Code, Times_Code, Weight, Weight_Code, Rest, Rest_Code, "
            SQL = SQL & "Hold, Hold_Code, Rate, Rate2, Rate_Code, "
            SQL = SQL & "Update_Date, Repetitions_Flag) VALUES ("
            ' Language_Code 0 with placeholder text. The exercise text itself is not collected by
            ' this wizard.
            SQL = SQL & Record.ToString & ", '" & OfficeCode & "', 0, '<No Text>', "
            SQL = SQL & EnSets.Value.ToString & ", " & EnRepetitions.Value.ToString & ", "
            ' Each code lookup walks from the first row until the Description equals the selected
            ' item, then appends that row's Code. The loop ends only on a match.
            DsRep.MoveFirst()
            Do While CmRepetitions.SelectedItem <> DsRep.Fields("Description").Value
                DsRep.MoveNext()
            Loop
            SQL = SQL & DsRep.Fields("Code").Value & ", "
            DsTimes.MoveFirst()
            Do While CmTimes.SelectedItem <> DsTimes.Fields("Description").Value
                DsTimes.MoveNext()
            Loop
            SQL = SQL & DsTimes.Fields("Code").Value & ", "
            ' An unticked optional group writes 0 for both its value and its code. Rate writes
            ' three zeros, for Rate, Rate2 and Rate_Code.
            If CBUse.Checked = False Then
                SQL = SQL & "0, 0, "
            Else
                DsWeight.MoveFirst()
                Do While CmWeight.SelectedItem <> DsWeight.Fields("Description").Value
                    DsWeight.MoveNext()
                Loop
                ' Val turns the text into a number, and Str formats it with "." as the decimal
                ' point. For example, "12.5" becomes " 12.5", and non-numeric text becomes 0.
                SQL = SQL & Str(Val(EnUse.Text)) & ", " & DsWeight.Fields("Code").Value & ", "
            End If
            If CBRest.Checked = False Then
                SQL = SQL & "0, 0, "
            Else
                DsTime.MoveFirst()
                Do While CmRest.SelectedItem <> DsTime.Fields("Description").Value
                    DsTime.MoveNext()
                Loop
                ' Rest and Hold insert the raw text of their entry controls, not a converted
                ' number.
                SQL = SQL & EnRest.Text & ", " & DsTime.Fields("Code").Value & ", "
            End If
            If CBHold.Checked = False Then
                SQL = SQL & "0, 0, "
            Else
                DsTime.MoveFirst()
                Do While CmHold.SelectedItem <> DsTime.Fields("Description").Value
                    DsTime.MoveNext()
                Loop
                SQL = SQL & EnHold.Text & ", " & DsTime.Fields("Code").Value & ", "
            End If
            If CBRate.Checked = False Then
                SQL = SQL & "0, 0, 0, "
            Else
                SQL = SQL & EnRate1.Value.ToString & ", " & EnRate2.Value.ToString & ", "
                DsTime.MoveFirst()
                Do While CmRate.SelectedItem <> DsTime.Fields("Description").Value
                    DsTime.MoveNext()
                Loop
                SQL = SQL & CStr(DsTime.Fields("Code").Value) & ", "
            End If
            ' Update_Date here is written as a quoted string rather than a #...# literal.
            ' Repetitions_Flag is set to 0.
            SQL = SQL & "'" & Now.ToString("MM/dd/yyyy HH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "', 0)"
            DC.Execute(SQL, T)

            ' Every new exercise gets a picture row with 'Blank' placeholders and alignment 'S'.
            SQL = "Insert Into Picture (Exercise_Counter, Exercise_Code, Update_Date, Picture, "
            SQL = SQL & "Alignment, OldPicture) Values (" & Record.ToString & ", '"
            SQL = SQL & OfficeCode & "', #" & Now.ToString("MM/dd/yyyy HH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "#, 'Blank', 'S', 'Blank')"
            DC.Execute(SQL, T)
            T.Commit()
        Catch
            T.Rollback()
            Throw
        Finally
            T.Dispose()
        End Try

        ' Returns True only after a commit. A failure surfaces as the rethrown exception, not as
        ' False.
        SaveExercise = True

    End Function

    ''' <summary>
    ''' Sets only what changes at each step. Step 2 sets the Next image back to "next" so that
    ''' returning from step 3 undoes the "done" image. The tab is chosen by Screen as an index, so
    ''' the tab order must match the step numbers.
    ''' </summary>
    Function RefreshScreen() As Boolean

        Select Case Screen
            Case 0
                PBBack.Visible = False
            Case 1
                PBBack.Visible = True
            Case 2
                PBNext.Image = My.Resources.next_A
            Case 3
                PBNext.Image = My.Resources.done_A
        End Select
        TBWiz.SelectedTab = TBWiz.Tabs.Item(Screen)

        RefreshScreen = True

    End Function

    ''' <summary>
    ''' Fills the combos from four datasets, keeping only rows for Security.LanguageCode. DsTime
    ''' feeds the Rest, Hold and Rate combos. Each loop leaves its cursor at EOF, which is why every
    ''' later scan starts with MoveFirst.
    ''' </summary>
    Function PopulateCombos() As Boolean

        DsTime.MoveFirst()
        Do While Not DsTime.EOF
            If DsTime.Fields("LanguageCode").Value = Security.LanguageCode Then
                CmRest.Items.Add(DsTime.Fields("Description").Value)
                CmHold.Items.Add(DsTime.Fields("Description").Value)
                CmRate.Items.Add(DsTime.Fields("Description").Value)
            End If
            DsTime.MoveNext()
        Loop

        DsWeight.MoveFirst()
        Do While Not DsWeight.EOF
            ' Comparisons bind tighter than Not, and Not binds tighter than And. So this keeps
            ' rows whose Code is not 0 and whose language matches. Code 0 rows never appear in the
            ' weight or repetition combos.
            If Not DsWeight.Fields("Code").Value = 0 And DsWeight.Fields("LanguageCode").Value = Security.LanguageCode Then
                CmWeight.Items.Add(DsWeight.Fields("Description").Value)
            End If
            DsWeight.MoveNext()
        Loop

        DsTimes.MoveFirst()
        Do While Not DsTimes.EOF
            If DsTimes.Fields("LanguageCode").Value = Security.LanguageCode Then
                CmTimes.Items.Add(DsTimes.Fields("Description").Value)
            End If
            DsTimes.MoveNext()
        Loop

        DsRep.MoveFirst()
        Do While Not DsRep.EOF
            If Not DsRep.Fields("Code").Value = 0 And DsRep.Fields("LanguageCode").Value = Security.LanguageCode Then
                CmRepetitions.Items.Add(DsRep.Fields("Description").Value)
            End If
            DsRep.MoveNext()
        Loop

        PopulateCombos = True

    End Function

    ''' <summary>
    ''' Ticking enables the inputs. Unticking disables them and clears the combo to index -1. The
    ''' number is left as it is, but SaveExercise writes zeros for any group that is unticked.
    ''' </summary>
    Private Sub CBHold_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As EventArgs) Handles CBHold.CheckedChanged
        If CBHold.Checked = True Then
            EnHold.Enabled = True
            CmHold.Enabled = True
        Else
            EnHold.Enabled = False
            CmHold.Enabled = False
            CmHold.SelectedIndex = -1
        End If
    End Sub

    Private Sub CBRate_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As EventArgs) Handles CBRate.CheckedChanged
        If CBRate.Checked = True Then
            EnRate1.Enabled = True
            EnRate2.Enabled = True
            CmRate.Enabled = True
        Else
            EnRate1.Enabled = False
            CmRate.Enabled = False
            EnRate2.Enabled = False
            CmRate.SelectedIndex = -1
        End If
    End Sub

    Private Sub CBRest_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As EventArgs) Handles CBRest.CheckedChanged
        If CBRest.Checked = True Then
            EnRest.Enabled = True
            CmRest.Enabled = True
        Else
            EnRest.Enabled = False
            CmRest.Enabled = False
            CmRest.SelectedIndex = -1
        End If
    End Sub

    ''' <summary>
    ''' Any state other than Unchecked, including Indeterminate, enables the inputs. Unticking
    ''' clears the unit selection but keeps the EnUse text.
    ''' </summary>
    Private Sub CBUse_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As EventArgs) Handles CBUse.CheckedChanged
        Select Case CBUse.CheckState
            Case Is <> System.Windows.Forms.CheckState.Unchecked
                CmWeight.Enabled = True
                EnUse.Enabled = True
            Case Else
                CmWeight.Enabled = False
                EnUse.Enabled = False
                CmWeight.SelectedIndex = -1
        End Select
    End Sub
End Class
