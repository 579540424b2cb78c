''' <summary>
''' Builds a printed health-risk summary for one client from the questionnaire answers stored in
''' ClientHistory, using the CReport settings held in rptSettings. ReportStart sets the margins and
''' defaults the cut-off date, which the page header and the detail query then both read. The detail
''' section keeps only the newest answer for each question key, tallies PAR-Q, HRQ and custom
''' progress, collects the wording of affirmative answers through GetLabelText, and derives the
''' warning text from those tallies.
''' </summary>
Public Class RPHealthRisk
    ''' <summary>
    ''' Must be assigned before the report runs, because every section dereferences it without a
    ''' check.
    ''' </summary>
    Public rptSettings As CReport

    Private Sub RPHealthRisk_ReportStart(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ReportStart
        rptSettings.GetMargins(Document.Printer.PrinterSettings, Me.PageSettings)
        ' An unset date arrives as the default Date value, so both that case and a non-date fall
        ' back to today.
        If Not IsDate(rptSettings.HealthStartDate) OrElse rptSettings.HealthStartDate = CDate("1/1/0001") Then rptSettings.HealthStartDate = Now.Date
    End Sub

    Private Sub PageHeader1_Format(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PageHeader1.Format
        EnDate.Text = Format(Date.Now, "short date")
        ' A Page of -1 means the report's own page number is used; any other value is a running
        ' counter kept in the settings, so 3 becomes 4 on this page.
        If rptSettings.Page = -1 Then
            EnPage.Text = PageNumber.ToString
        Else
            rptSettings.Page += 1
            EnPage.Text = rptSettings.Page.ToString
        End If
        LTitle.Text = "Health Risk Report for " & rptSettings.Client.Name
        If IsDate(rptSettings.HealthStartDate) Then LTitle.Text &= " on " & Format(rptSettings.HealthStartDate, "short date")
        ImLogo.Image = rptSettings.GetLogoImage
    End Sub

    ''' <summary>
    ''' Searches controls by name, descending into GroupBox containers, and returns the text with
    ''' one trailing colon removed, or an empty string when nothing matches.
    ''' </summary>
    Private Function GetLabelText(ByRef Ctrls As Windows.Forms.Control.ControlCollection, ByVal N As String) As String
        For Each C As Windows.Forms.Control In Ctrls
            If C.Name = N Then
                If C.Text.Substring(C.Text.Length - 1, 1) = ":" Then
                    Return C.Text.Substring(0, C.Text.Length - 1)
                Else
                    Return C.Text
                End If
            ElseIf C.GetType.ToString = "System.Windows.Forms.GroupBox" Then
                Dim S As String = GetLabelText(C.Controls, N)
                If S <> "" Then Return S
            End If
        Next
        Return ""
    End Function

    Private Sub Detail1_Format(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Detail1.Format
        Dim RS As New CADORecordset, NQ As Short = 0, FQ As Short = 0, CD As Short = 0, LD As String, ND As String = "", SH As Short = 0, SPARQ As String = "", SHRQ As String = "", SCustom As String = "", PQ As Boolean = False, HQ As Boolean = False, CQ As Boolean = False

        EnMedications.Text = "No Notes" : EnAilments.Text = "No Notes" : EnSurgeries.Text = "No Notes" : EnAllergies.Text = "No Notes" : EnNotes.Text = "No Notes"

        ' The third column is the 8-character question key, so the ordering groups the answers to
        ' each question with the newest last.
        Dim SQL As String = "Select Description, CreateDate, Left(Description,8), Id from ClientHistory where ClientId = " & rptSettings.Client.ClientId.ToString
        SQL &= " and Left(Description, 4) = '*HRQ' "
        ' Appending 23:59:59 makes the cut-off day inclusive.
        SQL &= "and CreateDate <= #" & Format(rptSettings.HealthStartDate, "MM\/dd\/yyyy") & " 23:59:59# "
        SQL &= "order by 3, 2, 4 "
        RS.Open(SQL, DB)
        Do While Not RS.EOF
            LD = RS.Fields("Description").value
            RS.MoveNext()
            If Not RS.EOF Then ND = RS.Fields("Description").value
            ' Stops on the first row of the next key, or at EOF, so stepping back one row lands on
            ' the newest answer for this key and older answers are ignored; three rows for one key
            ' leave LD holding the third.
            Do Until RS.EOF OrElse LD.Substring(0, 8) <> ND.Substring(0, 8)
                RS.MoveNext()
                If Not RS.EOF Then ND = RS.Fields("Description").value
            Loop
            RS.MovePrevious()
            LD = RS.Fields("Description").value
            ' Character 4 selects the questionnaire: 1 is PAR-Q with its question digit at 7, 2 is
            ' HRQ with two digits at 6, 0 is notes, and anything else is custom with three digits
            ' at 5. Character 8 is the answer, where 1 is affirmative and 2 is not counted toward
            ' PAR-Q or HRQ.
            If CDbl(LD.Substring(4, 1)) = 1 Then
                If CDbl(LD.Substring(7, 1)) >= NQ And CDbl(LD.Substring(8, 1)) <> 2 Then NQ += 1
                If CDbl(LD.Substring(8, 1)) = 1 Then SPARQ &= GetLabelText(FMain.TPPARQ.Controls, "LPARQ" & LD.Substring(7, 1).ToString) & vbCrLf & vbCrLf : PQ = True
            ElseIf CDbl(LD.Substring(4, 1)) = 2 Then
                If CInt(LD.Substring(6, 2)) >= FQ And CDbl(LD.Substring(8, 1)) <> 2 Then FQ += 1
                If CDbl(LD.Substring(8, 1)) = 1 Then
                    SHRQ &= GetLabelText(FMain.TPHRQ.Controls, "LHRQ" & CInt(LD.Substring(6, 2)).ToString) & vbCrLf & vbCrLf
                    ' HRQ questions up to 17 flag on one affirmative answer, but later ones need
                    ' two, so SH holds the first; a yes on 20 alone only sets SH to 1, and a
                    ' second yes on 25 sets HQ.
                    If CInt(LD.Substring(6, 2)) <= 17 Then HQ = True Else If SH > 0 Then HQ = True Else SH += 1
                End If
            ElseIf CDbl(LD.Substring(4, 1)) = 0 Then
                ' Character 7 picks the notes box that receives the text from index 10; other
                ' digits leave the box at No Notes.
                Select Case LD.Substring(7, 1)
                    Case 0
                        EnMedications.Text = LD.Substring(10)
                    Case 1
                        EnAilments.Text = LD.Substring(10)
                    Case 2
                        EnSurgeries.Text = LD.Substring(10)
                    Case 3
                        EnNotes.Text = LD.Substring(10)
                    Case 4
                        EnAllergies.Text = LD.Substring(10)
                End Select
            Else
                If CInt(LD.Substring(5, 3)) >= CD Then CD += 1
                If CDbl(LD.Substring(8, 1)) = 1 Then
                    ' Only custom answers marked with * raise the custom flag, but unmarked
                    ' affirmative answers are still listed.
                    If LD.Substring(10, 1) = "*" Then
                        SCustom &= LD.Substring(11) & vbCrLf & vbCrLf
                        CQ = True
                    Else
                        SCustom &= LD.Substring(10) & vbCrLf & vbCrLf
                    End If
                End If
            End If
            RS.MoveNext()
        Loop
        RS.Close()

        'Set PARQ completion
        If NQ >= 7 Then
            ' The warning logic below tests these colours rather than the text, so the red/green
            ' choice is the completion state.
            EnPARQ.ForeColor = Color.Green
            EnPARQ.Text = "Complete"
        Else
            EnPARQ.ForeColor = Color.Red
            EnPARQ.Text = "Incomplete"
        End If

        'Set HRQ completion
        If FQ >= 28 Then
            EnHRQ.ForeColor = Color.Green
            EnHRQ.Text = "Complete"
        Else
            EnHRQ.ForeColor = Color.Red
            EnHRQ.Text = "Incomplete"
        End If

        'Set Custom completion
        SQL = "Select Count(QuestionId) from CustomMedical"
        RS.Open(SQL, DB)
        ' With no custom questions defined, the custom section is hidden, and the warning treats a
        ' hidden section like an incomplete one.
        If RS.EOF OrElse IsDBNull(RS.Fields(0).Value) OrElse RS.Fields(0).Value = 0 Then
            LCustom.Visible = False
            EnCustom.Visible = False
            LCustom2.Visible = False
            EnCustomQ.Visible = False
        ElseIf CD >= RS.Fields(0).Value Then
            EnCustom.ForeColor = Color.Green
            EnCustom.Text = "Complete"
        Else
            EnCustom.ForeColor = Color.Red
            EnCustom.Text = "Incomplete"
        End If
        RS.Close()

        'Set Affirmative question text
        EnParqQ.Text = SPARQ
        If EnParqQ.Text = "" Then EnParqQ.Text = "None"

        EnHrqQ.Text = SHRQ
        If EnHrqQ.Text = "" Then EnHrqQ.Text = "None"

        EnCustomQ.Text = SCustom
        If EnCustomQ.Text = "" Then EnCustomQ.Text = "None"

        'Set Warning message
        If (EnCustom.ForeColor = Color.Red Or Not EnCustom.Visible) And EnPARQ.ForeColor = Color.Red And EnHRQ.ForeColor = Color.Red And Not CQ And Not PQ And Not HQ Then
            EnWarning.Text = "No medical information has been captured for this client." : EnWarning.ForeColor = Color.Blue
        ElseIf PQ Or HQ Or CQ Then
            EnWarning.Text = "This client has pre-existing medical conditions. Please see the client's medical history before working with this client. " : EnWarning.ForeColor = Color.Red
            'Get Warning Details
            If PQ And HQ And CQ Then
                EnWarning.Text &= " (Based on PAR-Q, HRQ, and Custom)"
            ElseIf PQ And HQ Then
                EnWarning.Text &= " (Based on PAR-Q and HRQ)"
            ElseIf PQ And CQ Then
                EnWarning.Text &= " (Based on PAR-Q and Custom)"
            ElseIf HQ And CQ Then
                EnWarning.Text &= " (Based on HRQ and Custom)"
            ElseIf HQ Then
                EnWarning.Text &= " (Based on HRQ)"
            ElseIf CQ Then
                EnWarning.Text &= " (Based on Custom)"
            Else
                EnWarning.Text &= " (Based on PAR-Q)"
            End If
        Else
            ' The suffix names the completed sections and falls back to PAR-Q when no listed
            ' combination matches.
            EnWarning.Text = "The client has been deemed suitable for exercise based upon the medical questionnaires taken. Please see the medical questionnaires for more information." : EnWarning.ForeColor = Color.Blue
            'Get Success Details
            If EnCustom.ForeColor = Color.Green And EnCustom.Visible And EnPARQ.ForeColor = Color.Green And EnHRQ.ForeColor = Color.Green Then
                EnWarning.Text &= " (Based on PAR-Q, HRQ, and Custom)"
            ElseIf EnPARQ.ForeColor = Color.Green And EnHRQ.ForeColor = Color.Green Then
                EnWarning.Text &= " (Based on PAR-Q and HRQ)"
            ElseIf EnCustom.ForeColor = Color.Green And EnCustom.Visible And EnPARQ.ForeColor = Color.Green Then
                EnWarning.Text &= " (Based on PAR-Q and Custom)"
            ElseIf EnCustom.ForeColor = Color.Green And EnCustom.Visible And EnHRQ.ForeColor = Color.Green Then
                EnWarning.Text &= " (Based on HRQ and Custom)"
            ElseIf EnHRQ.ForeColor = Color.Green Then
                EnWarning.Text &= " (Based on HRQ)"
            ElseIf EnCustom.ForeColor = Color.Green And EnCustom.Visible Then
                EnWarning.Text &= " (Based on Custom)"
            Else
                EnWarning.Text &= " (Based on PAR-Q)"
            End If
        End If
    End Sub

    Private Sub PageFooter1_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageFooter1.Format
        ' The facility name comes from GetReg with an empty default.
        LFacility.Text = GetReg("Facility", "")
        EnProvidedBy.Text = Security.Practitioner
    End Sub
End Class
