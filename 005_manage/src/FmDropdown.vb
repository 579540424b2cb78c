''' <summary>
''' Lets the user pick one client or one item from a dropdown and returns its id. The caller sets
''' FormType ("C" or "I") and TextHolder first. Load fills the list from all clients or from Items.
''' OK stores the chosen id in AnswerId and clears CancelFlag. Any other way of closing the form
''' leaves CancelFlag True, so the caller should check it before reading AnswerId.
''' </summary>
Public Class FmDropdown
    Public CancelFlag As Boolean = True
    Public FormType As String = "C"
    Public TextHolder As String = ""
    Public AnswerId As Long

    Private C As CClient
    Private I As CItem

    Private Sub FmDropdown_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim Clients As CClients
        If (FormType = "C") Then
            Clients = New CClients
            LCaption.Text = "Choose Client Name:"
            LText.Text = TextHolder
            Clients.GetAllClients()
            For Each C In Clients
                CmDropDown.Items.Add(C)
            Next
        ElseIf (FormType = "I") Then
            LCaption.Text = "Choose Item Name:"
            LText.Text = TextHolder
            For Each I In Items
                CmDropDown.Items.Add(I)
            Next
        Else
            MsgBox("FormType not found.", , Security.Title)
        End If
    End Sub

    Private Sub PBOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PBOk.Click
        ' With nothing selected, OK does nothing and the form stays open.
        If (CmDropDown.SelectedIndex = -1) Then
            Exit Sub
        End If
        If (FormType = "C") Then
            C = CmDropDown.SelectedItem
            AnswerId = C.ClientId
        ElseIf (FormType = "I") Then
            I = CmDropDown.SelectedItem
            AnswerId = I.ItemId
        End If
        CancelFlag = False
        Me.Close()
    End Sub
End Class
