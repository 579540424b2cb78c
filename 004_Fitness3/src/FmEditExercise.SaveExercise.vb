' Saves the exercise being edited to the database, either adding a new exercise or updating the
' existing one, and chooses between them by whether ExerciseCode is empty. A new exercise gets the
' next counter for its code letter, then one row each in Exercise, Exercise_Text and Picture. An
' existing exercise gets its Exercise row and its language-0 Exercise_Text row updated. Both
' branches run their statements inside one OleDb transaction on DB through DC.Execute. Each coded
' value is found by walking a recordset until its Description equals the matching combo box text.
#Region "Imports"
Imports System.Data.OleDb
#End Region

Partial Friend Class FmEditExercise
    Inherits System.Windows.Forms.Form
#Region "Fields"

#End Region
#Region "Methods"
    ''' <summary>
    ''' Returns True whenever it completes; any failure rolls back and rethrows instead of returning
    ''' False, so callers see an exception rather than a False result.
    ''' </summary>
    Function SaveExercise() As Boolean
        #Region "Dim"
        Dim C As CheckBox
        Dim RsTmp As New CADORecordset
        Dim Ex As String
        ' Starts as Nothing so the Catch and Finally blocks can tell whether a transaction was
        ' ever begun.
        Dim TransWorkFlo As OleDbTransaction = Nothing
        #End Region
        Try
            ' An empty code marks an exercise that has not been saved yet, so this branch builds a
            ' new key and inserts the rows.
            If ExerciseCode = "" Then
                ' Counters are numbered separately for each code letter: "E" when the Master
                ' registry setting reads "True", otherwise "U".
                Ex = "Select Max(Exercise_Counter) from Exercise where Exercise_Code = '" & IIf(GetReg("Master", "False") = "True", "E", "U") & "'"
                RsTmp.Open(Ex, DB)
                ' A null maximum means no exercise with this code letter exists yet, so numbering
                ' starts at 1; a stored maximum of 41 gives 42.
                If IsDBNull(RsTmp.Fields(0).Value) Then
                    ExerciseCounter = 1
                Else
                    ExerciseCounter = RsTmp.Fields(0).Value + 1
                End If
                ' Uses the same Master test as the query, so the new key pairs the counter with
                ' the letter it was counted under.
                ExerciseCode = IIf(GetReg("Master", "False") = "True", "E", "U")
                RsTmp.Close()
                Ex = "Insert into Exercise (Exercise_Counter, Exercise_Code, Exercise_Description, "
                Ex = Ex & "CommonName, Update_Date, Delete_Flag, "
                ' Each checked box adds the column name held in its Tag, and unchecked boxes are
                ' left out of the column list entirely.
                For Each C In Me.GBodyArea.Controls
                    If C.Checked Then
                        Ex = Ex + (C.Tag & ", ")
                    End If
                Next C
                For Each C In Me.GExerciseType.Controls
                    If C.Checked Then
                        Ex = Ex + (C.Tag & ", ")
                    End If
                Next C
                For Each C In Me.GRapid.Controls
                    If C.Checked Then
                        Ex = Ex + (C.Tag & ", ")
                    End If
                Next C
                ' Module15 and Module0 are always inserted as True, and Office_Code as 'MASTER'.
                Ex = Ex & "Module15, Module0, Office_Code) Values (" & ExerciseCounter.ToString & ", '" & ExerciseCode
                ' Doubling single quotes keeps the text inside its SQL string literal, and the
                ' #...# date uses the invariant culture so it is always written month first.
                Ex = Ex & "', '" & Replace(Trim(EnName.Text), "'", "''") & "', '" & Replace(Trim(EnCName.Text), "'", "''") & "', #" & Now.ToString("MM/dd/yyyy HH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "#, "
                Ex = Ex & "False, "
                ' Walks the same three groups in the same order as the column list, so each "True"
                ' lines up with the Tag column added for that box.
                For Each C In GBodyArea.Controls
                    If C.Checked Then
                        Ex += "True, "
                    End If
                Next C
                For Each C In GExerciseType.Controls
                    If C.Checked Then
                        Ex += "True, "
                    End If
                Next C
                For Each C In GRapid.Controls
                    If C.Checked Then
                        Ex += "True, "
                    End If
                Next C
                Ex += "True, True, 'MASTER')"
                ' The transaction begins only after the counter is chosen, and all three inserts
                ' share it so they are committed or rolled back together.
                TransWorkFlo = DB.BeginTransaction
                DC.Execute(Ex, TransWorkFlo)
                ' The new text row is for language 0 and holds '<No Text>' as its description.
                Ex = "Insert Into Exercise_Text (Exercise_Counter, Exercise_Code, Language_Code, "
                Ex = Ex + "Exercise_Text, Sets, Repetitions, "
                Ex = Ex + "Repetition_Code, Times_Code, Weight, Weight_Code, Rest, Rest_Code, "
                Ex = Ex + "Hold, Hold_Code, Rate, Rate2, Rate_Code, "
                Ex = Ex + "Update_Date, Repetitions_Flag) VALUES ("
                Ex = Ex + ExerciseCounter.ToString & ", '" & ExerciseCode & "', 0, '<No Text>', "
                Ex = Ex + EnSets.Value.ToString & ", " & EnRepetitions.Value.ToString & ", "
                ' Rewinds first, then advances until the Description matches the combo text. The
                ' loop relies on that text being present in the recordset, and the matched row's
                ' Code is what gets stored.
                DsRep.MoveFirst()
                While CmRepetitions.Text <> DsRep.Fields("Description").Value
                    DsRep.MoveNext()
                End While
                Ex = Ex & DsRep.Fields("Code").Value & ", "
                DsTimes.MoveFirst()
                While Trim(CmTimes.Text) <> DsTimes.Fields("Description").Value
                    DsTimes.MoveNext()
                End While
                ' The literal 0 fills the Weight column, which the insert always sets to zero,
                ' before Weight_Code.
                Ex = Ex & DsTimes.Fields("Code").Value & ", 0, "
                ' When the weight box is off, Weight_Code is 0, matching how the other optional
                ' settings store zeros.
                If Not CBUse.Checked Then
                    Ex += "0, "
                Else
                    DsWeight.MoveFirst()
                    While CmWeight.Text <> DsWeight.Fields("Description").Value
                        DsWeight.MoveNext()
                    End While
                    Ex = Ex & DsWeight.Fields("Code").Value & ", "
                End If
                ' An unchecked rest stores both the amount and its time code as 0.
                If Not CBRest.Checked Then
                    Ex += "0, 0, "
                Else
                    ' DsTime serves rest, hold and rate, so each lookup rewinds it with MoveFirst,
                    ' because the previous search left the cursor elsewhere.
                    DsTime.MoveFirst()
                    While CmRest.Text <> DsTime.Fields("Description").Value
                        DsTime.MoveNext()
                    End While
                    Ex = Ex & EnRest.Value.ToString & ", " & DsTime.Fields("Code").Value & ", "
                End If
                If Not CBHold.Checked Then
                    Ex += "0, 0, "
                Else
                    DsTime.MoveFirst()
                    While CmHold.Text <> DsTime.Fields("Description").Value
                        DsTime.MoveNext()
                    End While
                    Ex = Ex & EnHold.Value.ToString & ", " & DsTime.Fields("Code").Value & ", "
                End If
                ' The three zeros cover Rate, Rate2 and Rate_Code.
                If Not CBRate.Checked Then
                    Ex += "0, 0, 0, "
                Else
                    Ex += EnRate1.Value.ToString & ", " & EnRate2.Value.ToString & ", "
                    DsTime.MoveFirst()
                    While CmRate.Text <> DsTime.Fields("Description").Value
                        DsTime.MoveNext()
                    End While
                    Ex = Ex & CStr(DsTime.Fields("Code").Value) & ", "
                End If
                ' The last value sets Repetitions_Flag to 0 for the new row.
                Ex += "'" & Now.ToString("MM/dd/yyyy HH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "', 0)"
                DC.Execute(Ex, TransWorkFlo)
                ' The new exercise gets a picture row with 'Blank' in Picture and OldPicture and
                ' 'S' as the alignment.
                Ex = "Insert Into Picture (Exercise_Counter, Exercise_Code, Update_Date, Picture, "
                Ex += "Alignment, OldPicture) Values (" & ExerciseCounter.ToString & ", '"
                Ex += ExerciseCode.ToString & "', #" & Now.ToString("MM/dd/yyyy HH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "#, 'Blank', 'S', 'Blank')"
                DC.Execute(Ex, TransWorkFlo)

                ' Committed only after all three inserts have succeeded.
                TransWorkFlo.Commit()
            Else
                ' For an existing exercise, every box in the three groups is written as True or
                ' False, so unchecking a box clears a value that was saved before.
                Ex = "Update Exercise Set Exercise_Description = '" + Replace(Trim(EnName.Text), "'", "''") & "', "
                Ex = Ex + "CommonName = '" & Replace(Trim(EnCName.Text), "'", "''") & "', "
                For Each C In Me.GBodyArea.Controls
                    Ex = Ex + (C.Tag & " = " & IIf(C.Checked, "True", "False") & ", ")
                Next C
                For Each C In Me.GExerciseType.Controls
                    Ex = Ex + (C.Tag & " = " & IIf(C.Checked, "True", "False") & ", ")
                Next C
                For Each C In Me.GRapid.Controls()
                    Ex = Ex + (C.Tag & " = " & IIf(C.Checked, "True", "False") & ", ")
                Next C
                ' The Exercise row is located by its key pair of counter and code.
                Ex = Ex & "Update_Date = #" & Now.ToString("MM/dd/yyyy HH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "# where Exercise_Counter = " & ExerciseCounter.ToString
                Ex = Ex & " and Exercise_Code = '" & ExerciseCode & "'"
                TransWorkFlo = DB.BeginTransaction()
                DC.Execute(Ex, TransWorkFlo)
                ' Updates only the language-0 text row, the one the insert branch creates.
                Ex = "Update Exercise_Text Set Sets = " & EnSets.Value.ToString & ", Repetitions = " & EnRepetitions.Value.ToString & ", Repetition_Code = "
                DsRep.MoveFirst()
                While CmRepetitions.Text <> DsRep.Fields("Description").Value
                    DsRep.MoveNext()
                End While
                Ex = Ex & CStr(DsRep.Fields("Code").Value) & ", Times_Code = "
                DsTimes.MoveFirst()
                While Trim(CmTimes.Text) <> DsTimes.Fields("Description").Value
                    DsTimes.MoveNext()
                End While
                Ex += CStr(DsTimes.Fields("Code").Value)
                ' When a box is unchecked, the update sets the stored code and amount to 0,
                ' as the insert does.
                If CBUse.Checked Then
                    DsWeight.MoveFirst()
                    While CmWeight.Text <> DsWeight.Fields("Description").Value
                        DsWeight.MoveNext()
                    End While
                    Ex = Ex & ", Weight_Code = " & CStr(DsWeight.Fields("Code").Value)
                Else
                    Ex = Ex & ", Weight_Code = 0"
                End If
                If CBRest.Checked Then
                    DsTime.MoveFirst()
                    While CmRest.Text <> DsTime.Fields("Description").Value
                        DsTime.MoveNext()
                    End While
                    ' The update writes the trimmed text of the amount controls, while the insert
                    ' uses their Value property.
                    Ex = Ex + (", Rest = " & Trim(EnRest.Text) & ", Rest_Code = " & DsTime.Fields("Code").Value)
                Else
                    Ex = Ex & ", Rest = 0, Rest_Code = 0"
                End If
                If CBHold.Checked Then
                    DsTime.MoveFirst()
                    While CmHold.Text <> DsTime.Fields("Description").Value
                        DsTime.MoveNext()
                    End While
                    Ex = Ex + (", Hold = " & Trim(EnHold.Text) & ", Hold_Code = " & DsTime.Fields("Code").Value)
                Else
                    Ex = Ex & ", Hold = 0, Hold_Code = 0"
                End If
                If CBRate.Checked Then
                    Ex = Ex & ", Rate = " & Trim(EnRate1.Text) & ", Rate2 = " & Trim(EnRate2.Text) & ", "
                    DsTime.MoveFirst()
                    While CmRate.Text <> DsTime.Fields("Description").Value
                        DsTime.MoveNext()
                    End While
                    Ex = Ex & "Rate_Code = " & CStr(DsTime.Fields("Code").Value)
                Else
                    Ex = Ex & ", Rate = 0, Rate2 = 0, Rate_Code = 0"
                End If
                ' The WHERE clause repeats the key pair and limits the update to Language_Code 0.
                Ex = Ex & ", Update_Date = #" & Now.ToString("MM/dd/yyyy HH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "# where Exercise_Counter = " & ExerciseCounter.ToString
                Ex = Ex & " and Exercise_Code = '" & ExerciseCode & "' and "
                Ex = Ex + "Language_Code = 0"
                DC.Execute(Ex, TransWorkFlo)
                TransWorkFlo.Commit()
            End If
        Catch
            ' Undoes any statement already executed, then rethrows the original exception
            ' unchanged to the caller.
            If TransWorkFlo IsNot Nothing Then TransWorkFlo.Rollback()
            Throw
        Finally
            ' Disposes the transaction on both the success and failure paths.
            If TransWorkFlo IsNot Nothing Then TransWorkFlo.Dispose()
        End Try
        ' Cleared only after a successful save, because an exception skips this line and leaves
        ' the unsaved-changes state as it was.
        Changed = False
        Return True
    End Function
#End Region
End Class
