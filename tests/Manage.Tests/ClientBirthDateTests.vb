Imports Xunit

' A client's date of birth typed in Add New Client is the date stored.
Public Class ClientBirthDateTests

    <Fact>
    Public Sub TheBirthDateTypedInAddClientIsStored()
        Using M As New ManageEnv, D As New Dialogs
            M.LoggedIn().OpenMain()
            FMain.TBMain.SelectedTab = FMain.TBMain.Tabs(1)
            D.On(Of FmAddClient)(Sub(F)
                                     F.EnName.Text = "Jane Doe" : F.EnClientId.Text = "J100" : F.EnHeight.Text = "66"
                                     F.CmGender.SelectedIndex = 1 : F.CmClientTrainer.SelectedIndex = 0
                                     ' The date is typed as key presses into the DateTimePicker
                                     ' inside CmDOB, after it takes focus, the way the keyboard
                                     ' reaches it.
                                     Dim P = F.CmDOB.Controls.OfType(Of DateTimePicker)().First()
                                     P.Focus()
                                     ' Typed "01/02/1980" must come back as #1/2/1980#, which is 2
                                     ' January 1980 in a VB date literal.
                                     For Each C In "01/02/1980"
                                         Dialogs.Raise(P, "OnKeyPress", New KeyPressEventArgs(C))
                                     Next
                                     F.PBOk.PerformClick()
                                     ' Closing makes sure the modal returns, so the PBAddClient
                                     ' click ends even if OK left the form open.
                                     F.Close()
                                 End Sub)
            FMain.PBAddClient.PerformClick()
            Assert.Empty(M.Messages)
            Assert.Equal(#1/2/1980#, CDate(M.Value("Select DOB from Client where ClientPTId = 'J100'")))
        End Using
    End Sub

End Class
