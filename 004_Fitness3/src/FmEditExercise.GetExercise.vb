Partial Friend Class FmEditExercise
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Loads the exercise named by ExerciseCounter and ExerciseCode: names and flags from Exercise
    ''' (each check box's Tag is its column), settings from the language 0 Exercise_Text row, and
    ''' the sequence 0 picture. Stored codes are shown by their list descriptions.
    ''' </summary>
    Public Function GetExercise() As Boolean
        Dim T As DataTable
        Dim R As DataRow

        Me.Text = "Edit Exercise"
        ' The code comes before the counter: code "E" and counter 42 show "E42".
        LExerciseNumber.Text = ExerciseCode & CStr(ExerciseCounter)
        T = DBTable("Select * from Exercise where Exercise_Counter = ? and Exercise_Code = ?", ExerciseCounter, ExerciseCode)
        ' With no Exercise row the fields are left as they were and False is returned, though the
        ' form title has already changed. FmEditExercise_Load does not test the result.
        If T.Rows.Count = 0 Then Return False
        R = T.Rows(0)
        EnName.Text = IIf(IsDBNull(R("Exercise_Description")), "", R("Exercise_Description"))
        EnCName.Text = IIf(IsDBNull(R("CommonName")), "", R("CommonName"))
        For Each G As GroupBox In New GroupBox() {GBodyArea, GExerciseType, GRapid}
            For Each C As CheckBox In G.Controls
                ' Each Tag names a column of the row. AndAlso keeps CBool away from a null, which
                ' leaves the box unchecked.
                C.Checked = Not IsDBNull(R(C.Tag)) AndAlso CBool(R(C.Tag))
            Next
        Next

        T = DBTable("Select * from Exercise_Text where Exercise_Counter = ? and Exercise_Code = ? and Language_Code = 0", ExerciseCounter, ExerciseCode)
        If T.Rows.Count > 0 Then
            R = T.Rows(0)
            ' Num turns a null into 0. A value outside the control's Minimum and Maximum makes the
            ' NumericUpDown throw.
            EnSets.Value = Num(R("Sets"))
            EnRepetitions.Value = Num(R("Repetitions"))
            CmRepetitions.Text = ListText(DsRep, R("Repetition_Code"))
            CmTimes.Text = ListText(DsTimes, R("Times_Code"))
            ' A code of 0 marks a setting as unused. The amount and unit are read only when the
            ' code is not 0, and Weight loads only its unit here.
            CBUse.Checked = Num(R("Weight_Code")) <> 0
            If CBUse.Checked Then CmWeight.Text = ListText(DsWeight, R("Weight_Code"))
            CBRest.Checked = Num(R("Rest_Code")) <> 0
            If CBRest.Checked Then
                EnRest.Value = Num(R("Rest"))
                CmRest.Text = ListText(DsTime, R("Rest_Code"))
            End If
            CBHold.Checked = Num(R("Hold_Code")) <> 0
            If CBHold.Checked Then
                EnHold.Value = Num(R("Hold"))
                CmHold.Text = ListText(DsTime, R("Hold_Code"))
            End If
            CBRate.Checked = Num(R("Rate_Code")) <> 0
            If CBRate.Checked Then
                EnRate1.Value = Num(R("Rate"))
                EnRate2.Value = Num(R("Rate2"))
                CmRate.Text = ListText(DsTime, R("Rate_Code"))
            End If
            ' The boxes' handlers are joined after loading: the checked ones' fields are enabled here.
            CBUse_CheckedChanged(CBUse, EventArgs.Empty)
            ' These calls also disable the fields of unchecked boxes. Without a text row none of
            ' them run, and the enabled state stays as it was.
            CBRest_CheckedChanged(CBRest, EventArgs.Empty)
            CBHold_CheckedChanged(CBHold, EventArgs.Empty)
            CBRate_CheckedChanged(CBRate, EventArgs.Empty)
        End If

        T = DBTable("Select Picture, Alignment from Picture where Exercise_Counter = ? and Exercise_Code = ? and Picture_Seq = 0", ExerciseCounter, ExerciseCode)
        ' The picture is loaded only when its name is not null. The file is PicPath plus the
        ' upper-cased name plus ".cmp", and ImPic is shown or hidden by what LoadPic returns.
        If T.Rows.Count > 0 AndAlso Not IsDBNull(T.Rows(0)("Picture")) Then
            ImPic.Visible = LoadPic(ImPic, PicPath & UCase(T.Rows(0)("Picture")) & ".cmp")
        End If
        ' This returns True whenever the Exercise row exists, even with no text or picture row.
        Return True
    End Function

    ' A null number reads as 0.
    Private Function Num(ByVal V As Object) As Decimal
        ' CDec throws on a value that is not a number.
        If IsDBNull(V) Then Return 0
        Return CDec(V)
    End Function

    ' The description of Code in the list for the user's language, or "" when there is none.
    Private Function ListText(ByVal Ds As CADORecordset, ByVal Code As Object) As String
        If IsDBNull(Code) Then Return ""
        ' Each search restarts at the first row and leaves the recordset at the match or at EOF.
        ' PopulateCombos and SaveExercise rewind before reading it again.
        Ds.MoveFirst()
        Do While Not Ds.EOF
            ' A row must match both the code and the user's language, and the first such row wins.
            If Ds.Fields("Code").Value = Code And Ds.Fields("LanguageCode").Value = Security.LanguageCode Then Return Ds.Fields("Description").Value
            Ds.MoveNext()
        Loop
        Return ""
    End Function

    Private Sub CB_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' This handler is attached in FmEditExercise_Load only after Changed is reset, so loading
        ' never sets the flag.
        Changed = True
    End Sub

    ' Each settings box enables the fields it governs.
    Private Sub CBUse_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        EnUse.Enabled = CBUse.Checked
        CmWeight.Enabled = CBUse.Checked
    End Sub

    Private Sub CBRest_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        EnRest.Enabled = CBRest.Checked
        CmRest.Enabled = CBRest.Checked
    End Sub

    Private Sub CBHold_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        EnHold.Enabled = CBHold.Checked
        CmHold.Enabled = CBHold.Checked
    End Sub

    Private Sub CBRate_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        EnRate1.Enabled = CBRate.Checked
        EnRate2.Enabled = CBRate.Checked
        CmRate.Enabled = CBRate.Checked
    End Sub

End Class
