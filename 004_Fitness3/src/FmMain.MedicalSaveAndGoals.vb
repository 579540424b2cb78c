' Saves the current client's medical questionnaire answers into MedicalHistory, works out an
' overall medical status from the questionnaire labels, prints or previews the health-risk report,
' and loads the client's goals into a grid. SaveClientMedical handles three groups of rows, each
' keyed by ClientId, TestId and QuestionId: TestId 1 for the seven PAR-Q yes/no pairs, TestId 2
' for the 28 HRQ pairs, and TestId 3 for five free-text fields. UpdateMedicalStatus reads state
' held in LPARQ, LHRQ and TPMedCustom. It returns "I", "H" or "W" and sets the tab captions and
' the LMedical banner to match. The print/view handler calls SaveClientMedical before building the
' report, so the report reads what is on screen. GetClientGoals picks an inner or a left join
' depending on CBSelectedGoals and limits goals by the licensed modules.
Option Strict Off
Option Explicit On

Imports Infragistics.Win
Imports C1.C1PrintDocument
Imports ActiveReports
Imports TxTextControl
Imports Keyoti.RapidSpell
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win.UltraWinGrid

Partial Public Class FmMain
    Inherits System.Windows.Forms.Form

#Region "Medical Methods"
    ''' <summary>
    ''' Returns the default False when no client is loaded, and True once all three question groups
    ''' have been processed. Each changed answer is written as a delete followed by an insert and is
    ''' recorded with an audit code.
    ''' </summary>
    Public Function SaveClientMedical() As Boolean
        ' Save all the medical data into the proper Q&A tables
        Dim Value As String = ""
        Dim QuestionOk As Boolean
        Dim ClientMed As New CADORecordset
        Dim test As Short

        ' Without a client there is no ClientId to key rows on, so nothing is written and the
        ' function returns False.
        If Client Is Nothing Then Exit Function

        ' Now for PAR-Q Questions
        QuestionOk = True
        ' PAR-Q question n uses the radio pair RBYPARQn/RBNPARQn on TPPARQ and is stored with
        ' TestId 1 and QuestionId n.
        For Index As Short = 0 To 6
            Dim caY As String = "RBYPARQ" & Index.ToString
            Dim caN As String = "RBNPARQ" & Index.ToString
            Dim Yes As RadioButton = GetControl(caY, TPPARQ.Controls)
            Dim No As RadioButton = GetControl(caN, TPPARQ.Controls)
            If Yes.Checked Or No.Checked Then

                Dim SQL As String = "Select [Value] from MedicalHistory where ClientId = " & Client.ClientId.ToString
                SQL = SQL & " and TestId = 1 and QuestionId = " & Index.ToString
                ClientMed.Open(SQL, DB)

                ' A row is rewritten only when none exists or the stored "True"/"False"
                ' contradicts the current choice. A matching answer leaves both the row and the
                ' audit trail untouched.
                If ClientMed.EOF OrElse (ClientMed.Fields("Value").value = "False" And Yes.Checked) OrElse (ClientMed.Fields("Value").value = "True" And No.Checked) Then
                    ClientMed.Close()
                    ' Deleting before inserting keeps at most one row per
                    ' ClientId/TestId/QuestionId.
                    SQL = "Delete from MedicalHistory where ClientId = " & Client.ClientId.ToString
                    SQL = SQL & " and TestId = 1 and QuestionId = " & Index.ToString
                    DC.Execute(SQL)
                    ' Save this one into the database
                    SQL = "Insert into MedicalHistory (ClientId, TestId, QuestionId, [Value]) values (" & Client.ClientId & ", 1, " & Index & ", '"
                    SQL = SQL & IIf(Yes.Checked, "True", "False") & "')"
                    DC.Execute(SQL)
                    ' The audit code is "*HRQ100", then the index, then 1 for Yes or 0 for No;
                    ' question 3 answered No gives "*HRQ10030".
                    Audit.Add(Client.ClientId, "*HRQ100" & Index.ToString & IIf(Yes.Checked, "1", "0") & " PARQ Question Answered")
                End If
            Else
                ' With neither button checked the question counts as cleared: any stored row is
                ' removed and audited with suffix 2, so question 5 gives "*HRQ10052".
                Dim SQL As String = "Select [Value] from MedicalHistory where ClientId = " & Client.ClientId.ToString
                SQL = SQL & " and TestId = 1 and QuestionId = " & Index.ToString
                ClientMed.Open(SQL, DB)
                If Not ClientMed.EOF Then
                    SQL = "Delete from MedicalHistory where ClientId = " & Client.ClientId.ToString
                    SQL = SQL & " and TestId = 1 and QuestionId = " & Index.ToString
                    DC.Execute(SQL)
                    Audit.Add(Client.ClientId, "*HRQ100" & Index.ToString & "2 PARQ Question Cleared")
                End If
                QuestionOk = False
            End If
        Next Index

        QuestionOk = True
        ' HRQ uses the same pattern with 28 pairs (RBYHRQn/RBNHRQn on TPHRQ) stored under TestId
        ' 2.
        For Index As Short = 0 To 27
            Dim caY As String = "RBYHRQ" & Index.ToString
            Dim caN As String = "RBNHRQ" & Index.ToString
            Dim Yes As RadioButton = GetControl(caY, TPHRQ.Controls)
            Dim No As RadioButton = GetControl(caN, TPHRQ.Controls)
            If Yes.Checked Or No.Checked Then
                Dim SQL As String = "Select [Value] from MedicalHistory where ClientId = " & Client.ClientId.ToString
                SQL = SQL & " and TestId = 2 and QuestionId = " & Index.ToString
                ClientMed.Open(SQL, DB)

                If ClientMed.EOF OrElse (ClientMed.Fields("Value").value = "False" And Yes.Checked) OrElse (ClientMed.Fields("Value").value = "True" And No.Checked) Then
                    ClientMed.Close()
                    SQL = "Delete from MedicalHistory where ClientId = " & Client.ClientId.ToString
                    SQL = SQL & " and TestId = 2 and QuestionId = " & Index.ToString
                    DC.Execute(SQL)
                    ' Save this one into the database
                    SQL = "Insert into MedicalHistory (ClientId, TestId, QuestionId, [Value]) values (" & Client.ClientId & ", 2, " & Index & ", '"
                    SQL = SQL & IIf(Yes.Checked, "True", "False") & "')"
                    DC.Execute(SQL)
                    ' The HRQ index is padded to two digits in the audit code. Index 7 answered
                    ' Yes gives "*HRQ20071", and index 12 answered No gives "*HRQ20120".
                    Value = "*HRQ20"
                    If Index > 9 Then
                        Value &= Index.ToString
                    Else
                        Value = Value & "0" & Index.ToString
                    End If
                    Value += IIf(Yes.Checked, "1", "0") & " HRQ Question Answered"
                    Audit.Add(Client.ClientId, Value)
                End If
            Else
                QuestionOk = False
                Dim SQL As String = "Select [Value] from MedicalHistory where ClientId = " & Client.ClientId.ToString
                SQL = SQL & " and TestId = 2 and QuestionId = " & Index.ToString
                ClientMed.Open(SQL, DB)
                If Not ClientMed.EOF Then
                    SQL = "Delete from MedicalHistory where ClientId = " & Client.ClientId.ToString
                    SQL = SQL & " and TestId = 2 and QuestionId = " & Index.ToString
                    DC.Execute(SQL)
                    Value = "*HRQ20"
                    If Index > 9 Then
                        Value &= Index.ToString
                    Else
                        Value = Value & "0" & Index.ToString
                    End If
                    ' A cleared HRQ question gets suffix 2 after the padded index, so index 4
                    ' gives "*HRQ20042".
                    Value &= "2 HRQ Question Cleared"
                    Audit.Add(Client.ClientId, Value)
                End If
            End If
        Next Index

        ' Now for the text based questions
        QuestionOk = False
        ' The free-text fields are stored under TestId 3: QuestionId 0 for medications, 1 for
        ' ailments, 2 for surgeries, 3 for other notes and 4 for allergies.
        For Index As Short = 0 To 4
            Select Case Index
                Case 0
                    Value = EnMedications.Text
                Case 1
                    Value = EnAilments.Text
                Case 2
                    Value = EnSurgeries.Text
                Case 3
                    Value = EnOtherNotes.Text
                Case 4
                    Value = EnAllergies.Text
            End Select
            ' Text that is empty or only whitespace counts as absent. Its row is deleted
            ' unconditionally and no audit entry is written.
            If Len(Trim(Value)) > 0 Then
                ' Save them here ...
                Dim SQL As String = "Select [Value] from MedicalHistory where ClientId = " & Client.ClientId.ToString
                SQL = SQL & " and TestId = 3 and QuestionId = " & Index.ToString
                ClientMed.Open(SQL, DB)

                ' The stored value is compared with the trimmed, DeQuote'd text, which is the same
                ' form that gets inserted, so unchanged text is not rewritten or re-audited.
                If ClientMed.EOF OrElse ClientMed.Fields("Value").value <> Trim(DeQuote(Value, False)) Then
                    ClientMed.Close()
                    SQL = "Delete from MedicalHistory where ClientId = " & Client.ClientId.ToString
                    SQL = SQL & " and TestId = 3 and QuestionId = " & Index.ToString
                    DC.Execute(SQL)
                    ' Save this one into the database
                    SQL = "Insert into MedicalHistory (ClientId, TestId, QuestionId, [Value]) values (" & Client.ClientId & ", 3, " & Index & ", '"
                    SQL &= Trim(DeQuote(Value, False)) & "')"
                    DC.Execute(SQL)
                    ' The audit code is "*HRQ000", then the index, then "0 " and the raw field
                    ' text, so allergies give "*HRQ00040 " followed by the text.
                    Audit.Add(Client.ClientId, "*HRQ000" & Index.ToString & "0 " & Value)
                    QuestionOk = True
                End If
            Else
                Dim SQL As String = "Delete from MedicalHistory where ClientId = " & Client.ClientId.ToString
                SQL = SQL & " and TestId = 3 and QuestionId = " & Index.ToString
                DC.Execute(SQL)
                QuestionOk = False
            End If
        Next Index
        Return True
    End Function

    ''' <summary>
    ''' Returns "I" when nothing qualifies, "H" when the client is deemed suitable, and "W" when a
    ''' warning applies. A later check can only raise the level, never lower it.
    ''' </summary>
    Function UpdateMedicalStatus() As String
        Dim QuestionOk As Boolean = False
        Dim MedicalStatus As String = "I"

        ' In this method QuestionOk becomes True at the first PAR-Q question with neither button
        ' checked, so False here means all seven are answered.
        For Index As Short = 0 To 6
            Dim caY As String = "RBYPARQ" & Index.ToString
            Dim caN As String = "RBNPARQ" & Index.ToString
            Dim Yes As RadioButton = GetControl(caY, TPPARQ.Controls)
            Dim No As RadioButton = GetControl(caN, TPPARQ.Controls)
            If Not (Yes.Checked Or No.Checked) Then
                QuestionOk = True
                Exit For
            End If
        Next
        ' Most severe reading will be what calls the MS (medical Status)
        If LPARQ.Text.Length > 5 AndAlso ((LPARQ.Text.Substring(0, 5) = "MEDIC") And (LPARQ.ForeColor = System.Drawing.Color.Red)) Then
            MedicalStatus = "W"
        ElseIf QuestionOk = False Then
            MedicalStatus = "H"
        End If

        If QuestionOk = False Then
            ' Lets see if we can put the message on the medical tab
            TBMedical.Tabs(0).Text = "PAR-Q (Complete)"
        Else
            TBMedical.Tabs(0).Text = "PAR-Q"
        End If

        ' HRQ is looked at only when PAR-Q has not already produced "W". HRQ completeness comes
        ' from LHRQ.Tag being "True", not from its radio buttons.
        If MedicalStatus <> "W" Then
            If LHRQ.Text.Length > 5 AndAlso ((LHRQ.Text.Substring(0, 5) = "MEDIC") And (LHRQ.ForeColor = System.Drawing.Color.Red)) Then
                MedicalStatus = "W"
            ElseIf LHRQ.Tag = "True" Then
                MedicalStatus = "H"
            End If
        End If

        If LHRQ.Tag = "True" Then
            ' Lets see if we can put the message on the medical tab
            TBMedical.Tabs(1).Text = "HRQ (Complete)"
        Else
            TBMedical.Tabs(1).Text = "HRQ"
        End If

        ' The custom tab's Tag can raise the status but never lower it. "W" overrides "I" or "H",
        ' while "H" only lifts "I".
        If TPMedCustom.Tag = "W" And (MedicalStatus = "I" Or MedicalStatus = "H") Then
            MedicalStatus = "W"
        ElseIf TPMedCustom.Tag = "H" And MedicalStatus = "I" Then
            MedicalStatus = "H"
        End If

        ' Each status sets the banner text and colour: blue for none or suitable, red for a
        ' warning.
        If MedicalStatus = "I" Then
            LMedical.Text = "No medical information has been captured for this client."
            LMedical.ForeColor = System.Drawing.Color.Blue
        ElseIf MedicalStatus = "W" Then
            LMedical.Text = "This client has pre-existing medical conditions. Please see the client's medical history before working with this client. "
            LMedical.ForeColor = System.Drawing.Color.Red
            ' The suffix names the sources behind the warning, testing the three-way combination
            ' first and single sources last. A warning can come only from LPARQ, LHRQ or the
            ' custom Tag, so the final Else covers PAR-Q alone.
            If LHRQ.Text.Length > 5 AndAlso LHRQ.Text.Substring(0, 5) = "MEDIC" AndAlso LHRQ.ForeColor = System.Drawing.Color.Red AndAlso
                LPARQ.Text.Length > 5 AndAlso LPARQ.Text.Substring(0, 5) = "MEDIC" AndAlso LPARQ.ForeColor = System.Drawing.Color.Red AndAlso
                TPMedCustom.Tag = "W" Then
                LMedical.Text += " (Based on PAR-Q, HRQ, and Custom)"
            ElseIf LHRQ.Text.Length > 5 AndAlso LHRQ.Text.Substring(0, 5) = "MEDIC" AndAlso LHRQ.ForeColor = System.Drawing.Color.Red AndAlso
                LPARQ.Text.Length > 5 AndAlso LPARQ.Text.Substring(0, 5) = "MEDIC" AndAlso LPARQ.ForeColor = System.Drawing.Color.Red Then
                LMedical.Text += " (Based on PAR-Q and HRQ)"
            ElseIf LPARQ.Text.Length > 5 AndAlso LPARQ.Text.Substring(0, 5) = "MEDIC" AndAlso LPARQ.ForeColor = System.Drawing.Color.Red AndAlso TPMedCustom.Tag = "W" Then
                LMedical.Text += " (Based on PAR-Q and Custom)"
            ElseIf LHRQ.Text.Length > 5 AndAlso LHRQ.Text.Substring(0, 5) = "MEDIC" AndAlso LHRQ.ForeColor = System.Drawing.Color.Red AndAlso TPMedCustom.Tag = "W" Then
                LMedical.Text += " (Based on HRQ and Custom)"
            ElseIf LHRQ.Text.Length > 5 AndAlso LHRQ.Text.Substring(0, 5) = "MEDIC" AndAlso LHRQ.ForeColor = System.Drawing.Color.Red Then
                LMedical.Text += " (Based on HRQ)"
            ElseIf TPMedCustom.Tag = "W" Then
                LMedical.Text += " (Based on Custom)"
            Else
                LMedical.Text += " (Based on PAR-Q)"
            End If
        ElseIf MedicalStatus = "H" Then
            LMedical.Text = "The client has been deemed suitable for exercise based upon the medical questionnaires taken. Please see the medical questionnaires for more information."
            LMedical.ForeColor = System.Drawing.Color.Blue
            ' For "H", a source counts when its Tag is "True" and its label is blue, or, for the
            ' custom tab, when its Tag is "H". The Else falls back to PAR-Q, which covers status
            ' raised only by a fully answered PAR-Q.
            If LHRQ.Tag = "True" And LHRQ.ForeColor = System.Drawing.Color.Blue And LPARQ.Tag = "True" And LPARQ.ForeColor = System.Drawing.Color.Blue And TPMedCustom.Tag = "H" Then
                LMedical.Text += " (Based on PAR-Q, HRQ, and Custom)"
            ElseIf LHRQ.Tag = "True" And LHRQ.ForeColor = System.Drawing.Color.Blue And LPARQ.Tag = "True" And LPARQ.ForeColor = System.Drawing.Color.Blue Then
                LMedical.Text += " (Based on PAR-Q and HRQ)"
            ElseIf LPARQ.Tag = "True" And LPARQ.ForeColor = System.Drawing.Color.Blue And TPMedCustom.Tag = "H" Then
                LMedical.Text += " (Based on PAR-Q and Custom)"
            ElseIf LHRQ.Tag = "True" And LHRQ.ForeColor = System.Drawing.Color.Blue And TPMedCustom.Tag = "H" Then
                LMedical.Text += " (Based on HRQ and Custom)"
            ElseIf LHRQ.Tag = "True" And LHRQ.ForeColor = System.Drawing.Color.Blue Then
                LMedical.Text += " (Based on HRQ)"
            ElseIf TPMedCustom.Tag = "H" Then
                LMedical.Text += " (Based on Custom)"
            Else
                LMedical.Text += " (Based on PAR-Q)"
            End If
        End If
        Return MedicalStatus
    End Function

    ''' <summary>
    ''' One handler serves eight buttons. The *Print buttons print straight away, and the *View
    ''' buttons open FmReport as a modal preview. Every button builds the same RPHealthRisk report
    ''' for the current client.
    ''' </summary>
    Private Sub PBPrintMedical_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PBPARQPrint.Click, PBPARQView.Click, PBHRQPrint.Click, PBHRQView.Click, PBNotesPrint.Click, PBNotesView.Click, PBCustomPrint.Click, PBCustomView.Click
        Dim gTheReport As Boolean = False
        Dim rptSettings As New CReport()
        Dim RptDlg As FmReport

        ' Button names are read late-bound from eventSender, which Option Strict Off permits.
        If eventSender.name = "PBPARQPrint" Or eventSender.Name = "PBHRQPrint" Or eventSender.Name = "PBNotesPrint" Or eventSender.name = "PBCustomPrint" Then gTheReport = True
        ' The demonstration copy blocks direct printing only; previews are still allowed.
        If Security.Demo And gTheReport Then
            MsgBox("Reports may not be printed from the Demonstration Copy. Please contact " & GetReg("Supplier", "Example Supplier Co.") & " at " & GetReg("SupplierPhone", "(555)010-0100") & " to purchase " & Security.Title & ".", MsgBoxStyle.OkOnly, Security.Title)
            Exit Sub
        End If
        ' Saving first makes the report read the answers currently on screen rather than the last
        ' saved ones.
        SaveClientMedical()

        rptSettings.Client = Client
        rptSettings.RPHealthRisk = True

        If gTheReport Then
            rptSettings.GetReport.Document.Print(True, True)
        Else
            RptDlg = New FmReport
            RptDlg.RptSettings = rptSettings
            RptDlg.ShowDialog(Me)
        End If
    End Sub

    Private Sub PBHelpMedicalNotes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PBHelpMedicalNotes.Click
        AppHelp(Me, "Medical_History.htm", "B")
    End Sub

#End Region

#Region "Trainer Methods"

    ''' <summary>
    ''' When CBSelectedGoals is checked, an inner join lists only goals assigned to the client.
    ''' Otherwise a left join lists every goal, with null ClientGoals columns where none is
    ''' assigned.
    ''' </summary>
    Function GetClientGoals() As Boolean
        ' load clients goals for the selected client
        Dim SQL As String

        If CBSelectedGoals.Checked Then
            SQL = "SELECT Goals.Description, Goals.GoalId, Goals.GoalCode, "
            SQL &= "ClientGoals.ClientId, ClientGoals.Status, "
            SQL &= "ClientGoals.CreateDate, ClientGoals.AchievedDate "
            SQL &= "FROM Goals, ClientGoals where Goals.GoalId = "
            SQL &= "ClientGoals.GoalId AND Goals.GoalCode = ClientGoals.GoalCode "
            SQL &= "AND ClientId = " & Client.ClientId & " and "
            ' Module 0 goals are always included; module 20 is added when Security.IsFunctional
            ' and module 17 when Security.IsNutrition.
            SQL &= "([Module] = 0 "
            If Security.IsFunctional() Then SQL &= "or [Module] = 20 "
            If Security.IsNutrition() Then SQL &= "or [Module] = 17 "
            SQL &= ") "
            SQL &= "order by Goals.Description"
        Else
            SQL = "SELECT Goals.Description, Goals.GoalId, Goals.GoalCode, "
            SQL &= "ClientGoals.ClientId, ClientGoals.Status, "
            SQL &= "ClientGoals.CreateDate, ClientGoals.AchievedDate "
            SQL &= "FROM Goals LEFT JOIN ClientGoals ON (Goals.GoalId = "
            SQL &= "ClientGoals.GoalId AND Goals.GoalCode = ClientGoals.GoalCode "
            ' The ClientId test sits inside the ON clause so that unassigned goals survive the
            ' left join. Moving it to the WHERE clause would drop them and make the join act like
            ' an inner join.
            SQL &= "AND ClientId = " & Client.ClientId & ") where "
            SQL &= "([Module] = 0 "
            If Security.IsFunctional() Then SQL &= "or [Module] = 20 "
            If Security.IsNutrition() Then SQL &= "or [Module] = 17 "
            SQL &= ") "
            SQL &= "order by Goals.Description"
        End If

        DsGoals.Open(SQL, DB)
        ' The grid is bound only while it has no data source; later calls reopen DsGoals without
        ' rebinding.
        If GRGoals.DataSource Is Nothing Then GRGoals.DataSource = DsGoals.DataTable
        Return True
    End Function
#End Region

End Class
