''' <summary>
''' Collects a price and a positive session or class count in a dialog. The caller sets Price,
''' Sessions and ItemType before showing it, and a Sessions value above zero opens it in edit mode
''' with those values filled in. On OK, the entered values are written back. Any other close resets
''' Sessions to zero, so the caller reads Sessions above zero as confirmed.
''' </summary>
Public Class FmAddPrice
    Public Price As Double
    ''' <summary>
    ''' Sessions serves as both input and result: above zero on entry means editing, and zero after
    ''' closing means cancelled.
    ''' </summary>
    Public Sessions As Short = 0
    Public ItemType As String = ""
    Private Confirmed As Boolean = False
    Private Sub PBOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PBOk.Click
        If Not IsNumber(CStr(EnPrice.Value)) Then
            MsgBox("A valid price must be entered.", MsgBoxStyle.OkOnly, Security.Title)
        ElseIf Not IsNumber(EnNumber.Text) Then
            MsgBox("A valid number of Sessions/Classes must be entered.", MsgBoxStyle.OkOnly, Security.Title)
        ElseIf CInt(EnNumber.Text) <= 0 Then
            MsgBox("A valid number of Sessions/Classes must be entered.", MsgBoxStyle.OkOnly, Security.Title)
        Else
            Price = Convert.ToDouble(EnPrice.Value)
            Sessions = CShort(CInt(EnNumber.Text))
            Confirmed = True
            Me.Close()
        End If
    End Sub

    Private Sub FmAddPrice_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Any close not reached through a valid OK, such as the window's close box, clears
        ' Sessions so the caller sees a cancel.
        If Not e.Cancel AndAlso Not Confirmed Then
            Sessions = 0
        End If
    End Sub

    Private Sub FmAddPrice_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If Sessions > 0 Then
            Me.Text = "Edit Price Information"
            EnPrice.Value = CDec(Price)
            EnNumber.Text = Sessions.ToString
        End If
        ' ItemType "C" or "S" picks the label wording, and any other value, including the empty
        ' default, gets the generic label.
        If ItemType = "C" Then
            LNumber.Text = "Number of Classes:"
        ElseIf ItemType = "S" Then
            LNumber.Text = "Number of Sessions:"
        Else
            LNumber.Text = "Number of Items:"
        End If
    End Sub

    Private Sub PBHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PBHelp.Click
        Help.ShowHelp(Me, HelpPath, "html\managementMakerhelp copy\admin_adminsetup_products.html#add")
    End Sub
End Class
