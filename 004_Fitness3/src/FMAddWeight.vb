''' <summary>
''' Lets the user add or edit one client's body-weight test row in ClientTests, identified by
''' ClientId, TestId 2 and TestCode 'E'; a Key of -1 means add, otherwise that row's Key is edited,
''' so callers set both fields before showing the form. Load fills the units list and the fields,
''' and the change handlers raise the Changed flag. OK or a closing prompt runs ValidScreen and then
''' SaveWeight, which issues an Insert or Update and writes an audit entry. GetMinWeight feeds
''' ValidScreen a warning threshold built from the main form's height and gender.
''' </summary>
Friend Class FmAddWeight
    Inherits System.Windows.Forms.Form

    Public ClientId As Long = -1 'client ID of current client
    Public Key As Long = -1 'if = -1 then add otherwise edit
    ''' <summary>
    ''' Set by every input's change handler and cleared after loading or saving; FormClosing prompts
    ''' only while it is True.
    ''' </summary>
    Private Changed As Boolean
    '----------------------------------------------------------------------------------------------------------

    Private Sub CmWeight_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CmWeight.SelectedIndexChanged
        Changed = True
    End Sub

    Private Sub CmDate_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmDate.ValueChanged
        Changed = True
    End Sub

    Private Sub EnTarget_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles EnTarget.TextChanged
        Changed = True
    End Sub

    Private Sub EnWeight_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles EnWeight.TextChanged
        Changed = True
    End Sub
	Private Sub FmAddWeight_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Me.Load
        Dim RsaHealth As New CADORecordset
        Dim Sql As String

        ' TestUnitsCode is stored as the combo index, so the order of DsScale rows defines what
        ' each saved code means.
        DsScale.MoveFirst()    'filling weight units combo
        Do While Not DsScale.EOF
            CmWeight.Items.Add(DsScale.Fields("Description").Value)
            DsScale.MoveNext()
        Loop


        ' Existing row: the weight, goal, date and unit index are copied into the controls; a NULL
        ' goal is shown as 0.
        If Me.Key >= 0 Then
            Me.Text = "Edit Weight"
            Sql = "Select Goal, [Value], CreateDate, TestUnitsCode from ClientTests where ClientId = " & ClientId & " and TestId = 2 and TestCode = 'E' "
            Sql = Sql & "and Key = " & Me.Key
            RsaHealth.Open(Sql, DB)
            EnWeight.Text = RsaHealth.Fields("Value").Value
            If IsDBNull(RsaHealth.Fields("Goal").Value) Then
                EnTarget.Text = 0

            Else
                EnTarget.Text = RsaHealth.Fields("Goal").Value
            End If
            CmDate.Value = RsaHealth.Fields("createdate").Value
            CmWeight.SelectedIndex = RsaHealth.Fields("TestUnitsCode").Value
        Else ' adding new weight
            CmDate.Value = Now.Date
            ' New rows start at today's date, with index 1 (metric) chosen when the Metric
            ' registry setting is "True".
            If GetReg("Metric", "False") = "True" Then
                CmWeight.SelectedIndex = 1
            Else
                CmWeight.SelectedIndex = 0
            End If

        End If
        ' Filling the controls above fires the change handlers, so the flag is reset here to leave
        ' a freshly opened form unchanged.
        Changed = False
    End Sub	
	
	Private Sub FmAddWeight_FormClosing(ByVal sender As Object, _
                      ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Dim Result As MsgBoxResult

        ' Yes discards and closes, Cancel keeps the form open, and No validates and saves,
        ' blocking the close if validation fails.
        If Changed = True Then
            Result = MsgBox("Exit without saving changes?", MsgBoxStyle.YesNoCancel, Security.Title)
            If Result = MsgBoxResult.Yes Then
                Exit Sub
            ElseIf Result = MsgBoxResult.Cancel Then
                e.Cancel = True
            Else
                If Me.ValidScreen = True Then
                    SaveWeight()
                Else
                    e.Cancel = True
                End If
            End If
        End If
    End Sub

	Private Sub PBCancel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PBCancel.Click
		Me.Close
	End Sub

	Private Sub PBHelp_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PBHelp.Click
		AppHelp(Me, "Add_Weight.htm", "N")
	End Sub

	Private Sub PBOk_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PBOk.Click
		' SaveWeight clears Changed, so the Close that follows does not trigger the
		' unsaved-changes prompt.
		If ValidScreen = True Then
            SaveWeight()
			Me.Close
		End If
	End Sub

    Function SaveWeight() As Boolean
        Dim RsaHealth As New CADORecordset
        Dim Sql As String
        ' This local shadows the form's Key field, which is why the field is written as Me.Key
        ' below.
        Dim Key As Short
        Dim Improve As Boolean

        ' TestDirectionUp records whether the entered weight is at or below the target, e.g. 180
        ' against 170 gives False.
        If CDbl(EnWeight.Text) <= CDbl(EnTarget.Text) Then Improve = True Else Improve = False

        If Me.Key < 0 Then      'adding new record in the ClientTests
            Sql = "Select Max(Key) from ClientTests where ClientId = " & ClientId
            Sql = Sql & " and TestId = 2 and TestCode = 'E'"
            RsaHealth.Open(Sql, DB)
            ' The new Key is one past the client's highest weight-test key, or 0 when the client
            ' has none yet.
            If IsDBNull(RsaHealth.Fields(0).Value) Then
                Key = 0
            Else
                Key = RsaHealth.Fields(0).Value + 1
            End If
            Sql = "Insert into ClientTests (ClientId, TestId, TestCode, CreateDate, "
            Sql = Sql & "[Value], Value2, Goal, Goal2, TestDirectionUp, [Key], TestUnitsCode) "
            Sql = Sql & "Values (" & ClientId & ", 2, 'E', #"
            ' The date is written as an en-US MM/dd/yyyy literal between # signs, whatever the
            ' machine's culture is.
            Sql = Sql & CDate(CmDate.Value).ToString("MM/dd/yyyy", System.Globalization.CultureInfo.GetCultureInfo("en-US").DateTimeFormat) & "#, "
            ' Str always uses a period as the decimal separator, so the numbers stay valid inside
            ' the SQL text.
            Sql = Sql & Str(EnWeight.Text) & ", NULL, "
            Sql = Sql & Str(EnTarget.Text) & ", NULL, " & Improve & ", " & Key & ", " & CmWeight.SelectedIndex & ")"
            DC.Execute(Sql)
            Audit.Add(FMain.Client.ClientId, "Performed Test: Body Weight")

        Else            'updating the record in the ClientTests

            Sql = "Update ClientTests Set [Value] = " & Str(EnWeight.Text) & ", Goal = " & Str(EnTarget.Text)
            Sql = Sql & ", TestDirectionUp = " & Improve & ", CreateDate = #" & CDate(CmDate.Value).ToString("MM/dd/yyyy", System.Globalization.CultureInfo.GetCultureInfo("en-US").DateTimeFormat) & "#, TestUnitsCode = " & CmWeight.SelectedIndex
            Sql = Sql & " where ClientId = " & ClientId & " and TestId = 2 "
            Sql = Sql & "and TestCode = 'E' and Key = " & Me.Key.ToString
            DC.Execute(Sql)
            Audit.Add(FMain.Client.ClientId, "Updated Test: Body Weight for " & FMain.Client.Name)

        End If

        Changed = False
        SaveWeight = True

    End Function

	Function ValidScreen() As Boolean
        ValidScreen = False
        ' The checks run in order and stop at the first failure, focusing the field at fault and
        ' returning False. CShort rounds before the 1000 limit test.
        If Not IsNumber(EnWeight.Text) Then
            MsgBox("A valid weight must be entered.", MsgBoxStyle.OkOnly, Security.Title)
            EnWeight.Focus()
            Exit Function
        ElseIf CShort(EnWeight.Text) > 1000 Then
            MsgBox("Weight must be less than 1,000 lbs.", MsgBoxStyle.OkOnly)
            EnWeight.Focus()
            Exit Function
        ElseIf Not IsNumber(EnTarget.Text) Then
            MsgBox("A valid target weight must be entered.", MsgBoxStyle.OkOnly, Security.Title)
            EnTarget.Focus()
            Exit Function
        ElseIf CShort(EnTarget.Text) > 1000 Then
            MsgBox("Target weight must be less than 1,000 lbs.", MsgBoxStyle.OkOnly)
            EnTarget.Focus()
            Exit Function
        ElseIf CDbl(EnTarget.Text) < GetMinWeight() Then
            If MsgBox("A target weight has been specified below that of the ideal body weight (" & CStr(GetMinWeight()) & " " & _
                        CmWeight.SelectedItem & "). " & _
                        "Trying to achieve this weight may be dangerous. It is recommended that a health professional be consulted. Do you still want to specify this target weight?", MsgBoxStyle.YesNo + MsgBoxStyle.Critical, Security.Title) = MsgBoxResult.No Then
                EnTarget.Focus()
                Exit Function
            Else
                ValidScreen = True
            End If
        Else
            ValidScreen = True
        End If
    End Function

    Function GetMinWeight() As Double
        Dim Value As Double
        Dim MinWeight As Short

        ' The scan stops at the DsMeasure row whose Description matches the main form's height
        ' unit, and that row's Conversion scales the height.
        DsMeasure.MoveFirst()    'finding the conversion factor for height
        Do While DsMeasure.Fields("Description").Value <> FMain.CmClientHeight.SelectedItem
            DsMeasure.MoveNext()
        Loop
        Value = CDbl(FMain.EnClientHeight.Text) * DsMeasure.Fields("Conversion").Value
        ' Only the height above 60 counts, floored at 0, and each unit adds 6 for males or 5
        ' otherwise to a base of 106 or 100.
        Value = Value - 60
        If Value < 0 Then Value = 0

        If My.Forms.FmMain.CmClientGender.SelectedItem = "Male" Then
            MinWeight = 106 + Value * 6
        Else
            MinWeight = 100 + Value * 5
        End If


        ' Worked example: male, converted height 70, so Value is 10 and MinWeight is 166. Less 10%
        ' gives 149.4, stored as 149 in the Short. With index 1 it becomes 149 \ 2 = 74 and 66.6
        ' is returned; otherwise 149 - 14.9 = 134.1 is returned.
        MinWeight = MinWeight - MinWeight * 0.1
        If CmWeight.SelectedIndex = 1 Then MinWeight = MinWeight \ 2


        Return MinWeight - MinWeight * 0.1
    End Function

End Class
