' Drives the reports tab and the client forms grid of the main form. The report click handler
' copies every report checkbox and filter control into one CReport and looks up the client's
' latest history and current meal plans. It also checks that each checked protocol's tests were
' performed, then asks CReport for a built ActiveReport and prints it, exports it to PDF or
' previews it in FmReport, depending on which button raised the click. GetClientForms binds all
' forms, joined to this client's ClientForms rows, to GRForms. The grid handlers blank a
' placeholder given date on load, rewrite each edited row into ClientForms and keep the given date
' locked until the form is complete.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports DataDynamics.ActiveReports
Imports DataDynamics.ActiveReports.Export.Pdf
Partial Public Class FmMain
    Inherits System.Windows.Forms.Form


    ' Purpose   : Print/export  reports
    ' Inputs    : Sender.name = Print or sender.name = Export
    ' Rev Hist  : 12/17/02 - Modified to complete active reports.
    Private Sub PBReportView_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PBPrintReports.Click, PBViewReports.Click, PBExportReports.Click
        Dim Print, Export As Boolean
        Dim Item As Short
        Dim Drow As DataRowView
        Dim Found As Boolean
        Dim Rs, Rs1, Rs2 As CADORecordset
        Dim ProtocolId As Short
        Dim SQL As String

        ' Mode flags: neither set means the View button raised the click, which ends in the modal
        ' preview at the bottom of this method.
        Print = False
        Export = False
        Rs = New CADORecordset
        Rs1 = New CADORecordset
        Rs2 = New CADORecordset
        ' Becomes True when a selected meal plan report finds no plan of its kind for the client;
        ' it only produces a message if no report at all ends up selected on Rp.
        Dim err As Boolean = False
        ' eventSender is typed as Object, so reading Name relies on late binding, which Option
        ' Strict Off allows.
        If eventSender.Name = "PBPrintReports" Then Print = True
        If eventSender.name = "PBExportReports" Then Export = True

        Dim Rp As New CReport
        ' The demo copy blocks only printing and exporting; viewing still runs through to the
        ' preview form.
        If Security.Demo And (Print Or Export) Then
            MsgBox("Reports may not be printed or exported from the Demonstration Copy. Please contact " + GetReg("Supplier", "ElteTo Systems, Inc.") + " at " + GetReg("SupplierPhone", "(555)010-0100") + " to purchase " + Security.Title + ".", MsgBoxStyle.OkOnly, Security.Title)
            Exit Sub
        End If
        Cursor.Current = Cursors.WaitCursor
        Rp.Trainer = Security.Practitioner
        Rp.StartDate = EnReportStart.Value
        Rp.EndDate = EnReportEnd.Value
        Rp.Client = Client
        If CBCoverReport.Checked Then Rp.RPCover = True
        If CBHealthReport.Checked Then
            ' Health risk reports are dated today rather than from the report date range.
            Rp.HealthStartDate = Now.Date
            Rp.RPHealthRisk = True
        End If
        If CBClientReport.Checked Then Rp.RPClientDemo = True
        If CBGoalReport.Checked Then Rp.RPClientGoals = True
        If CBFitnessReport.Checked Then Rp.RPSummary = True
        If CBTestsSummary.Checked Then Rp.RPTestSummary = True
        If CBTestsReport.Checked Then Rp.RPTests = True
        If CBReportsTestsRawData.Checked Then Rp.RPTestCalculations = True
        ' Three statements on one line, all governed by the If: a new CExercises is filled with
        ' the client's last program before the grid flag is set.
        If CBWorkoutReport.Checked Then Rp.Exercises = New CExercises : Rp.Exercises.GetLastProgram(Client.ClientId) : Rp.RPExerciseGrid = True
        If CBWorkoutBlankReport.Checked Then Rp.RPExerciseGridBlank = True
        If CBBarReport.Checked Then
            ' CommonFlag is shared by the bar and line exercise reports, so checking RBRCommon
            ' affects both when both are selected.
            If Me.RBRCommon.Checked Then Rp.CommonFlag = True
            Rp.RPExercisesBar = True
        End If
        If CBLineReport.Checked Then
            If Me.RBRCommon.Checked Then Rp.CommonFlag = True
            Rp.RPExercises = True
        End If
        If CBNutrSummaryReport.Checked Then Rp.RPNutInfo = True
        If CBCaloriesReport.Checked Then Rp.RPMets = True
        If CBClientActivity.Checked Then Rp.RPClientActivity = True
        If CBHistoryDetailReport.Checked Or CBHistoryMPMicro.Checked Or CBHistoryDeficienciesReport.Checked _
        Or CBHistoryExcessesReport.Checked Or CBHistoryShoppingReport.Checked Or CBHistoryRecipesReport.Checked _
        Or CBHistoryMPInfoReport.Checked Or CBHistoryMPReport.Checked Or CBHistoryMPSummaryReport.Checked Then
            ' Picks the history plan (code H) whose StartDate equals the client's latest H
            ' StartDate; if several share that date, the first row returned is used.
            SQL = "Select PlanId, PlanCode from Plan where PlanCode = 'H' and "
            SQL = SQL & "ClientId = " & Client.ClientId.ToString & " and StartDate = (Select max(StartDate) "
            SQL = SQL & "from Plan where PlanCode = 'H' and ClientId = " & Client.ClientId.ToString & ") "
            Rs.Open(SQL, DB)
            ' No history plan means none of the history flags are set and err is raised instead.
            If Not Rs.EOF Then
                Rp.PlanIdHistory = Rs.Fields("PlanId").value.ToString
                Rp.PlanCodeHistory = Rs.Fields("PlanCode").value
                If CBHistoryMPSummaryReport.Checked = True Then Rp.RPNutPlanSummaryHistory = True
                If CBHistoryMPReport.Checked = True Then Rp.RPNutPlanHistory = True
                If CBHistoryMPInfoReport.Checked = True Then Rp.RPNutPlanDetailHistory = True
                If CBHistoryMPMicro.Checked = True Then Rp.RPNutPlanMicroHistory = True
                If CBHistoryRecipesReport.Checked = True Then Rp.RPNutEntreesHistory = True
                If CBHistoryShoppingReport.Checked = True Then Rp.RPNutListHistory = True
                If CBHistoryDetailReport.Checked = True Then Rp.RPNutDetailsHistory = True
                If CBHistoryExcessesReport.Checked = True Then Rp.RPNutExHistory = True
                If CBHistoryDeficienciesReport.Checked = True Then Rp.RPNutDefHistory = True
            Else
                err = True
            End If
            Rs.Close()
        End If
        If CBMPSummaryReport.Checked Or CBMPReport.Checked Or CBMPNutrReport.Checked Or CBMPMicroNutr.Checked Or CBRecipesReport.Checked Or CBShoppingReport.Checked Or CBNutrReport.Checked _
         Or CBExcessesReport.Checked Or CBDeficienciesReport.Checked Then
            ' Same lookup as the history block, but for the current plan (code C) and the plain
            ' nutrition report flags.
            SQL = "Select PlanId, PlanCode from Plan where PlanCode = 'C' and "
            SQL = SQL & "ClientId = " & Client.ClientId.ToString & " and StartDate = (Select max(StartDate) "
            SQL = SQL & "from Plan where PlanCode = 'C' and ClientId = " & Client.ClientId.ToString & ") "
            Rs.Open(SQL, DB)
            If Not Rs.EOF Then
                Rp.PlanIdPlan = Rs.Fields("PlanId").value.ToString
                Rp.PlanCodePlan = Rs.Fields("PlanCode").value
                If CBMPSummaryReport.Checked = True Then Rp.RPNutPlanSummary = True
                If CBMPReport.Checked = True Then Rp.RPNutPlan = True
                If CBMPNutrReport.Checked = True Then Rp.RPNutPlanDetail = True
                If CBMPMicroNutr.Checked = True Then Rp.RPNutPlanMicro = True
                If CBRecipesReport.Checked = True Then Rp.RPNutEntrees = True
                If CBShoppingReport.Checked = True Then Rp.RPNutList = True
                If CBNutrReport.Checked = True Then Rp.RPNutDetails = True
                If CBExcessesReport.Checked = True Then Rp.RPNutEx = True
                If CBDeficienciesReport.Checked = True Then Rp.RPNutDef = True
            Else
                err = True
            End If
            Rs.Close()
        End If
        ' The group filters come from the R controls. Gender is stored as M, F or empty for any
        ' other selection.
        If CBGroupListReport.Checked Or CBGroupResultsReport.Checked Or CBGroupPerformanceReport.Checked Or CBGroupResults2Report.Checked Or CBGroupClientReport.Checked Then
            If CmRGender.SelectedItem = "Male" Then
                Rp.Gender = "M"
            ElseIf CmRGender.SelectedItem = "Female" Then
                Rp.Gender = "F"
            Else
                Rp.Gender = ""
            End If
            Rp.StartAge = EnRStartAge.Value
            Rp.EndAge = EnREndAge.Value
            ' Each category combo must have a selected DataRowView; its Code column becomes the
            ' category filter.
            Drow = CType(CmRCategory1.SelectedItem, DataRowView)
            Rp.CategoryId1 = Drow("Code")
            Drow = CType(CmRCategory2.SelectedItem, DataRowView)
            Rp.CategoryId2 = Drow("Code")
            Drow = CType(CmRCategory3.SelectedItem, DataRowView)
            Rp.CategoryId3 = Drow("Code")
            Drow = CType(CmRCategory4.SelectedItem, DataRowView)
            Rp.CategoryId4 = Drow("Code")
            Drow = CType(CmRCategory5.SelectedItem, DataRowView)
            Rp.CategoryId5 = Drow("Code")
            Drow = CType(CmRCategory6.SelectedItem, DataRowView)
            Rp.CategoryId6 = Drow("Code")
            If CBGroupListReport.Checked = True Then Rp.RPGroupList = True
            If CBGroupResultsReport.Checked = True Then Rp.RPGroupResults = True
            If CBGroupPerformanceReport.Checked = True Then Rp.RPGroupPerformance = True
            If CBGroupResults2Report.Checked = True Then Rp.RPGroupResults2 = True
            If CBGroupClientReport.Checked = True Then Rp.RPGroupClient = True
        End If
        ' The A-to-B comparison writes Gender, ages, categories and dates into the same properties
        ' the group block above uses. When both sets are checked, the A controls replace those
        ' values, including the report date range, and the B controls go into the separate B
        ' properties.
        If CBGroupAtoB.Checked Or CBGroupAtoBPercent.Checked Then
            If CmAGender.SelectedItem = "Male" Then
                Rp.Gender = "M"
            ElseIf CmAGender.SelectedItem = "Female" Then
                Rp.Gender = "F"
            Else
                Rp.Gender = ""
            End If
            Rp.StartAge = EnAStartAge.Value
            Rp.EndAge = EnAEndAge.Value
            Drow = CType(CmACategory1.SelectedItem, DataRowView)
            Rp.CategoryId1 = Drow("Code")
            Drow = CType(CmACategory2.SelectedItem, DataRowView)
            Rp.CategoryId2 = Drow("Code")
            Drow = CType(CmACategory3.SelectedItem, DataRowView)
            Rp.CategoryId3 = Drow("Code")
            Drow = CType(CmACategory4.SelectedItem, DataRowView)
            Rp.CategoryId4 = Drow("Code")
            Drow = CType(CmACategory5.SelectedItem, DataRowView)
            Rp.CategoryId5 = Drow("Code")
            Drow = CType(CmACategory6.SelectedItem, DataRowView)
            Rp.CategoryId6 = Drow("Code")
            Rp.StartDate = EnAStartDate.Value
            Rp.EndDate = EnAEndDate.Value
            If CmBGender.SelectedItem = "Male" Then
                Rp.BGender = "M"
            ElseIf CmBGender.SelectedItem = "Female" Then
                Rp.BGender = "F"
            Else
                Rp.BGender = ""
            End If
            Rp.BStartAge = EnBStartAge.Value
            Rp.BEndAge = EnBEndAge.Value
            Drow = CType(CmBCategory1.SelectedItem, DataRowView)
            Rp.BCategoryId1 = Drow("Code")
            Drow = CType(CmBCategory2.SelectedItem, DataRowView)
            Rp.BCategoryId2 = Drow("Code")
            Drow = CType(CmBCategory3.SelectedItem, DataRowView)
            Rp.BCategoryId3 = Drow("Code")
            Drow = CType(CmBCategory4.SelectedItem, DataRowView)
            Rp.BCategoryId4 = Drow("Code")
            Drow = CType(CmBCategory5.SelectedItem, DataRowView)
            Rp.BCategoryId5 = Drow("Code")
            Drow = CType(CmBCategory6.SelectedItem, DataRowView)
            Rp.BCategoryId6 = Drow("Code")
            Rp.BStartDate = EnBStartDate.Value
            Rp.BEndDate = EnBEndDate.Value
            If CBGroupAtoB.Checked = True Then Rp.RPGroupAtoB = True
            If CBGroupAtoBPercent.Checked = True Then Rp.RPGroupAtoBPercent = True
        End If

        ' Create the protocol report
        ' If all other protocols are performed
        For Item = 0 To LBProtocolReports.CheckedItems.Count - 1
            ' Check to see that we have protocol Id and a result
            SQL = "Select ProtocolId from TestProtocols where Description = '" & Replace(Convert.ToString(LBProtocolReports.CheckedItems.Item(Item)), "'", "''") & "'"
            Rs.Open(SQL, DB)
            ' An unknown protocol description ends the whole handler without a message or any
            ' report.
            If Rs.EOF Then Exit Sub
            ProtocolId = Rs.Fields(0).Value
            ' Distinct tests this client took inside the report range, used as the pool each
            ' protocol test is searched for in.
            SQL = "Select Distinct TestId, TestCode from ClientTests where ClientId = " & Client.ClientId.ToString
            SQL = SQL & " and CreateDate >= #" & Format(EnReportStart.Value, "MM\/dd\/yyyy") & "# and "
            ' The upper bound is the end date plus one day, so tests created during the end day
            ' still count; an end date of the 5th produces a bound of the 6th.
            SQL = SQL & " CreateDate <= #" & Format(DateAdd(DateInterval.Day, 1, EnReportEnd.Value), "MM\/dd\/yyyy") & "# "
            SQL = SQL & " order by TestId, TestCode"
            Rs.Open(SQL, DB)
            SQL = "Select TestId, TestCode from TestProtocolTests where ProtocolId = " & ProtocolId.ToString
            SQL = SQL & " order by TestId, TestCode "
            Rs1.Open(SQL, DB)
            ' Every test listed for the protocol must be found in the client's tests, either
            ' directly or through an alternative; the first test with neither stops the scan with
            ' Found False.
            While Not Rs1.EOF
                Found = False
                Rs.MoveFirst()
                ' And binds tighter than OrElse, so the field comparison runs only when Rs is not
                ' at EOF, and a match stops the scan on that row.
                While Not (Rs.EOF OrElse Rs.Fields("TestId").value = Rs1.Fields("TestId").value And Rs.Fields("TestCode").value = Rs1.Fields("TestCode").value)
                    Rs.MoveNext()
                End While
                ' If we didn't find the test performed, look for alternate tests
                If Rs.EOF Then
                    ' Alternatives are the non-primary members of the group whose primary entry is
                    ' the missing test, tried in TestOrder until one matches a performed test.
                    SQL = "Select TestId, TestCode from TestAlternative where GroupId = (Select GroupId from TestAlternative "
                    SQL = SQL & "where Primary = True and TestId = " & Rs1.Fields("TestId").value.ToString
                    SQL += " and TestCode = '" & Replace(Convert.ToString(Rs1.Fields("TestCode").value), "'", "''") & "') and Primary = False "
                    SQL = SQL & "order by TestOrder "
                    Rs2.Open(SQL, DB)
                    Do Until Rs2.EOF Or Found
                        Rs.MoveFirst()
                        Do Until Rs.EOF OrElse Rs.Fields("TestId").value = Rs2.Fields("TestId").value And Rs.Fields("TestCode").value = Rs2.Fields("TestCode").value
                            Rs.MoveNext()
                        Loop
                        If Not Rs.EOF Then Found = True
                        Rs2.MoveNext()
                    Loop
                    Rs2.Close()
                Else
                    Found = True
                End If
                If Not Found Then Exit While
                Rs1.MoveNext()
            End While
            Rs1.Close()
            Rs.Close()
            ' One protocol lacking a test aborts the whole request, including every other report
            ' already selected.
            If Not Found Then
                MsgBox("Unable to print report for " & LBProtocolReports.CheckedItems(Item) & " because all of the tests were not performed.", MsgBoxStyle.OkOnly, Security.Title)
                Exit Sub
            End If
            ' Appends the protocol: ProtocolLent is both the next free slot and the count of
            ' protocols stored.
            Rp.ProtocolId(Rp.ProtocolLent) = ProtocolId
            Rp.ProtocolLent += 1
            Rp.RPProtocols = True
        Next Item
        If CBSummaryReport.Checked = True Then Rp.RPFitnessBook = True
        ' The physiologic report is added only when both the checkbox is checked and PhysioTests()
        ' returns True.
        If CBPhysiologicReport.Checked Then If PhysioTests() Then Rp.RPPhysiologic = True
        If CBNutritionalSummaryReport.Checked = True Then Rp.RPNutrBook = True
        ' Rp.HasReport decides between two messages: no data when a plan lookup failed, or a
        ' request to select a report.
        If Not Rp.HasReport And err Then
            MsgBox("Unable to print reports. No Data found.", MsgBoxStyle.OkOnly, Security.Title)
        ElseIf Not Rp.HasReport Then
            MsgBox("Please select a report", MsgBoxStyle.OkOnly, Security.Title)
        Else

            Dim rpt As ActiveReport = Rp.GetReport

            ' A report with no pages is treated as an empty date range rather than being printed,
            ' exported or shown.
            If rpt.Document.Pages.Count = 0 Then
                MsgBox("No data found for reports. Check date range.", MsgBoxStyle.OkOnly, Security.Title)
            ElseIf Print Then
                rpt.Document.Print(True, True)
            ElseIf Export Then
                Dim saveDlg As New System.Windows.Forms.SaveFileDialog
                saveDlg.CheckPathExists = True
                saveDlg.AddExtension = True
                saveDlg.DefaultExt = ".pdf"
                saveDlg.FileName = Security.Title & ".pdf"
                saveDlg.Filter = "PDF Files (*.pdf)|*.pdf"
                saveDlg.OverwritePrompt = True
                saveDlg.Title = "Specify where to save the exported report:"
                saveDlg.ValidateNames = True
                ' Cancelling the dialog leaves without exporting.
                If saveDlg.ShowDialog = Windows.Forms.DialogResult.Cancel Then Exit Sub
                Cursor.Current = Cursors.WaitCursor
                Dim Pdf As New PdfExport
                ' Export failures are reported with the exception text instead of being raised.
                Try
                    Pdf.Export(rpt.Document, saveDlg.FileName)
                    MsgBox("Done", MsgBoxStyle.OkOnly, Security.Title)
                Catch ex As Exception
                    MsgBox("Unable to export. " & ex.Message, MsgBoxStyle.OkOnly, Security.Title)
                End Try
                Cursor.Current = Cursors.Default
            Else
                ' The preview receives both the settings and the built report.
                Dim FReport As New FmReport
                FReport.RptSettings = Rp
                FReport.rpt = rpt
                FReport.ShowDialog(Me)
            End If

        End If

    End Sub
    Private Sub PBHelpReports_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PBHelpReports.Click
        AppHelp(Me, "Reports_Overview.htm", "B")
    End Sub
    ' Purpose   : Load forms data source and set up columns
    Public Function GetClientForms() As Boolean
        ' The join condition on ClientId sits in the ON clause of the RIGHT JOIN. That keeps every
        ' form of type F, with empty Given, Complete and GivenDate for forms this client has no
        ' row for.
        Dim SQL As String
        SQL = "SELECT Forms.FormId, Forms.FormCode, Forms.FormType, Forms.FormName, Forms.FormFile, "
        SQL = SQL & "ClientForms.Given, ClientForms.Complete, ClientForms.GivenDate, ClientId "
        SQL = SQL & "FROM ClientForms RIGHT JOIN Forms ON (ClientForms.FormId = "
        SQL += "Forms.FormId and ClientId = " & Client.ClientId & ") WHERE "
        SQL = SQL & "FormType = 'F' "
        ' When Security.GetModule(17) is False, forms with NutFlag set are left out.
        If Not Security.GetModule(17) Then SQL = SQL & "and NutFlag = False "
        SQL = SQL & "order by Forms.FormName"
        DsForms.Open(SQL, DB)

        ' The grid is bound only on the first call; later calls reopen DsForms with the current
        ' client's data.
        If GRForms.DataSource Is Nothing Then
            ' get data source for checkbox grid
            GRForms.DataSource = DsForms.DataTable
        End If
        GRForms.DisplayLayout.Bands(0).Columns("FormName").CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        ' Always returns True.
        Return True
    End Function

    Private Sub GRForms_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles GRForms.InitializeRow
        ' AfterRowUpdate stores this placeholder date when a given form has no date; it is turned
        ' back into an empty cell here so the grid shows no date.
        If Not IsDBNull(e.Row.Cells("GivenDate").Value) AndAlso e.Row.Cells("GivenDate").Value = CDate("1/1/1900") Then
            e.Row.Cells("GivenDate").Value = DBNull.Value
            e.Row.Update()
        End If
    End Sub

    Private Sub GRForms_AfterRowUpdate(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.RowEventArgs) Handles GRForms.AfterRowUpdate
        Dim SQL As String
        With e.Row

            ' Delete-then-insert rewrites the client's row for this form. Unchecking Given leaves
            ' the form with no row, which GetClientForms then shows as not given.
            SQL = "Delete from ClientForms where ClientId = " & Client.ClientId.ToString & " and FormId = "
            SQL += .Cells("FormId").Value.ToString & " and FormCode = '" & Replace(Convert.ToString(.Cells("FormCode").Value), "'", "''") & "' "
            DC.Execute(SQL)
            If .Cells("Given").Text = "True" Then
                SQL = "Insert into ClientForms (ClientId, FormId, FormCode, Given, GivenDate, Complete) Values ("
                SQL += Client.ClientId.ToString & ", " & .Cells("FormId").Value.ToString & ", '"
                ' GivenDate is formatted with en-US month-first order whatever the machine's
                ' culture, matching the #-delimited date literal; an empty date is stored as the
                ' placeholder that InitializeRow blanks again.
                SQL += Replace(Convert.ToString(.Cells("FormCode").Value), "'", "''") & "', True, #" & If(IsDBNull(.Cells("GivenDate").Value), "1/1/1900", _
                CDate(.Cells("GivenDate").Value).ToString("MM/dd/yyyy", System.Globalization.CultureInfo.GetCultureInfo("en-US").DateTimeFormat)) & "#, "
                ' Complete goes into the statement as a boolean literal: False unless its cell
                ' says True (a form never given has no Complete yet).
                SQL = SQL & (.Cells("Complete").Text = "True").ToString & ")"
                DC.Execute(SQL)
            End If
        End With
    End Sub

    Private Sub GRForms_BeforeCellActivate(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CancelableCellEventArgs) Handles GRForms.BeforeCellActivate
        ' GivenDate cannot be entered until the row's Complete cell says True; cancelling here
        ' keeps the cell from activating.
        If e.Cell.Column.Key = "GivenDate" AndAlso e.Cell.Row.Cells("Complete").Text <> "True" Then
            e.Cancel = True
        End If
    End Sub

End Class
