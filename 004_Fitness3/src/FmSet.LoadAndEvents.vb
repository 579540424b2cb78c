' Loads saved settings into the settings form, tracks whether the user edits them, and saves or
' discards them when the form closes. FmSet_Load reads each value through GetReg, passing a
' setting name and a fallback, and fills the controls. It sets LoadFlag for the whole load so that
' handlers which test it skip their prompts, and it clears Changed at the end. The edit handlers
' set Changed, which PBCancel_Click reads when deciding whether to offer a save. PBOk_Click and
' the Yes answer on cancel both call SaveSettings and close the form only if it returns True.
Option Strict Off
Option Explicit On
Imports Microsoft.VisualBasic
Imports Infragistics.Win.UltraWinTabControl
Partial Friend Class FmSet
	Inherits System.Windows.Forms.Form
	
    ''' <summary>
    ''' These check boxes are declared WithEvents so Handles clauses can bind to them, and
    ''' FmSet_Load sets their state from GetReg.
    ''' </summary>
    Public WithEvents CBNutr As System.Windows.Forms.CheckBox
    Public WithEvents CBUserDatabase As System.Windows.Forms.CheckBox
    Public WithEvents CBElteTo As System.Windows.Forms.CheckBox
    Public WithEvents CBAustralia As System.Windows.Forms.CheckBox
    Public WithEvents CBCanada As System.Windows.Forms.CheckBox
    Public WithEvents CBUSDA As System.Windows.Forms.CheckBox
    Public WithEvents CBGrams As System.Windows.Forms.CheckBox
    Public WithEvents CBUpdate As System.Windows.Forms.CheckBox
    Public WithEvents CBUnitedKingdom As System.Windows.Forms.CheckBox
	
	''' <summary>
	''' This handler does not test LoadFlag, so it also runs when FmSet_Load restores EmailAuth. The
	''' enabled state of the user and password controls then follows the saved value, but only if
	''' that value actually changes the box.
	''' </summary>
	Private Sub CBAuth_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CBAuth.CheckStateChanged
        If CBAuth.Checked = True Then
            LUser.Enabled = True
            EnUser.Enabled = True
            LPassword.Enabled = True
            EnPassword.Enabled = True
        Else
            LUser.Enabled = False
            EnUser.Enabled = False
            LPassword.Enabled = False
            EnPassword.Enabled = False
        End If
	End Sub
	
	''' <summary>
	''' This only shows the restart notice for user clicks. CBBubble_CheckedChanged sets Changed for
	''' the same toggle, and both events fire on one click.
	''' </summary>
	Private Sub CBBubble_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CBBubble.CheckStateChanged
		If LoadFlag = True Then Exit Sub
		
        MsgBox("In order for this change to take place, you must exit the program and restart.", , Security.Title)
	End Sub
	
	''' <summary>
	''' Changed is set before the test, so even a refused attempt marks the form as edited. Clearing
	''' the box is allowed here, but checking it is undone.
	''' </summary>
	Private Sub CBLogin_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CBLogin.CheckStateChanged
		If LoadFlag = True Then Exit Sub
		
		Changed = True
		If CBLogin.Checked = True Then
            MsgBox("To turn on this feature, select the check box on the Login screen.", , Security.Title)
			' Unchecking the box re-enters this handler with Checked False, so that second pass
			' only sets Changed again.
			CBLogin.CheckState = System.Windows.Forms.CheckState.Unchecked
			Exit Sub
		End If
    End Sub

    ''' <summary>
    ''' These TextChanged handlers have no Handles clause, so they run only if they are attached
    ''' with AddHandler.
    ''' </summary>
    Private Sub EnDatabase_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
        Changed = True
    End Sub
    Private Sub EnExe_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
        Changed = True
    End Sub
    Private Sub EnMonths_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
        Changed = True
    End Sub
    Private Sub EnPicture_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
        Changed = True
    End Sub
    Private Sub EnRepetitions_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
        Changed = True
    End Sub
    Private Sub EnRepPercent_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
        Changed = True
    End Sub
    Private Sub EnSets_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
        Changed = True
    End Sub
    Private Sub EnWeightPercent_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
        Changed = True
    End Sub

    ''' <summary>
    ''' A radio change raises CheckedChanged on both the newly checked and the unchecked button.
    ''' During load these handlers also set Changed, which FmSet_Load then resets.
    ''' </summary>
    Private Sub RBRConstant_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles RBRConstant.CheckedChanged
        Changed = True
    End Sub
    Private Sub RBRDecrease_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles RBRDecrease.CheckedChanged
        Changed = True
    End Sub
    Private Sub RBRIncrease_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles RBRIncrease.CheckedChanged
        Changed = True
    End Sub
    Private Sub RBWConstant_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles RBWConstant.CheckedChanged
        Changed = True
    End Sub
    Private Sub RBWDecrease_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles RBWDecrease.CheckedChanged
        Changed = True
    End Sub
    Private Sub RBWIncrease_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles RBWIncrease.CheckedChanged
        Changed = True
    End Sub
    Private Sub CBBubble_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CBBubble.CheckedChanged
        Changed = True
    End Sub

    Private Sub FmSet_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Dim KeyCode As Short = eventArgs.KeyCode
        ' Integer division by &H10000 shifts the modifier bits down, giving Shift 1, Control 2 and
        ' Alt 4. For example, Alt+Z gives KeyData &H40000 Or 90, and dividing yields 4.
        Dim Shift As Short = eventArgs.KeyData \ &H10000


        ' Alt+Z makes tab index 4 visible and selects it.
        If Shift = 4 And (KeyCode = Asc("Z") Or KeyCode = Asc("z")) Then TBSettings.Tabs.Item(4).Visible = True : TBSettings.SelectedTab = TBSettings.Tabs.Item(4)

    End Sub

    Private Sub FmSet_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Dim RSet As New CADORecordset
        Dim Value, S As String

        ' This stays True until the end of the load, so CheckState handlers that test it skip
        ' their prompts while controls are being filled.
        LoadFlag = True
        S = "Password" : Value = ""
        ' Any non-empty saved Password counts as the login feature being on.
        If GetReg(S, Value).Length > 0 Then CBLogin.Checked = True

        ' The network code is read from the MakerNetwork row with WSFlag False and decrypted. If
        ' the result is not numeric, the label shows 1.
        RSet.Open("Select NetworkCode from MakerNetwork where WSFlag = False", DB)
        S = Security.DecryptNetwork(RSet.Fields(0).Value)
        If IsNumber(S) = False Then S = "1"
        LNetworkCopies.Text = "Number of concurrent network licenses: " & S
        RSet.Close()

        ' Here the roles are swapped: Value holds the setting name and S the fallback. "B" selects
        ' Benedict, "M" selects Mifflin, and any other value selects Katch.
        Value = "RMR" : S = "M"
        Select Case GetReg(Value, S)
            Case "B"
                RBBenedict.Checked = True
            Case "M"
                RBMifflin.Checked = True
            Case Else
                RBKatch.Checked = True
        End Select

        S = "Facility" : Value = ""
        EnFacility.Text = GetReg(S, Value)

        S = "Slogan" : Value = ""
        EnSlogan.Text = GetReg(S, Value)


        S = "Address1" : Value = ""
        EnAddress1.Text = GetReg(S, Value)

        S = "Address2" : Value = ""
        EnAddress2.Text = GetReg(S, Value)

        S = "Address3" : Value = ""
        EnAddress3.Text = GetReg(S, Value)

        S = "City" : Value = ""
        EnCity.Text = GetReg(S, Value)

        S = "State" : Value = ""
        EnState.Text = GetReg(S, Value)

        S = "Zip" : Value = ""
        EnZip.Text = GetReg(S, Value)

        S = "Phone" : Value = ""
        EnPhone.Text = GetReg(S, Value)

        S = "Fax" : Value = ""
        EnFax.Text = GetReg(S, Value)

        S = "Website" : Value = ""
        EnWebsite.Text = GetReg(S, Value)

        ' The default percentages are 25, 55 and 20, which add up to 100.
        S = "Fat" : Value = "25"
        EnFat.Text = GetReg(S, Value)

        S = "Carbs" : Value = "55"
        EnCarbs.Text = GetReg(S, Value)

        S = "Protein" : Value = "20"
        EnProtein.Text = GetReg(S, Value)

        S = "Top" : Value = "1"
        EnTop.Text = GetReg(S, Value)

        S = "Left" : Value = "1"
        EnLeft.Text = GetReg(S, Value)

        S = "Right" : Value = "1"
        EnRight.Text = GetReg(S, Value)

        S = "Bottom" : Value = "1"
        EnBottom.Text = GetReg(S, Value)

        ' The database and picture paths come from DBMPath and PicPath, not from GetReg.
        EnDatabase.Text = DBMPath
        EnPicture.Text = PicPath

        S = "EXEPath" : Value = ""
        EnExe.Text = GetReg(S, Value)

        S = "ResultMonths" : Value = "12"
        EnMonths.Text = GetReg(S, Value)

        S = "NutrDecimals" : Value = "1"
        ' CInt raises an exception if the stored value is not numeric, and FmSet_Load has no error
        ' handler.
        EnDecimals.Value = CInt(GetReg(S, Value))

        ' Any stored value other than the exact text "False" checks the box, and the fallback
        ' decides the result when nothing is stored. These lines only ever set Checked to True.
        S = "Grams" : Value = "False"
        If GetReg(S, Value) <> "False" Then CBGrams.Checked = True


        S = "ShowNutr" : Value = "False"
        If GetReg(S, Value) <> "False" Then CBNutr.Checked = True

        S = "USDA" : Value = "True"
        If GetReg(S, Value) <> "False" Then CBUSDA.Checked = True

        S = "Canada" : Value = "False"
        If GetReg(S, Value) <> "False" Then CBCanada.Checked = True

        S = "Australia" : Value = "False"
        If GetReg(S, Value) <> "False" Then CBAustralia.Checked = True

        S = "ElteTo" : Value = "True"
        If GetReg(S, Value) <> "False" Then CBElteTo.Checked = True

        S = "UnitedKingdom" : Value = "False"
        If GetReg(S, Value) <> "False" Then CBUnitedKingdom.Checked = True

        S = "UserDatabase" : Value = "True"
        If GetReg(S, Value) <> "False" Then CBUserDatabase.Checked = True

        S = "Metric" : Value = "False"
        If GetReg(S, Value) <> "False" Then CBMetric.Checked = True

        S = "Master" : Value = "False"
        If GetReg(S, Value) <> "False" Then CBMaster.Checked = True

        ' These compare against "True" instead, so any value other than exactly "True" selects the
        ' alternative. This is the reverse of the "False" tests above.
        Value = "ExerciseCommon" : S = "True"
        If GetReg(Value, S) = "True" Then RBCommon.Checked = True Else RBAnatomical.Checked = True

        Value = "ToolTips" : S = "True"
        ' Because LoadFlag is set, the restart notice is skipped here, although
        ' CBBubble_CheckedChanged still fires.
        If GetReg(Value, S) = "True" Then CBBubble.Checked = True Else CBBubble.Checked = False

        Value = "CheckUpdate" : S = "True"
        If GetReg(Value, S) = "True" Then CBUpdate.Checked = True Else CBUpdate.Checked = False

        S = "Sets" : Value = "3"
        EnSets.Text = GetReg(S, Value)

        S = "Repetitions" : Value = "10"
        EnRepetitions.Text = GetReg(S, Value)

        S = "WPercent" : Value = "25"
        ' A string is assigned to Value. Option Strict Off lets the conversion happen at run time.
        EnWeightPercent.Value = GetReg(S, Value)

        S = "RPercent" : Value = "0"
        EnRepPercent.Value = GetReg(S, Value)

        ' Repetitions default to constant ("C") and weight defaults to decrease ("D"). Any code
        ' other than "C" or "D" selects increase.
        Value = "RAction" : S = "C"
        Select Case GetReg(Value, S)
            Case "C"
                RBRConstant.Checked = True
            Case "D"
                RBRDecrease.Checked = True
            Case Else
                RBRIncrease.Checked = True
        End Select
        Value = "WAction" : S = "D"
        Select Case GetReg(Value, S)
            Case "C"
                RBWConstant.Checked = True
            Case "D"
                RBWDecrease.Checked = True
            Case Else
                RBWIncrease.Checked = True
        End Select

        S = "EmailServer" : Value = ""
        EnServer.Text = GetReg(S, Value)

        S = "CCAddress" : Value = ""
        EnCCAddress.Text = GetReg(S, Value)

        S = "EmailSend" : Value = "False"
        ' The e-mail flags are True only for the exact stored text "True".
        CBSend.Checked = GetReg(S, Value) = "True"

        S = "EmailAuth" : Value = "False"
        CBAuth.Checked = GetReg(S, Value) = "True"

        S = "EmailUser" : Value = ""
        EnUser.Text = GetReg(S, Value)

        S = "EmailPassword" : Value = ""
        EnPassword.Text = GetReg(S, Value)

        S = "EmailFrom" : Value = ""
        EnFromAddress.Text = GetReg(S, Value)

        ' When MailSet is True, the form opens on the third tab instead of the first.
        If MailSet = True Then
            TBSettings.SelectedTab = TBSettings.Tabs(2)
        Else
            TBSettings.SelectedTab = TBSettings.Tabs(0)
        End If

        ' Changed is cleared after LoadFlag so that flags raised by handlers firing during the
        ' load are discarded.
        LoadFlag = False
        Changed = False
    End Sub

    Private Sub PBLogos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PBLogos.Click
        ' Using disposes the logos dialog once it closes.
        Using Logos As New FmLogos
            Logos.ShowDialog(Me)
        End Using
    End Sub


    Private Sub PBCancel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PBCancel.Click
        If Changed = True Then
            ' Yes saves and closes only if SaveSettings succeeds, otherwise the form stays open.
            ' Cancel keeps the form open, and No closes it without saving.
            Select Case MsgBox("Do you wish to save changes before canceling?", MsgBoxStyle.YesNoCancel, Security.Title)
                Case MsgBoxResult.Yes
                    If SaveSettings() = True Then Me.Close()
                    Exit Sub
                Case MsgBoxResult.Cancel
                    Exit Sub
                Case Else
                    Me.Close()
                    Exit Sub
            End Select
        End If

        Me.Close()
    End Sub

    ''' <summary>
    ''' This has no Handles clause. It sets OpenClient to False on every Client row.
    ''' </summary>
    Private Sub PBClearOpenClients_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
        DC.Execute("Update Client set OpenClient = False")
    End Sub

    Private Sub PBHelp_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PBHelp.Click
        AppHelp(Me, "Trainer_Settings.htm", "B")
    End Sub

    Private Sub PBNetwork_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PBNetwork.Click
        Dim i, Index As Short
        Dim s, ts As String
        Dim tkeys As String = ""

        On Error GoTo AddError

        s = InputBox("Please enter the network code.", "Add Network Licenses")
        If s = "" Then Exit Sub

        ' Dashes are stripped from the code, so "AB-12-CD" becomes "AB12CD".
        For i = 1 To Len(s)
            If Mid(s, i, 1) <> "-" Then tkeys = tkeys & Mid(s, i, 1)
        Next

        s = tkeys

        ' The decrypted string is converted to Short. A non-numeric result or a value above 32767
        ' raises an error and jumps to AddError.
        Index = Security.DecryptNetwork(s)


        ' Only counts from 1 to 9999 are accepted.
        If Index > 0 And Index < 10000 Then
            LNetworkCopies.Text = "Number of concurrent network licenses: " & Index

            ' The dash-stripped code is stored with quotes doubled for the SQL literal, and
            ' FmSet_Load decrypts it again on the next load.
            ts = "Update MakerNetwork Set NetworkCode = '" & Replace(s, "'", "''") & "' where WSFlag = False"
            DC.Execute(ts)
        Else
            MsgBox("Invalid Code.  Please try again.", MsgBoxStyle.OkOnly, Security.Title)
        End If
        Exit Sub

AddError:
        ' After the message, End terminates the whole application.
        MsgBox("Error in Add Network.  Error - " & Str(Err.Number) & ": " & Err.Description, , Security.Title)
        End
    End Sub

    Private Sub PBOk_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PBOk.Click
        ' The form closes only when SaveSettings returns True, so a failed save keeps the user's
        ' edits on screen.
        If SaveSettings() = True Then Me.Close()
    End Sub

End Class
