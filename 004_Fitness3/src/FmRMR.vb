''' <summary>
''' Lets the user pick how a client's resting metabolic rate is calculated and saves that choice in
''' the client's Client row as a one-letter code. On load it reads the stored code, or GetReg("RMR",
''' "M") when none is saved, and checks the matching option. Done validates the entry, writes the
''' code back and closes the form. Client must be set before the form loads.
''' </summary>
Public Class FmRMR
    Public Client As CClient
    Private Sub FmRMR_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim RS As New CADORecordset
        Dim SQL, Temp As String

        SQL = "Select RMR, RMRCalories from Client where ClientId = " & Client.ClientId.ToString
        RS.Open(SQL, DB)
        ' A null or empty column means no method has been saved for this client yet.
        If IsDBNull(RS.Fields("RMR").value) OrElse RS.Fields("RMR").value = "" Then
            Temp = GetReg("RMR", "M")
        Else
            Temp = RS.Fields("RMR").value
        End If
        If Temp = "B" Then
            Me.RBBenedict.Checked = True
        ElseIf Temp = "M" Then
            Me.RBMifflin.Checked = True
        ElseIf Temp = "K" Then
            Me.RBKatch.Checked = True
        Else
            ' Any other code, including "C", is shown as Custom with its saved calorie amount.
            Me.RBCustom.Checked = True
            Me.EnCustom.Value = RS.Fields("RMRCalories").value
        End If
        RS.Close()
    End Sub
    Private Sub PBDone_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PBDone.Click
        Dim SQL, Temp As String

        ' A custom amount of zero or above 20000 is rejected, and the form stays open.
        If Me.RBCustom.Checked And (EnCustom.Value = 0 Or EnCustom.Value > 20000) Then
            MsgBox("A valid Custom Calorie amount must be entered.", , Security.Title)
        Else
            If Me.RBBenedict.Checked Then
                Temp = "B"
            ElseIf Me.RBMifflin.Checked Then
                Temp = "M"
            ElseIf Me.RBKatch.Checked Then
                Temp = "K"
            Else
                Temp = "C"
            End If
            SQL = "Update Client Set RMR = '" & Temp & "', "
            If Temp = "C" Then
                SQL += "RMRCalories = " + Str(EnCustom.Value)
                Client.RMRCalories = EnCustom.Value
            Else
                ' Non-custom methods clear RMRCalories so no stale custom amount is kept.
                SQL += "RMRCalories = null "
            End If
            SQL += " where ClientId = " & Client.ClientId.ToString
            DC.Execute(SQL)
            Me.Close()
        End If
    End Sub
    Private Sub PBHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PBHelp.Click
        AppHelp(Me, "Nutrition_Info.htm", "N")
    End Sub
End Class
