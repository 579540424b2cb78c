' Builds and fills the client's medical tabs: a custom yes/no questionnaire generated at run time
' from the CustomMedical table, the list of health-risk report dates, and the fixed PARQ, HRQ and
' free-text answers. GetClientMedical is the entry point. It rebuilds the custom tab through
' PopulateCustom and then copies the client's MedicalHistory rows into the existing controls.
' NoUpdate is set True while controls are being filled and set back to False afterwards, and both
' paths finish by calling UpdateMedicalStatus. History dates load only when the History tab is
' selected, and the view and print buttons report on the date picked there.
Imports C1.Win.C1PrintDocument
Imports System.ComponentModel
Imports System.Data.OleDb
Imports System.Drawing.Printing
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinSchedule
Imports Infragistics.Win.UltraWinTabControl

Partial Public Class FmMain
    Inherits System.Windows.Forms.Form

#Region "Methods and Functions"

    ''' <summary>
    ''' Rebuilds TPMedCustom from scratch: one wrapped label and one Yes/No panel per question, then
    ''' a status label, then the six buttons stacked at the right.
    ''' </summary>
    Private Sub PopulateCustom()
        Dim rs As New CADORecordset
        Dim custom As Panel
        Dim yn As Boolean
        Dim HadCritical As Boolean
        Dim DefLabel As Label
        ' Running top edge for the next question row, starting 10 px from the top.
        Dim YPosition As Long = 10
        Dim Pb As Button
        Dim rbY, rbN As RadioButton
        Dim strSQL As String

        yn = False
        HadCritical = False
        NoUpdate = True

        ' The controls are copied to an array before Clear so disposal does not walk a collection
        ' that is changing. Buttons are only removed, not disposed, because the same instances are
        ' added back at the end of this method.
        Dim OldControls(TPMedCustom.Controls.Count - 1) As Control
        TPMedCustom.Controls.CopyTo(OldControls, 0)
        TPMedCustom.Controls.Clear()
        For Each OldControl As Control In OldControls
            If Not TypeOf OldControl Is Button Then OldControl.Dispose()
        Next
        ' The LEFT JOIN keeps every question even when this client has no stored answer, so Value
        ' comes back Null. TestId 4 marks custom-questionnaire answers in MedicalHistory.
        strSQL = "SELECT CustomMedical.QuestionId, CustomMedical.Description, CustomMedical.Critical, CustomMedical.ListOrder, "
        strSQL = strSQL & "Value FROM CustomMedical LEFT JOIN MedicalHistory ON (CustomMedical.QuestionId = MedicalHistory.QuestionId "
        strSQL = strSQL & "and TestId = 4 and ClientId = " & Client.ClientId.ToString & ") ORDER BY CustomMedical.ListOrder"
        rs.Open(strSQL, DB)
        Do Until rs.EOF
            DefLabel = New Label()
            DefLabel.Text = rs.Fields("Description").value
            DefLabel.Width = 500
            Dim graphics As System.Drawing.Graphics = DefLabel.CreateGraphics
            Dim size As SizeF = graphics.MeasureString(DefLabel.Text, DefLabel.Font)
            graphics.Dispose()
            ' The label wraps at 500 px, so the line count is the measured width integer-divided
            ' by 500, plus one. For example, 1200 px of text gives 1200 \ 500 + 1 = 3 lines, so
            ' the height is three times the line height.
            DefLabel.Height = size.Height * ((size.Width \ DefLabel.Width) + 1)
            DefLabel.Location = New System.Drawing.Point(10, YPosition)
            DefLabel.TextAlign = ContentAlignment.TopRight
            DefLabel.BackColor = System.Drawing.Color.Transparent
            TPMedCustom.Controls.Add(DefLabel)
            custom = New Panel
            custom.Location = New Point(520, YPosition)
            custom.Height = 16
            custom.Width = 100
            custom.BackColor = System.Drawing.Color.Transparent
            ' Stores the question's Critical flag as the string "True" or "False" on the answer
            ' panel.
            custom.Tag = IIf(rs.Fields("Critical").value, "True", "False")

            rbY = New RadioButton
            rbY.Location = New Point(2, 2)
            rbY.Width = 45
            rbY.Height = 16
            rbY.Text = "Yes"
            ' Both buttons carry the QuestionId so the CheckedChanged handlers can tell which
            ' question changed.
            rbY.Tag = rs.Fields("QuestionId").value
            AddHandler rbY.CheckedChanged, AddressOf RBY_CheckedChanged
            custom.Controls.Add(rbY)

            rbN = New RadioButton
            rbN.Location = New Point(50, 2)
            rbN.Width = 45
            rbN.Height = 16
            rbN.Text = "No"
            rbN.Tag = rs.Fields("QuestionId").value
            AddHandler rbN.CheckedChanged, AddressOf RBN_CheckedChanged
            custom.Controls.Add(rbN)

            ' A Null or empty Value counts as unanswered and sets yn. A stored value other than
            ' "True" or "False" leaves both buttons unchecked but does not count as unanswered.
            If Not IsDBNull(rs.Fields("Value").value) AndAlso rs.Fields("Value").value <> "" Then
                If rs.Fields("Value").value = "True" Then
                    rbY.Checked = True
                    ' Only a Yes on a critical question raises the warning; a No on a critical
                    ' question does not.
                    If rs.Fields("Critical").value Then HadCritical = True
                ElseIf rs.Fields("Value").value = "False" Then
                    rbN.Checked = True
                End If
            Else
                yn = True
            End If
            TPMedCustom.Controls.Add(custom)
            ' The next row starts 7 px below this label, so row spacing follows the wrapped label
            ' height rather than the fixed 16 px panel.
            YPosition = YPosition + DefLabel.Height + 7
            rs.MoveNext()
        Loop

        ' With no questions, no status label is added, the tab caption and Tag keep their old
        ' values, and UpdateMedicalStatus is not called from here.
        If rs.RecordCount > 0 Then
            DefLabel = New Label
            DefLabel.Name = "LCustom"
            DefLabel.Font = New System.Drawing.Font("Arial", 12)
            ' The status label never sits higher than y = 235, even for a short list.
            If YPosition < 235 Then YPosition = 235
            DefLabel.Location = New Point(3, YPosition)
            DefLabel.Width = TPMedCustom.Width - 25
            DefLabel.BackColor = System.Drawing.Color.Transparent
            DefLabel.TextAlign = ContentAlignment.TopCenter
            ' Incomplete takes precedence: one unanswered question hides any critical warning. The
            ' Tag becomes I, W or H before UpdateMedicalStatus runs.
            If yn Then
                TBMedical.Tabs(3).Text = "Custom (Incomplete)"
                DefLabel.Text = ""
                DefLabel.ForeColor = Color.Black
                TPMedCustom.Tag = "I"
            Else
                If HadCritical Then
                    TBMedical.Tabs(3).Text = "Custom (Complete) "
                    DefLabel.Text = "MEDICAL WARNING - Please have the Client consult a Doctor before working with the Client."
                    DefLabel.ForeColor = Color.Red
                    TPMedCustom.Tag = "W"
                Else
                    DefLabel.Text = "No Medical Warnings from the Custom Health Questionnaire."
                    TBMedical.Tabs(3).Text = "Custom (Complete) "
                    DefLabel.ForeColor = Color.Blue
                    TPMedCustom.Tag = "H"
                End If
            End If
            UpdateMedicalStatus()
            TPMedCustom.Controls.Add(DefLabel)
        End If
        rs.Close()

        ' Each button is placed 5 px below the previous one, all aligned on PBAddEditQuestions,
        ' which sits 19 px in from the tab's right edge.
        Pb = PBAddEditQuestions
        Pb.Location = New Point(TPMedCustom.Width - Pb.Width - 19, 3)
        TPMedCustom.Controls.Add(Pb)

        Pb = PBCustomClear
        Pb.Location = New Point(PBAddEditQuestions.Left, PBAddEditQuestions.Top + PBAddEditQuestions.Height + 5)
        TPMedCustom.Controls.Add(Pb)

        Pb = PBCustomPrint
        Pb.Location = New Point(PBAddEditQuestions.Left, PBCustomClear.Top + PBCustomClear.Height + 5)
        TPMedCustom.Controls.Add(Pb)

        Pb = PBCustomView
        Pb.Location = New Point(PBAddEditQuestions.Left, PBCustomPrint.Top + PBCustomPrint.Height + 5)
        TPMedCustom.Controls.Add(Pb)

        Pb = PBCustomWorksheet
        Pb.Location = New Point(PBAddEditQuestions.Left, PBCustomView.Top + PBCustomView.Height + 5)
        TPMedCustom.Controls.Add(Pb)

        Pb = PBHelpMedicalCustom
        Pb.Location = New Point(PBAddEditQuestions.Left, PBCustomWorksheet.Top + PBCustomWorksheet.Height + 5)
        TPMedCustom.Controls.Add(Pb)
        NoUpdate = False

    End Sub

    Private Sub PBCustomWorksheet_Click(ByVal sender As Object, ByVal e As EventArgs) Handles PBCustomWorksheet.Click
        Dim RPT As New CReport

        ' Demo copies are stopped before anything is printed.
        If Security.Demo Then
            MsgBox("Reports may not be printed from the Demonstration Copy. Please contact " & GetReg("Supplier", "Contoso Supply Co.") & " at " & GetReg("SupplierPhone", "(555)010-0123") & " to purchase " & Security.Title & ".", , Security.Title)
            Exit Sub
        End If

        ' The flag selects the blank worksheet report, which is sent straight to print without a
        ' dialog.
        RPT.RPCustomWorksheet = True
        RPT.GetReport.Document.Print(True, True)
    End Sub

    Private Sub PBHelpMedicalCustom_Click(ByVal sender As Object, ByVal e As EventArgs) Handles PBHelpMedicalCustom.Click
        AppHelp(Me, "Medical_History.htm", "B")
    End Sub

#End Region

#Region "Push Button"

#End Region

#Region "General Code"

#Region "Medical History"

    ''' <summary>
    ''' Fills the list with one entry per distinct day on which the client has ClientHistory rows
    ''' whose Description starts with *HRQ. Dates are formatted as short-date text by the database.
    ''' </summary>
    Private Sub GetHistory()
        Dim rs As New CADORecordset
        Dim strSQL As String

        LBMedicalHistory.Items.Clear()
        strSQL = "Select distinct(format(CreateDate, 'short date')) from ClientHistory where ClientId = "
        strSQL = strSQL & Client.ClientId.ToString & " and Left(Description,4) = '*HRQ' order by 1"
        rs.Open(strSQL, DB)
        Do Until rs.EOF
            LBMedicalHistory.Items.Add(rs.Fields(0).value)
            rs.MoveNext()
        Loop
        rs.Close()
    End Sub

    ''' <summary>
    ''' Handles both the view and print buttons; the sender's Name decides which action runs.
    ''' </summary>
    Private Sub PBPrintMedicalHistory_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PBViewMedicalHistory.Click, _
                                                                                                               PBPrintMedicalHistory.Click
        Dim Print As Boolean = False
        Dim RPT As CReport
        If sender.Name = "PBPrintMedicalHistory" Then
            Print = True
        End If
        RPT = New CReport
        ' The selection check comes first, so the user is asked to pick a date before any demo
        ' notice appears.
        If LBMedicalHistory.SelectedIndex = -1 Then
            MsgBox("Select a date in order to view the report.", , Security.Title)
            Exit Sub
        End If

        ' In the demo copy only printing is blocked; viewing in FmReport is still allowed.
        If Security.Demo And Print Then
            MsgBox("Reports may not be printed from the Demonstration Copy. Please contact " & GetReg("Supplier", "Contoso Supply Co.") & " at " & GetReg("SupplierPhone", "(555)010-0123") & " to purchase " & Security.Title & ".", , Security.Title)
            Exit Sub
        End If

        ' The selected item is the formatted date string added by GetHistory.
        RPT.HealthStartDate = LBMedicalHistory.SelectedItem
        RPT.Client = Client
        RPT.RPHealthRisk = True
        If Print Then
            RPT.GetReport.Document.Print(True, True)
        Else
            Dim FmRPT As New FmReport
            FmRPT.RptSettings = RPT
            FmRPT.ShowDialog(Me)
        End If
    End Sub


    Private Sub PBHelpMedicalHistory_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PBHelpMedicalHistory.Click
        AppHelp(Me, "Medical_History.htm", "B")
    End Sub
#End Region


#End Region

    ''' <summary>
    ''' The tab is matched by its caption text, so the date list is re-read each time History is
    ''' selected.
    ''' </summary>
    Private Sub TBMedical_SelectedTabChanged(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinTabControl.SelectedTabChangedEventArgs) Handles TBMedical.SelectedTabChanged
        If e.Tab.Text = "History" Then
            GetHistory()
        End If
    End Sub

    ''' <summary>
    ''' Loads all stored medical answers for the current Client into the form and always returns
    ''' True.
    ''' </summary>
    Public Function GetClientMedical() As Boolean
        Dim rs As New CADORecordset
        NoUpdate = True
        PopulateCustom()
        ' Set True again because PopulateCustom resets NoUpdate to False when it finishes.
        NoUpdate = True

        Dim rbY, rbN As RadioButton
        Dim strSQL As String

        strSQL = "Select TestId, QuestionId, Value from MedicalHistory where ClientId = "
        strSQL = strSQL & Client.ClientId & " order by TestId, QuestionId"
        rs.Open(strSQL, DB)
        Do Until rs.EOF
            ' TestId 1 and 2 map to the PARQ and HRQ tabs, where controls are found by a name
            ' prefix plus the QuestionId. TestId 3 maps to the free-text boxes. Rows with TestId 4
            ' were already shown by PopulateCustom and, like any other TestId, fall through here.
            Select Case rs.Fields("TestId").value
                Case 1
                    rbY = CType(GetControl("RBYPARQ" & rs.Fields("QuestionId").value.ToString, TPPARQ.Controls), RadioButton)
                    rbN = CType(GetControl("RBNPARQ" & rs.Fields("QuestionId").value.ToString, TPPARQ.Controls), RadioButton)
                    ' Any stored value other than "True" checks No.
                    If rs.Fields("Value").value = "True" Then
                        rbY.Checked = True
                    Else
                        rbN.Checked = True
                    End If
                Case 2
                    rbY = CType(GetControl("RBYHRQ" & rs.Fields("QuestionId").value.ToString, TPHRQ.Controls), RadioButton)
                    rbN = CType(GetControl("RBNHRQ" & rs.Fields("QuestionId").value.ToString, TPHRQ.Controls), RadioButton)
                    If rs.Fields("Value").value = "True" Then
                        rbY.Checked = True
                    Else
                        rbN.Checked = True
                    End If
                Case 3
                    ' QuestionIds 0 to 4 select a text box; any other id is ignored.
                    Select Case rs.Fields("QuestionId").value
                        Case 0
                            EnMedications.Text = rs.Fields("Value").value
                        Case 1
                            EnAilments.Text = rs.Fields("Value").value
                        Case 2
                            EnSurgeries.Text = rs.Fields("Value").value
                        Case 3
                            EnOtherNotes.Text = rs.Fields("Value").value
                        Case 4
                            EnAllergies.Text = rs.Fields("Value").value
                    End Select
            End Select
            rs.MoveNext()
        Loop
        rs.Close()
        ' NoUpdate is cleared before UpdateMedicalStatus so the status refresh runs after all
        ' controls are filled.
        NoUpdate = False
        UpdateMedicalStatus()
        Return True
    End Function
End Class
