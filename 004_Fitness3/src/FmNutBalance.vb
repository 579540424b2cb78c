' Lets the user choose a protein, carbohydrate and fat percentage split for one client, either
' from three fixed presets or as a custom split, and writes it back to that client's Client row.
' Load reads the stored split, selects the matching radio button and fills the entry fields. The
' radio handlers set the Changed flag. Both OK and closing the form run ValidScreen before
' SaveScreen. SaveScreen clears the flag, so the Close that follows OK does not prompt again.
' ClientId must be set before the form loads, because Load queries by it.
Option Strict Off
Option Explicit On
Friend Class FmNutBalance
	Inherits System.Windows.Forms.Form
    Public ClientId As Short
	''' <summary>
	''' True once the user alters the choice; cleared at the end of Load and in SaveScreen, and read
	''' by FormClosing to decide whether to offer a save.
	''' </summary>
	Dim Changed As Boolean
    Private Sub FmNutBalance_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Dim Rsnut As New CADORecordset
        Dim en, ec, ef As Short
        Dim SQL As String
        SQL = "Select Protein, Carbohydrates, Fat from Client where ClientId = " & CStr(ClientId)
        Rsnut.Open(SQL, DB)
        ' If any of the three columns is null, the split comes from SetReg with 20, 55 and 25.
        If IsDBNull(Rsnut.Fields("Protein").Value) Or IsDBNull(Rsnut.Fields("Carbohydrates").Value) Or IsDBNull(Rsnut.Fields("Fat").Value) Then
            en = SetReg("Protein", "20")
            ec = SetReg("Carbs", "55")
            ef = SetReg("Fat", "25")
        Else
            ' Stored values are used only if they total exactly 100; for example 20 + 25 + 50 = 95
            ' falls back to the same SetReg values.
            Select Case Rsnut.Fields("Protein").Value + Rsnut.Fields("Fat").Value + Rsnut.Fields("Carbohydrates").Value = 100
                Case True
                    en = Rsnut.Fields("Protein").Value
                    ef = Rsnut.Fields("Fat").Value
                    ec = Rsnut.Fields("Carbohydrates").Value
                Case Else
                    en = SetReg("Protein", "20")
                    ec = SetReg("Carbs", "55")
                    ef = SetReg("Fat", "25")
            End Select
        End If
        ' The first matching case wins; 20/55/25 checks RBBalance1, while any split outside the
        ' three presets, such as 25/50/25, checks the custom button RBBalance3.
        Select Case True
            Case en = 15 And ec = 70 And ef = 15
                RBBalance0.Checked = True
            Case en = 20 And ec = 55 And ef = 25
                RBBalance1.Checked = True
            Case en = 30 And ec = 40 And ef = 30
                RBBalance2.Checked = True
            Case Else
                RBBalance3.Checked = True
        End Select
        EnProtein.Value = en
        EnCarbs.Value = ec
        EnFat.Value = ef
        ' Reset last because checking a radio button above raises its CheckedChanged handler,
        ' which sets Changed, so simply opening the form would otherwise count as an edit.
        Changed = False
    End Sub
    Private Sub FmNutBalance_FormClosing(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Dim Response As Short
        If Changed = True Then
            ' MsgBox returns 2 for Cancel, which keeps the form open, and 6 for Yes; any other
            ' answer (No) lets the form close unsaved.
            Response = MsgBox("Are you want to save before leaving the screen?", MsgBoxStyle.YesNoCancel, Security.Title)
            If Response = 2 Then
                eventArgs.Cancel = True
            ElseIf Response = 6 Then
                If ValidScreen() = True Then
                    SaveScreen()
                Else
                    ' A failed validation on Yes also keeps the form open so the user can correct
                    ' the entry shown by ValidScreen.
                    eventArgs.Cancel = True
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' These TextChanged handlers carry no Handles clause in this class.
    ''' </summary>
    Private Sub EnCarbs_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
        Changed = True
    End Sub
	
    Private Sub EnFat_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
        Changed = True
    End Sub
	
    Private Sub EnProtein_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
        Changed = True
    End Sub
	
    Private Sub PBCancel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PBCancel.Click
        Me.Close()
    End Sub
	
    Private Sub PBHelp_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PBHelp.Click
        AppHelp(Me, "Nutritional_Balance.htm", "N")
    End Sub
	
    Private Sub PBOk_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PBOk.Click
        If ValidScreen() = True Then
            SaveScreen()
            Me.Close()
        End If
    End Sub
	
    ''' <summary>
    ''' Only the custom split is checked; a preset always passes. Fields are checked in the order
    ''' fat, carbohydrates, protein, and the first failure shows a message, focuses that field and
    ''' returns False.
    ''' </summary>
    Private Function ValidScreen() As Boolean
        ValidScreen = False
        If RBBalance3.Checked = True Then
            If IsNumber(EnFat.Text) = False Then
                MsgBox("A valid number must be entered for Fat.", , Security.Title)
                EnFat.Focus()
                Exit Function
            End If
            If IsNumber(EnCarbs.Text) = False Then
                MsgBox("A valid number must be entered for Carbohydrates.", , Security.Title)
                EnCarbs.Focus()
                Exit Function
            End If
            If IsNumber(EnProtein.Text) = False Then
                MsgBox("A valid number must be entered for Protein.", , Security.Title)
                EnProtein.Focus()
                Exit Function
            End If
            ' For example 30 + 40 + 25 = 95 is rejected, while 30 + 40 + 30 passes.
            If EnFat.Value + EnCarbs.Value + EnProtein.Value <> 100 Then
                MsgBox("Fat + Carbohydrates + Protein must add up to 100 percent.", , Security.Title)
                EnFat.Focus()
                Exit Function
            End If
        End If
        ValidScreen = True
    End Function
	
    ''' <summary>
    ''' The preset triples match those recognised in Load, so reopening the form reselects the same
    ''' radio button.
    ''' </summary>
    Private Function SaveScreen() As Boolean
        Dim Fat, Protein, Carbs As Short
        Dim SQL As String
        If RBBalance0.Checked = True Then
            Fat = 15
            Carbs = 70
            Protein = 15
        ElseIf RBBalance1.Checked = True Then
            Fat = 25
            Carbs = 55
            Protein = 20
        ElseIf RBBalance2.Checked = True Then
            Fat = 30
            Carbs = 40
            Protein = 30
        ElseIf RBBalance3.Checked = True Then
            Fat = Convert.ToInt16(EnFat.Value)
            Carbs = Convert.ToInt16(EnCarbs.Value)
            Protein = Convert.ToInt16(EnProtein.Value)
        End If
        SQL = "Update Client Set Fat = " & CStr(Fat) & ", Carbohydrates = " & CStr(Carbs)
        SQL = SQL & ", Protein = " & CStr(Protein) & " where ClientId = " & CStr(ClientId)
        DC.Execute(SQL)
        ' The audit entry is written after the update, against the same ClientId, using the name
        ' of FMain.Client.
        Call Audit.Add(ClientId, "Nutritional Balance Information has been changed for " & FMain.Client.Name)
        Changed = False
        SaveScreen = True
    End Function
	
	''' <summary>
	''' CheckedChanged fires both for the button being cleared and for the one being set, so only
	''' the newly checked preset disables the custom entry fields and their labels.
	''' </summary>
	Private Sub RBBalance_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RBBalance0.CheckedChanged, RBBalance1.CheckedChanged, RBBalance2.CheckedChanged
		If sender.Checked = True Then
            Changed = True
            LProtein.Enabled = False
            EnProtein.Enabled = False
            LProteinP.Enabled = False
            LCarbs.Enabled = False
            EnCarbs.Enabled = False
            LCarbP.Enabled = False
            LFat.Enabled = False
            EnFat.Enabled = False
            LFatP.Enabled = False
        End If
	End Sub
	
	''' <summary>
	''' Choosing the custom split re-enables the entry fields that the preset handler disabled, so
	''' ValidScreen can read the user's values.
	''' </summary>
	Private Sub RBBalance3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RBBalance3.CheckedChanged
		If sender.Checked = True Then
			Changed = True
			LProtein.Enabled = True
			EnProtein.Enabled = True
			LProteinP.Enabled = True
			LCarbs.Enabled = True
			EnCarbs.Enabled = True
			LCarbP.Enabled = True
			LFat.Enabled = True
			EnFat.Enabled = True
			LFatP.Enabled = True
		End If
	End Sub
End Class
