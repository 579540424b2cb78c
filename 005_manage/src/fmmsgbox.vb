''' <summary>
''' Shows a question with three caller-captioned buttons. The caller sets Question, Title and
''' Button1–3 before showing the form, then reads Result, which holds the caption of the button
''' pressed.
''' </summary>
Public Class FmMsgBox
    Public Button1 As String
    Public Button2 As String
    Public Button3 As String
    Public Question As String
    Public Title As String
    ''' <summary>
    ''' This initializer runs while Button3 is still unset, so Load assigns the default again.
    ''' </summary>
    Public Result As String = Button3

    Private Sub PB1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PB1.Click
        Result = Button1
        Me.Close()
    End Sub

    Private Sub PB2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PB2.Click
        Result = Button2
        Me.Close()
    End Sub

    ''' <summary>
    ''' Leaves Result at the Button3 caption set in Load, the same outcome as closing the window any
    ''' other way.
    ''' </summary>
    Private Sub PB3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PB3.Click
        Me.Close()
    End Sub

    Private Sub FmMsgBox_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Result = Button3
        LMsg.Text = Question
        PB1.Text = Button1
        PB2.Text = Button2
        PB3.Text = Button3
        Me.Text = Title
    End Sub
End Class
