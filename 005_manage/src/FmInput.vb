''' <summary>
''' A dialog that edits up to three text values for a phone, email or doctor entry. The caller sets
''' Val1 to Val3 and ScreenType before showing it; Load copies the values into the boxes and
''' relabels the form for that type. OK passes the boxes through ValidScreen and copies them back
''' into Val1 to Val3 only if they pass. Cancel clears all three values, and first asks for
''' confirmation if any box was edited.
''' </summary>
Public Class FmInput
    Public Val1 As String = ""
    Public Val2 As String = ""
    Public Val3 As String = ""
    Public ScreenType As String
    ''' <summary>
    ''' Set by any box's TextChanged handler. Load clears it last because filling the boxes from
    ''' Val1 to Val3 raises TextChanged.
    ''' </summary>
    Dim Changed As Boolean
    Private Sub FmInput_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        EnVal1.Text = Val1
        EnVal2.Text = Val2
        EnVal3.Text = Val3
        ' Any other ScreenType keeps the designer labels and all three boxes visible.
        If ScreenType = "P" Then
            'initialize screen for phone
            Me.Text = "Please Enter Phone Information:"
            EnVal3.Visible = False
            LVal3.Visible = False
            LVal1.Text = "Phone Number:"
            LVal2.Text = "Description:"
        ElseIf ScreenType = "E" Then
            'initialize screen for Email
            Me.Text = "Please Enter Email Information:"
            EnVal3.Visible = False
            LVal3.Visible = False
            LVal1.Text = "Email Address:"
            LVal2.Text = "Description:"
        ElseIf ScreenType = "D" Then
            'initialize for doctor
            Me.Text = "Please Enter Doctor Information:"
            LVal1.Text = "Phone Number:"
            LVal2.Text = "Doctor's Name:"
            LVal3.Text = "Description:"
        End If

        Changed = False
    End Sub

    Private Sub EnVal1_TextChanged(sender As Object, e As EventArgs) Handles EnVal1.TextChanged
        Changed = True
    End Sub
    Private Sub EnVal2_TextChanged(sender As Object, e As EventArgs) Handles EnVal2.TextChanged
        Changed = True
    End Sub
    Private Sub EnVal3_TextChanged(sender As Object, e As EventArgs) Handles EnVal3.TextChanged
        Changed = True
    End Sub
    Private Sub PBCancel_Click(sender As Object, e As EventArgs) Handles PBCancel.Click
        ' Yes discards and closes, Cancel returns to the form, and No saves through the OK path.
        If Changed Then
            Dim Answer As MsgBoxResult = MsgBox("Do you wish to exit without saving?", MsgBoxStyle.YesNoCancel, Security.Title)
            Me.DialogResult = System.Windows.Forms.DialogResult.None
            If Answer = vbYes Then
                Val1 = ""
                Val2 = ""
                Val3 = ""
                Me.Close()
            ElseIf Answer = MsgBoxResult.Cancel Then
                Exit Sub
            Else
                'they chose to save and cancel
                PBOk_Click(Me, Nothing)
            End If
        Else
            ' With no edits, the caller gets empty strings back, just as with a discard.
            Val1 = ""
            Val2 = ""
            Val3 = ""
            Me.Close()
        End If

    End Sub
    Private Sub PBOk_Click(sender As Object, e As EventArgs) Handles PBOk.Click
        ' The values are only updated when validation passes. Otherwise the form stays open.
        If ValidScreen() Then
            Val1 = EnVal1.Text
            Val2 = EnVal2.Text
            Val3 = EnVal3.Text
            Me.Close()
        End If

    End Sub
    Function ValidScreen() As Boolean
        'validate data  make sure data is made safe by stripping quotes
        Dim Temp As String
        ' The stripped text is written back into the boxes, so it stays visible even if a check
        ' below fails. These writes also raise TextChanged, which sets Changed.
        EnVal1.Text = DeQuote(EnVal1.Text, False)
        EnVal2.Text = DeQuote(EnVal2.Text, False)
        EnVal3.Text = DeQuote(EnVal3.Text, False)

        If ScreenType = "P" Then
            Temp = EnVal1.Text
            ' The phone check rejects only an empty string and does no format check.
            If Temp = "" Then
                MsgBox("Invalid Phone Number.", MsgBoxStyle.OkOnly, Security.Title)
                EnVal1.Focus()
                Return False
            Else
                EnVal1.Text = Temp
            End If


            ' Trimming first means a description of only spaces, such as "  ", has length 0 and is
            ' rejected.
            If Len(Trim(EnVal2.Text)) < 1 Then
                MsgBox("Description is required.", MsgBoxStyle.OkOnly, Security.Title)
                EnVal2.Focus()
                Return False
            End If

        ElseIf ScreenType = "E" Then


            ' ValidEmail alone decides whether the address format is acceptable.
            If Not ValidEmail(EnVal1.Text) Then
                MsgBox("Invalid Email Address.", MsgBoxStyle.OkOnly, Security.Title)
                EnVal1.Focus()
                Return False
            End If

            If Len(Trim(EnVal2.Text)) < 1 Then
                MsgBox("A Description is required.", MsgBoxStyle.OkOnly, Security.Title)
                EnVal2.Focus()
                Return False
            End If
        ElseIf ScreenType = "D" Then
            Temp = EnVal1.Text
            If Temp = "" Then
                MsgBox("Invalid Phone Number.", MsgBoxStyle.OkOnly, Security.Title)
                EnVal1.Focus()
                Return False
            Else
                EnVal1.Text = Temp
            End If
            If Len(Trim(EnVal2.Text)) < 1 Then
                MsgBox("Doctor Name is required.", MsgBoxStyle.OkOnly, Security.Title)
                EnVal2.Focus()
                Return False
            End If

            ' Only the doctor screen requires the third box.
            If Len(Trim(EnVal3.Text)) < 1 Then
                MsgBox("Description is required.", MsgBoxStyle.OkOnly, Security.Title)
                EnVal3.Focus()
                Return False
            End If
        End If
        ' A ScreenType other than P, E or D reaches here without any checks.
        Return True
    End Function


End Class
