' Fills the setting combo boxes from recordsets filtered to the user's language, then either
' titles the form for a new exercise or loads the existing one. After that it clears the change
' flag and attaches handlers. Each check box, name field, combo box and numeric box routes to
' CB_CheckedChanged, so later edits mark the form as changed.
Partial Friend Class FmEditExercise
    Inherits System.Windows.Forms.Form

    Private Sub FmEditExercise_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load

        PopulateCombos()

        If ExerciseCounter = 0 Then
            Me.Text = "Add New Exercise"
        Else
            GetExercise()
        End If


        ' Cleared after loading and before any handler is attached, so values set while loading
        ' never count as a user change.
        Changed = False

        ' Each child of these groups is cast to CheckBox, so any other control placed in a group
        ' would raise an InvalidCastException at load.
        For Each Ctl As CheckBox In GBodyArea.Controls
            AddHandler Ctl.CheckedChanged, AddressOf CB_CheckedChanged
        Next

        For Each Ctl As CheckBox In GExerciseType.Controls
            AddHandler Ctl.CheckedChanged, AddressOf CB_CheckedChanged
        Next


        For Each Ctl As CheckBox In GRapid.Controls
            AddHandler Ctl.CheckedChanged, AddressOf CB_CheckedChanged
        Next

        ' The settings' boxes enable their fields; they, the names and the settings mark a change.
        AddHandler CBUse.CheckedChanged, AddressOf CBUse_CheckedChanged
        AddHandler CBRest.CheckedChanged, AddressOf CBRest_CheckedChanged
        AddHandler CBHold.CheckedChanged, AddressOf CBHold_CheckedChanged
        AddHandler CBRate.CheckedChanged, AddressOf CBRate_CheckedChanged
        ' These four boxes get both their own enabling handler and the shared change handler, so
        ' one toggle runs two handlers.
        For Each Ctl As CheckBox In New CheckBox() {CBUse, CBRest, CBHold, CBRate}
            AddHandler Ctl.CheckedChanged, AddressOf CB_CheckedChanged
        Next
        For Each Ctl As Control In New Control() {EnName, EnCName, EnUse, CmWeight, CmRest, CmHold, CmRate, CmRepetitions, CmTimes}
            AddHandler Ctl.TextChanged, AddressOf CB_CheckedChanged
        Next
        For Each Ctl As NumericUpDown In New NumericUpDown() {EnSets, EnRepetitions, EnRest, EnHold, EnRate1, EnRate2}
            AddHandler Ctl.ValueChanged, AddressOf CB_CheckedChanged
        Next

    End Sub

    Public Function PopulateCombos() As Boolean


        ' Each recordset is read from its first row, and only rows whose LanguageCode matches the
        ' user's are added. One time description fills three combos.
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
            ' Rows with Code 0 are skipped here and for repetitions.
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

        ' No failure path returns False, so this is always True.
        Return True
    End Function

End Class
