' Works out and shows medical screening results on the client form for three questionnaires: a
' seven-question PAR-Q, a 28-question HRQ and a database-backed custom questionnaire. Each Yes/No
' radio button change that is not suppressed by NoUpdate recomputes its questionnaire's status.
' The result goes into a label's text, colour and Tag, or into the custom tab page's Tag, and then
' UpdateMedicalStatus is called. Custom answers are written straight to the MedicalHistory table
' with TestId 4, and an audit entry is added for each changed answer. Each print button first
' refuses to run in the demonstration copy.
Option Strict Off
Option Explicit On

Imports Infragistics.Win.UltraWinTabControl
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinSchedule
Imports Infragistics.Win.UltraWinChart
Imports ActiveReports
Imports TXTextControl

Partial Public Class FmMain
    Inherits System.Windows.Forms.Form


#Region "Demo Printing"

    ''' <summary>
    ''' Prints the client demo report. The client is saved first, so the report reads the saved
    ''' data, and a failed save stops printing.
    ''' </summary>
    Private Sub PBPrintDemo_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PBClientPrint.Click
        Dim ClRpt As New CReport
        Dim ClientReport As New RPClientDemo

        If Security.Demo Then
            MsgBox("Reports may not be printed from the Demonstration Copy. Please contact " & GetReg("Supplier", "Sample Vendor Co.") & " at " & GetReg("SupplierPhone", "(555)555-0100") & " to purchase " & Security.Title & ".", MsgBoxStyle.OkOnly, Security.Title)
            Exit Sub
        End If

        ' Client.Save returns False when the save does not go through, and nothing is printed in
        ' that case.
        If Not Client.Save(Me) Then Exit Sub

        ClRpt.Client = Client
        ClRpt.RPClientDemo = True
        ClientReport.rptSettings = ClRpt
        ClientReport.Run()
        ClientReport.Document.Print(True, True)
    End Sub

#End Region

#Region "General"

    Private Sub PBClientHelp_Click(ByVal pSender As Object, ByVal pE As System.EventArgs) Handles PBClientHelp.Click
        AppHelp(Me, "Client_Info.htm", "B")
    End Sub

#End Region

#Region "Medical History"
    ''' <summary>
    ''' Both buttons of a pair raise CheckedChanged when one is clicked. Acting only on the button
    ''' that became checked recomputes the status once per click. With Option Strict Off, Checked is
    ''' read from the sender by late binding.
    ''' </summary>
    Private Sub RBYPARQ_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles RBYPARQ0.CheckedChanged, RBYPARQ1.CheckedChanged, RBYPARQ2.CheckedChanged, RBYPARQ3.CheckedChanged, RBYPARQ4.CheckedChanged, RBYPARQ5.CheckedChanged, RBYPARQ6.CheckedChanged
        Dim Checked As Boolean

        ' NoUpdate lets code that fills the buttons set them without starting a recalculation for
        ' each one.
        If NoUpdate Then Exit Sub
        Checked = eventSender.Checked
        If Checked Then UpdatePARQStatus()
    End Sub

    Private Sub RBNPARQ_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles RBNPARQ0.CheckedChanged, RBNPARQ1.CheckedChanged, RBNPARQ2.CheckedChanged, RBNPARQ3.CheckedChanged, RBNPARQ4.CheckedChanged, RBNPARQ5.CheckedChanged, RBNPARQ6.CheckedChanged
        If Not NoUpdate And eventSender.Checked Then UpdatePARQStatus()
    End Sub

    ''' <summary>
    ''' Asks for confirmation only when a client is loaded, then unchecks all seven PAR-Q pairs. The
    ''' cleared answers are saved before the status is recomputed.
    ''' </summary>
    Private Sub PBPARQClear_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PBPARQClear.Click
        Dim X As Short
        Dim RBY As RadioButton
        Dim RBN As RadioButton

        If Not Client Is Nothing Then
            If MsgBoxResult.No = MsgBox("Are you sure you want to clear the PAR-Q results?", MsgBoxStyle.YesNo, Security.Title) Then Exit Sub
        End If
        For X = 0 To 6
            RBY = GetControl("RBYPARQ" & X.ToString, TPPARQ.Controls)
            RBN = GetControl("RBNPARQ" & X.ToString, TPPARQ.Controls)
            RBY.Checked = False
            RBN.Checked = False
        Next X
        LPARQ.Text = ""
        SaveClientMedical()
        ' With every pair unanswered, Status stays "I", so the recompute hides the label and sets
        ' its Tag to "False".
        UpdatePARQStatus()
    End Sub

    ''' <summary>
    ''' Scans the seven PAR-Q pairs. Any Yes gives "W", at least one No with no Yes gives "C", and
    ''' an unanswered pair sets Incomplete. For example, a Yes on question 2 with the rest answered
    ''' No gives "W" and Tag "True". All No with one question blank gives "C" but incomplete, so it
    ''' falls to the last branch and the label is hidden.
    ''' </summary>
    Public Function UpdatePARQStatus() As Boolean
        Dim X As Short
        Dim RBY As RadioButton
        Dim RBN As RadioButton
        Dim Status As String = "I"
        Dim Incomplete As Boolean = False

        For X = 0 To 6
            RBY = GetControl("RBYPARQ" & X.ToString, TPPARQ.Controls)
            RBN = GetControl("RBNPARQ" & X.ToString, TPPARQ.Controls)

            ' Once Status is "W", the Status <> "W" test keeps a later No from lowering it back to
            ' "C".
            If RBY.Checked Then
                Status = "W"
            ElseIf RBN.Checked And Status <> "W" Then
                Status = "C"
            ElseIf Not RBY.Checked And Not RBN.Checked Then
                Incomplete = True
            End If
        Next X


        ' The reassurance text needs every answer to be No. A partly answered form with no Yes
        ' shows nothing.
        If Status = "C" And Not Incomplete Then
            LPARQ.Text = "If you answered the PAR-Q accurately you have a reasonable assurance of your clients present suitability for a fitness appraisal and a graduated exercise program. A gradual increase in proper exercise promotes good fitness development while minimizing or eliminating discomfort."
            LPARQ.ForeColor = System.Drawing.ColorTranslator.FromOle(RGB(0, 0, 255))
            LPARQ.Visible = True
            LPARQ.Tag = "True"
        ElseIf Status = "W" Then
            LPARQ.Text = "MEDICAL WARNING - If your client has not recently done so, have them consult with their personal Doctor by telephone or in person before increasing physical activity and/or taking a physical appraisal. Make sure your client tells their Doctor what questions they answered ""yes"" to on the PAR-Q."
            LPARQ.ForeColor = System.Drawing.ColorTranslator.FromOle(RGB(255, 0, 0))
            LPARQ.Visible = True
            If Incomplete Then
                LPARQ.Tag = "False"
            Else
                LPARQ.Tag = "True"
            End If
        Else
            LPARQ.Visible = False
            LPARQ.Text = ""
            LPARQ.Tag = "False"
        End If

        UpdateMedicalStatus()
        Return True
    End Function

    ''' <summary>
    ''' Prints the PAR-Q document. The topic's ".tx" file is loaded from PicPath into a TextControl
    ''' that is never placed on a form. The control is disposed once printing is done.
    ''' </summary>
    Private Sub PBPrintPARQ_Click(ByVal pSender As Object, ByVal pE As System.EventArgs) Handles PBPrintPARQ.Click
        Dim TX As New TextControl
        Dim Plan As CTopic

        If Security.Demo Then
            MsgBox("Reports may not be printed from the Demonstration Copy. Please contact " & GetReg("Supplier", "Sample Vendor Co.") & " at " & GetReg("SupplierPhone", "(555)555-0100") & " to purchase " & Security.Title & ".", MsgBoxStyle.OkOnly, Security.Title)
            Exit Sub
        End If

        Plan = New CTopic(18, "E")
        ' CreateControl gives the unparented TextControl its window handle before Load is called.
        TX.CreateControl()
        TX.Load(PicPath & Plan.FileName & ".tx", StreamType.InternalFormat)
        Plan.Print(True, TX, "")
        TX.Dispose()
    End Sub

    Private Sub PBHelpMedicalPARQ_Click(ByVal pSender As Object, ByVal pE As System.EventArgs) Handles PBHelpMedicalPARQ.Click
        AppHelp(Me, "Medical_History.htm", "B")
    End Sub

#End Region

#Region "HRQ"

    Private Sub RBYHRQ_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles RBYHRQ27.CheckedChanged, RBYHRQ26.CheckedChanged, RBYHRQ25.CheckedChanged, RBYHRQ24.CheckedChanged, RBYHRQ23.CheckedChanged, RBYHRQ22.CheckedChanged, RBYHRQ21.CheckedChanged, RBYHRQ20.CheckedChanged, RBYHRQ19.CheckedChanged, RBYHRQ18.CheckedChanged, RBYHRQ17.CheckedChanged, RBYHRQ16.CheckedChanged, RBYHRQ15.CheckedChanged, RBYHRQ14.CheckedChanged, RBYHRQ13.CheckedChanged, RBYHRQ12.CheckedChanged, RBYHRQ11.CheckedChanged, RBYHRQ10.CheckedChanged, RBYHRQ9.CheckedChanged, RBYHRQ8.CheckedChanged, RBYHRQ7.CheckedChanged, RBYHRQ6.CheckedChanged, RBYHRQ5.CheckedChanged, RBYHRQ4.CheckedChanged, RBYHRQ3.CheckedChanged, RBYHRQ2.CheckedChanged, RBYHRQ1.CheckedChanged, RBYHRQ0.CheckedChanged
        If Not NoUpdate And eventSender.Checked Then UpdateHRQStatus()
    End Sub

    Private Sub RBNHRQ_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles RBNHRQ9.CheckedChanged, RBNHRQ8.CheckedChanged, RBNHRQ7.CheckedChanged, RBNHRQ6.CheckedChanged, RBNHRQ5.CheckedChanged, RBNHRQ4.CheckedChanged, RBNHRQ3.CheckedChanged, RBNHRQ2.CheckedChanged, RBNHRQ1.CheckedChanged, RBNHRQ0.CheckedChanged, RBNHRQ18.CheckedChanged, RBNHRQ17.CheckedChanged, RBNHRQ16.CheckedChanged, RBNHRQ15.CheckedChanged, RBNHRQ14.CheckedChanged, RBNHRQ13.CheckedChanged, RBNHRQ12.CheckedChanged, RBNHRQ11.CheckedChanged, RBNHRQ10.CheckedChanged, RBNHRQ19.CheckedChanged, RBNHRQ27.CheckedChanged, RBNHRQ26.CheckedChanged, RBNHRQ25.CheckedChanged, RBNHRQ24.CheckedChanged, RBNHRQ23.CheckedChanged, RBNHRQ22.CheckedChanged, RBNHRQ21.CheckedChanged, RBNHRQ20.CheckedChanged
        If Not NoUpdate And eventSender.Checked Then UpdateHRQStatus()
    End Sub

    ''' <summary>
    ''' Questions 0 to 17 follow the same rules as the PAR-Q. In questions 18 to 27, the first Yes
    ''' is only counted and a warning needs a second Yes. For example, one Yes on question 20 with
    ''' every other answer No gives "C" and the no-warnings text. A second Yes on question 25 gives
    ''' "W".
    ''' </summary>
    Public Function UpdateHRQStatus() As Boolean
        Dim Incomplete As Boolean = False
        Dim FirstRedFlag As Short
        Dim X As Short
        Dim RBY As RadioButton
        Dim RBN As RadioButton
        Dim Status As String = "I"

        For X = 0 To 17
            RBY = GetControl("RBYHRQ" & X.ToString, TPHRQ.Controls)
            RBN = GetControl("RBNHRQ" & X.ToString, TPHRQ.Controls)

            If Not RBY.Checked And Not RBN.Checked Then
                Incomplete = True
            ElseIf RBY.Checked Then
                Status = "W"
            ElseIf RBN.Checked And Status <> "W" Then
                Status = "C"
            End If
        Next X


        ' FirstRedFlag counts the single Yes that is tolerated in the second group. It only ever
        ' moves from 0 to 1.
        FirstRedFlag = 0

        For X = 18 To 27
            RBY = GetControl("RBYHRQ" & X.ToString, TPHRQ.Controls)
            RBN = GetControl("RBNHRQ" & X.ToString, TPHRQ.Controls)

            If Not RBY.Checked And Not RBN.Checked Then
                Incomplete = True
            ElseIf RBY.Checked Then
                If FirstRedFlag = 0 Then
                    ' The first Yes in this group leaves Status unchanged. It neither raises a
                    ' warning nor counts as a No.
                    FirstRedFlag += 1
                Else
                    Status = "W"
                End If
            ElseIf RBN.Checked And Status <> "W" Then
                Status = "C"
            End If
        Next X

        If Status = "C" And Not Incomplete Then
            LHRQ.Text = "No Medical Warnings from the Health Risk Questionnaire."
            LHRQ.ForeColor = Color.Blue
            LHRQ.Visible = True
        ElseIf Status = "W" Then
            LHRQ.Text = "MEDICAL WARNING - Please have the Client consult a Doctor before working with the Client."
            LHRQ.ForeColor = Color.Red
            LHRQ.Visible = True
        Else
            LHRQ.Text = ""
            LHRQ.Visible = False
        End If
        ' Unlike the PAR-Q, the Tag depends only on whether every question is answered, whatever
        ' the status.
        If Incomplete Then
            LHRQ.Tag = "False"
        Else
            LHRQ.Tag = "True"
        End If

        UpdateMedicalStatus()
        Return True
    End Function

    ''' <summary>
    ''' Works like the PAR-Q clear but covers all 28 HRQ pairs, indexes 0 to 27.
    ''' </summary>
    Private Sub PBHRQClear_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PBHRQClear.Click
        Dim X As Short
        Dim RBY As RadioButton
        Dim RBN As RadioButton

        If Not Client Is Nothing Then
            If MsgBoxResult.No = MsgBox("Are you sure you want to clear the HRQ results?", MsgBoxStyle.YesNo, Security.Title) Then Exit Sub
        End If
        For X = 0 To 27
            RBY = GetControl("RBYHRQ" & X.ToString, TPHRQ.Controls)
            RBN = GetControl("RBNHRQ" & X.ToString, TPHRQ.Controls)
            RBY.Checked = False
            RBN.Checked = False
        Next X
        LHRQ.Text = ""
        SaveClientMedical()
        UpdateHRQStatus()

    End Sub

    ''' <summary>
    ''' Prints the HRQ worksheet topic in the same way as the PAR-Q printout: a TextControl loaded
    ''' from PicPath, then printed and disposed.
    ''' </summary>
    Private Sub PBHRQWorksheet_Click(ByVal pSender As Object, ByVal pE As System.EventArgs) Handles PBHRQWorksheet.Click
        Dim TX As New TextControl
        Dim Plan As CTopic

        If Security.Demo Then
            MsgBox("Reports may not be printed from the Demonstration Copy. Please contact " & GetReg("Supplier", "Sample Vendor Co.") & " at " & GetReg("SupplierPhone", "(555)555-0100") & " to purchase " & Security.Title & ".", MsgBoxStyle.OkOnly, Security.Title)
            Exit Sub
        End If

        Plan = New CTopic(11, "E")
        TX.CreateControl()
        TX.Load(PicPath & Plan.FileName & ".tx", StreamType.InternalFormat)
        Plan.Print(True, TX, "")
        TX.Dispose()
    End Sub

    Private Sub PBHelpMedicalHRQ_Click(ByVal pSender As Object, ByVal pE As System.EventArgs) Handles PBHelpMedicalHRQ.Click
        AppHelp(Me, "Medical_History.htm", "B")
    End Sub

#End Region

#Region "Custom"

    ''' <summary>
    ''' The questions dialog is modal. The custom tab is rebuilt after it closes so that added or
    ''' edited questions appear.
    ''' </summary>
    Private Sub PBAddEditQuestions_Click(ByVal pSender As Object, ByVal pE As System.EventArgs) Handles PBAddEditQuestions.Click
        Dim FQ As New FmQuestions

        FQ.ShowDialog(Me)
        PopulateCustom()
    End Sub

    ''' <summary>
    ''' Deletes every custom answer (TestId 4) for the current client without asking for
    ''' confirmation, then rebuilds the tab. No audit entry is written for the deletion.
    ''' </summary>
    Private Sub PBCustomClear_Click(ByVal pSender As Object, ByVal pE As System.EventArgs) Handles PBCustomClear.Click
        Dim SQLC As String
        If Client Is Nothing Then Exit Sub

        SQLC = "Delete From MedicalHistory where ClientId = " & Client.ClientId.ToString & " and TestId = 4"
        DC.Execute(SQLC)
        PopulateCustom()
    End Sub

    ''' <summary>
    ''' Handles a Yes on a custom question. The question id comes from the button's Tag. A row is
    ''' written only when there is no stored answer or the stored answer is "False", so checking a
    ''' Yes that is already stored writes no row and no audit entry.
    ''' </summary>
    Private Sub RBY_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
        Dim Rec As New CADORecordset
        Dim AuditText As String
        Dim qid As Long
        Dim SQLC As String

        If Not NoUpdate And eventSender.Checked Then
            qid = eventSender.Tag
            SQLC = "Select [Value] from MedicalHistory where ClientId = " & Client.ClientId.ToString & " and TestId = 4 and "
            SQLC = SQLC & "QuestionId = " & qid.ToString
            Rec.Open(SQLC, DB)

            ' OrElse keeps Fields from being read when the query returned no row.
            If Rec.EOF OrElse Rec.Fields("Value").value = "False" Then
                ' Deleting before inserting keeps at most one answer row per client, TestId and
                ' question.
                SQLC = "Delete from MedicalHistory where ClientId = " & Client.ClientId.ToString & " and TestId = 4 and "
                SQLC = SQLC & "QuestionId = " & qid.ToString
                DC.Execute(SQLC)
                SQLC = "Insert into MedicalHistory (ClientId, TestId, QuestionId, [Value]) Values (" & Client.ClientId.ToString
                SQLC = SQLC & ", 4, " & qid.ToString & ", 'True')"
                DC.Execute(SQLC)
                ' Builds the audit text as "*HRQ4", the id padded to three digits, the answer
                ' digit and a space. For example, question 7 answered Yes gives "*HRQ40071 ". A
                ' critical question then adds "*", followed by the question's description.
                AuditText = "*HRQ4"
                If qid > 99 Then
                    AuditText &= qid.ToString
                ElseIf qid > 9 Then
                    AuditText &= "0" & qid.ToString
                Else
                    AuditText &= "00" & qid.ToString
                End If
                AuditText &= "1 "
                SQLC = "Select Description, Critical from CustomMedical where QuestionId = " & qid.ToString
                Rec.Open(SQLC, DB)

                ' The recordset opened above is reused for this query. Reading Fields here expects
                ' a CustomMedical row for the question.
                If Rec.Fields("Critical").value Then AuditText &= "*"
                AuditText &= Rec.Fields("Description").value
                Rec.Close()
                Audit.Add(Client.ClientId, AuditText)
                UpdateCustomStatus()
            Else
                Rec.Close()
            End If
        End If

    End Sub

    ''' <summary>
    ''' Mirror of the Yes handler: it stores 'False' and writes the answer digit 0. Nothing is
    ''' written when "False" is already stored.
    ''' </summary>
    Private Sub RBN_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
        Dim Rec As New CADORecordset
        Dim AuditText As String
        Dim qid As Long
        Dim SQLC As String

        If Not NoUpdate And eventSender.Checked Then
            qid = eventSender.Tag

            SQLC = "Select [Value] from MedicalHistory where ClientId = " & Client.ClientId.ToString & " and TestId = 4 and "
            SQLC = SQLC & "QuestionId = " & qid.ToString
            Rec.Open(SQLC, DB)
            ' Here the first recordset is closed before the delete, while the Yes handler reopens
            ' it without an explicit close.
            If Rec.EOF OrElse Rec.Fields("Value").value = "True" Then
                Rec.Close()
                SQLC = "Delete from MedicalHistory where ClientId = " & Client.ClientId.ToString & " and TestId = 4 and "
                SQLC = SQLC & "QuestionId = " & qid.ToString
                DC.Execute(SQLC)
                SQLC = "Insert into MedicalHistory (ClientId, TestId, QuestionId, [Value]) Values (" & Client.ClientId.ToString
                SQLC = SQLC & ", 4, " & qid.ToString & ", 'False')"
                DC.Execute(SQLC)
                AuditText = "*HRQ4"
                If qid > 99 Then
                    AuditText &= qid.ToString
                ElseIf qid > 9 Then
                    AuditText &= "0" & qid.ToString
                Else
                    AuditText &= "00" & qid.ToString
                End If
                AuditText &= "0 "
                SQLC = "Select Description, Critical from CustomMedical where QuestionId = " & qid.ToString
                Rec.Open(SQLC, DB)
                If Rec.Fields("Critical").value Then AuditText &= "*"
                AuditText &= Rec.Fields("Description").value
                Rec.Close()
                Audit.Add(Client.ClientId, AuditText)
                UpdateCustomStatus()
            Else
                Rec.Close()
            End If
        End If

    End Sub

    ''' <summary>
    ''' Walks every Panel on the custom tab, where each panel holds one question's buttons. A Yes
    ''' counts as a warning only when the panel's Tag is "True". The result sets the tab caption,
    ''' the "LCustom" label, and the page Tag to "I", "W" or "H".
    ''' </summary>
    Private Sub UpdateCustomStatus()
        Dim X As Control
        Dim Warning As Boolean
        Dim Answered As Short
        Dim L As Label = Nothing
        Dim P As Panel
        Dim Y As System.Windows.Forms.RadioButton
        Dim QuestionCount As Double = 0
        Dim Incomplete As Boolean

        Warning = False
        Answered = 0

        For Each X In TPMedCustom.Controls
            ' The exact type name is compared, so a control of a type derived from Panel is not
            ' treated as a question.
            If X.GetType.ToString = "System.Windows.Forms.Panel" Then
                P = X
                Incomplete = True
                ' The loop variable is typed as RadioButton, so every control inside a question
                ' panel is expected to be a radio button.
                For Each Y In P.Controls
                    If (Y.Checked And Y.Text = "Yes") And P.Tag = "True" Then
                        Warning = True
                        Answered += 1
                    ElseIf Y.Checked Then
                        Answered += 1
                    End If
                    ' Each panel holds a Yes/No pair, and each button adds 0.5, so QuestionCount equals the
                    ' number of questions. Three answered questions give QuestionCount = 3.0 and Answered = 3.
                    QuestionCount += 0.5
                Next
            End If
        Next

        ' With no question panels, Incomplete keeps its default of False and Answered = QuestionCount = 0, so the
        ' tab reads complete with no warnings.
        If Answered = QuestionCount Then Incomplete = False
        ' The label is found by its name rather than by a field, because the tab's controls are
        ' rebuilt by PopulateCustom.
        For Each X In TPMedCustom.Controls
            If X.Name = "LCustom" Then
                L = X
                Exit For
            End If
        Next
        ' If any question is unanswered, the page is marked "I" and the label is cleared, unless a
        ' warning below overrides them.
        If Incomplete Then
            TBMedical.Tabs(3).Text = "Custom (Incomplete)"
            L.Text = ""
            L.ForeColor = System.Drawing.Color.Black
            TPMedCustom.Tag = "I"
        End If
        ' A warning overrides the incomplete marking of the label and Tag. The caption still reads
        ' "Incomplete" when questions remain blank. For example, a Yes on a flagged question with
        ' one question left blank gives the Tag "W" and red text under an "Incomplete" caption.
        If Warning Then
            If Not Incomplete Then TBMedical.Tabs(3).Text = "Custom (Complete)"
            L.Text = "MEDICAL WARNING - Please have the Client consult a Doctor before working with the Client."
            L.ForeColor = System.Drawing.Color.Red
            TPMedCustom.Tag = "W"
        ElseIf Not Incomplete Then
            L.Text = "No Medical Warnings from the Custom Health Questionnaire."
            TBMedical.Tabs(3).Text = "Custom (Complete)"
            L.ForeColor = System.Drawing.Color.Blue
            TPMedCustom.Tag = "H"

        End If
        UpdateMedicalStatus()

    End Sub

#End Region

End Class
