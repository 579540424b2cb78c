''' <summary>
''' Dialog for editing a question's text and critical flag: the form loads the public fields into
''' its controls, and OK writes the edited values back and closes with DialogResult.OK.
''' </summary>
Public Class FmAddQuestion
    ''' <summary>
    ''' The caller sets these before showing the form; they hold edited values only after an OK
    ''' result.
    ''' </summary>
    Public Description As String = ""
    Public QuestionId As Short = 0
    Public Critical As Boolean = False

    Private Sub FmAddQuestion_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        EnQuestion.Text = Description
        CBCritical.Checked = Critical
    End Sub

    Private Sub PBOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PBOk.Click
        EnQuestion.Text = DeQuote(EnQuestion.Text, False)
        ' Blank or whitespace-only text keeps the dialog open and leaves the fields unchanged.
        If EnQuestion.Text.Trim.Length = 0 Then
            MsgBox("A question must be entered.", , Security.Title)
            Return
        End If
        Description = EnQuestion.Text
        Critical = CBCritical.Checked
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub PBHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PBHelp.Click
        AppHelp(Me, "Add_Edit_Custom_Questions.htm", "B")
    End Sub
End Class
