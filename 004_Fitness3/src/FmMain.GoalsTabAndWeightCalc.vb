' Handles the goals and weight-calculation tabs of the main form, keeping grid cells, screen
' controls and the database in step. Goal grid edits keep the Selected, Achieved, Status and date
' cells consistent, and then UpdateGoalRow rewrites the client's ClientGoals record.
' GetClientWeightCalc loads weights and the client's target, RMR and activity settings into
' controls, with NoInfo set so the value-changed handlers skip recalculation. Buttons that open
' another dialog call SaveClientWeight first and reload afterwards, so unsaved target settings
' survive the reload.
Imports Infragistics.Win.UltraWinGrid

Partial Public Class FmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Saves one goal row by deleting any record for this client, GoalId and GoalCode, then
    ''' inserting a fresh one only when the row is Selected and CreateDate holds a date. Unchecking
    ''' a goal therefore just removes its record. Dates are written as #MM/dd/yyyy# literals
    ''' formatted with en-US, so the database reads the month first whatever the machine culture is.
    ''' For example, day 5 of month 3 becomes #03/05/…#.
    ''' </summary>
    Private Sub UpdateGoalRow(ByRef R As UltraGridRow)
        Dim T As String
        Dim D As Date

        'Delete row
        T = "Delete from ClientGoals where ClientId = " & Client.ClientId.ToString
        T = T & " and GoalId = " & R.Cells("GoalId").Value.ToString & " and "
        ' Single quotes are doubled so that a code containing an apostrophe stays inside the SQL
        ' string literal.
        T = T & "GoalCode = '" & Replace(R.Cells("GoalCode").Value.ToString, "'", "''") & "'"
        DC.Execute(T)

        'Add Row
        If R.Cells("Selected").Value AndAlso IsDate(R.Cells("CreateDate").Value) Then
            T = "Insert into ClientGoals (ClientId, GoalId, GoalCode, Status, CreateDate, "
            T = T & "AchievedDate) Values (" & Client.ClientId
            T = T & ", " & R.Cells("GoalId").Value.ToString
            T = T & ", '" & Replace(R.Cells("GoalCode").Value.ToString, "'", "''")
            ' Status is 'A' when Achieved is checked and otherwise 'S'; Achieved takes precedence
            ' over Selected.
            T = T & "', " & IIf(R.Cells("Achieved").Value, "'A'", IIf(R.Cells("Selected").Value, "'S'", "null"))
            If R.Cells("Selected").Value AndAlso IsDate(R.Cells("CreateDate").Value) Then
                D = R.Cells("CreateDate").Value
                T = T & ", #" & D.ToString("MM/dd/yyyy", System.Globalization.CultureInfo.GetCultureInfo("en-US").DateTimeFormat) & "#, "
            Else
                T = T & ", NULL, "
            End If
            ' AchievedDate is stored only when Achieved is checked and the cell holds a date;
            ' otherwise NULL is written.
            If R.Cells("Achieved").Value AndAlso IsDate(R.Cells("AchievedDate").Value) Then
                D = R.Cells("AchievedDate").Value
                T = T & "#" & D.ToString("MM/dd/yyyy", System.Globalization.CultureInfo.GetCultureInfo("en-US").DateTimeFormat) & "#)"
            Else
                T = T & "NULL)"
            End If
            DC.Execute(T)
            ' Only the insert path is audited, so a goal removed by unselecting it leaves no audit
            ' entry.
            Audit.Add(Client.ClientId, "Added/Updated Goal " & R.Cells("Description").Value & " for Client " & Client.Name)
        End If
    End Sub

    ''' <summary>
    ''' Handles check-box edits in the goals grid. Changes raised while InitializeRow is setting
    ''' values are ignored.
    ''' </summary>
    Private Sub GRGoals_CellChange(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CellEventArgs) Handles GRGoals.CellChange
        If e.Cell.Row.InInitializeRowEvent Then Exit Sub

        ' Events are turned off so that setting sibling cells below does not re-enter this handler
        ' or AfterCellUpdate. They are turned back on after the save.
        GRGoals.EventManager.AllEventsEnabled = False
        If e.Cell.Column.Header.Caption = "Selected" Then
            ' Cell.Text is tested because, during CellChange, the pending check-box edit has not
            ' yet been committed to Value.
            If e.Cell.Text = "True" Then
                e.Cell.Row.Cells("Status").Value = "S"
                e.Cell.Row.Cells("CreateDate").Value = Now.Date
            Else
                e.Cell.Row.Cells("Status").Value = DBNull.Value
                e.Cell.Row.Cells("CreateDate").Value = DBNull.Value
                ' An achieved goal must also be selected, so unselecting clears the achievement
                ' and its date too.
                If e.Cell.Row.Cells("Achieved").Value Then
                    e.Cell.Row.Cells("AchievedDate").Value = DBNull.Value
                    e.Cell.Row.Cells("Achieved").Value = False
                End If
            End If
        ElseIf e.Cell.Column.Header.Caption = "Achieved" Then
            If e.Cell.Text = "True" Then
                e.Cell.Row.Cells("Status").Value = "A"
                e.Cell.Row.Cells("AchievedDate").Value = Now.Date
                ' Marking a goal achieved implies it is selected. If it was not, it is selected
                ' with today as its create date.
                If Not e.Cell.Row.Cells("Selected").Value Then
                    e.Cell.Row.Cells("Selected").Value = True
                    e.Cell.Row.Cells("CreateDate").Value = Now.Date
                End If
            Else
                ' Unchecking Achieved falls back to status 'S' if the goal is still selected, or
                ' to null if it is not.
                If e.Cell.Row.Cells("Selected").Value Then
                    e.Cell.Row.Cells("Status").Value = "S"
                Else
                    e.Cell.Row.Cells("Status").Value = DBNull.Value
                End If
                e.Cell.Row.Cells("AchievedDate").Value = DBNull.Value
            End If
        End If
        ' Each check-box change is written to the database at once.
        UpdateGoalRow(e.Cell.Row)
        GRGoals.EventManager.AllEventsEnabled = True
    End Sub

    ''' <summary>
    ''' Mirrors the check-box rules for the two date columns, which are matched by header caption.
    ''' Clearing a date undoes the matching check box, and entering a date sets it.
    ''' </summary>
    Private Sub GRGoals_AfterCellUpdate(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CellEventArgs) Handles GRGoals.AfterCellUpdate
        If e.Cell.Row.InInitializeRowEvent Then Exit Sub

        GRGoals.EventManager.AllEventsEnabled = False
        If e.Cell.Column.Header.Caption = "Selected Date" Then
            ' Clearing the selected date deselects the goal and, since an achievement needs a
            ' selection, also clears Achieved and its date.
            If e.Cell.Value Is DBNull.Value Then
                e.Cell.Row.Cells("Status").Value = DBNull.Value
                e.Cell.Row.Cells("Selected").Value = False
                If e.Cell.Row.Cells("Achieved").Value Then
                    e.Cell.Row.Cells("Achieved").Value = False
                    e.Cell.Row.Cells("AchievedDate").Value = DBNull.Value
                End If
            Else
                e.Cell.Row.Cells("Status").Value = "S"
                e.Cell.Row.Cells("Selected").Value = True
            End If
        ElseIf e.Cell.Column.Header.Caption = "Achieved Date" Then
            If e.Cell.Value Is DBNull.Value Then
                If e.Cell.Row.Cells("Selected").Value Then
                    e.Cell.Row.Cells("Status").Value = "S"
                Else
                    e.Cell.Row.Cells("Status").Value = DBNull.Value
                End If
                e.Cell.Row.Cells("Achieved").Value = False
            Else
                ' Entering an achieved date on an unachieved goal marks it achieved, and selects
                ' it with today's create date if needed. If the goal is already achieved, only the
                ' new date is saved.
                If e.Cell.Row.Cells("Achieved").Value = False Then
                    e.Cell.Row.Cells("Status").Value = "A"
                    e.Cell.Row.Cells("Achieved").Value = True
                    If e.Cell.Row.Cells("Selected").Value = False Then
                        e.Cell.Row.Cells("Selected").Value = True
                        e.Cell.Row.Cells("CreateDate").Value = Now.Date
                    End If
                End If
            End If
        End If
        UpdateGoalRow(e.Cell.Row)
        GRGoals.EventManager.AllEventsEnabled = True
    End Sub

    ''' <summary>
    ''' Replaces the grid's own error display with a single message whenever a cell value cannot be
    ''' converted.
    ''' </summary>
    Private Sub GRGoals_CellDataError(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CellDataErrorEventArgs) Handles GRGoals.CellDataError
        e.RaiseErrorEvent = False
        MsgBox("A valid date must be entered.", MsgBoxStyle.OkOnly, Security.Title)
    End Sub

    ''' <summary>
    ''' Derives the unbound check boxes from Status as rows load. Any non-null status means
    ''' Selected, and 'A' also means Achieved. When the status is null, the check boxes keep their
    ''' loaded values.
    ''' </summary>
    Private Sub GRGoals_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles GRGoals.InitializeRow
        If Not IsDBNull(e.Row.Cells("Status").Value) Then
            e.Row.Cells("Selected").Value = True
            e.Row.Cells("Achieved").Value = IIf(e.Row.Cells("Status").Value = "A", True, False)
        End If
    End Sub

    ''' <summary>
    ''' Shared by the view and print buttons, which are told apart by the sender's Name. The demo
    ''' restriction blocks printing only, so viewing still works.
    ''' </summary>
    Private Sub PBViewGoals_Click(ByVal eventSender As Object, ByVal eventArgs As System.EventArgs) Handles PBPrintGoals.Click, PBViewGoals.Click
        Dim F As FmReport
        Dim PrintNow As Boolean = False
        F = New FmReport
        Dim CR As New CReport

        If eventSender.Name = "PBPrintGoals" Then PrintNow = True

        If Security.Demo And PrintNow Then
            MsgBox("Reports may not be printed from the Demonstration Copy. Please contact " & GetReg("Supplier", "ElteTo Systems, Inc.") & " at " & GetReg("SupplierPhone", "(800)555-0100") & " to purchase " & Security.Title & ".", MsgBoxStyle.OkOnly, Security.Title)
            Exit Sub
        End If

        CR.Client = Client
        CR.StartDate = EnReportStart.Value
        CR.EndDate = EnReportEnd.Value

        ' Module 17 without module 15 selects the goal-list report; every other combination
        ' selects the full goals report.
        If Security.GetModule(17) And Not Security.GetModule(15) Then
            CR.RPClientGoalList = True
        Else
            CR.RPClientGoals = True
        End If

        If PrintNow Then
            ' Printing goes straight to the report document without opening the preview form.
            CR.GetReport.Document.Print(True, True)
        Else
            F.RptSettings = CR
            F.ShowDialog(Me)
        End If
    End Sub

    ''' <summary>
    ''' Rebuilds the goal list whenever the selected-goals filter is toggled.
    ''' </summary>
    Private Sub CBCheckChanged_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CBSelectedGoals.CheckedChanged
        GetClientGoals()
    End Sub

    Private Sub PBHelpGoals_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PBHelpGoals.Click
        AppHelp(Me, "Set_Goals.htm", "F")
    End Sub

    Private Sub EnTargetWeight_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EnTargetWeight.ValueChanged
        ' NoInfo is True while GetClientWeightCalc fills the controls, which stops each value it
        ' sets from triggering a recalculation.
        If NoInfo Then Exit Sub

        RefreshClientWeight()
    End Sub

    Private Sub EnTargetWeightDate_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EnTargetWeightDate.ValueChanged
        If NoInfo Then Exit Sub

        RefreshClientWeight()
    End Sub

    ''' <summary>
    ''' Only the button that became checked refreshes, so switching modes causes one recalculation.
    ''' These handlers do not test NoInfo, so setting Checked inside GetClientWeightCalc refreshes
    ''' as well.
    ''' </summary>
    Private Sub RBLoseDate_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RBLoseDate.CheckedChanged
        If RBLoseDate.Checked Then
            EnTargetWeightDate.Enabled = True
            RefreshClientWeight()
        Else
            EnTargetWeightDate.Enabled = False
        End If
    End Sub

    Private Sub RBLoseAmount_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RBLoseAmount.CheckedChanged
        If RBLoseAmount.Checked Then
            EnTargetWeight.Enabled = True
            RefreshClientWeight()
        Else
            EnTargetWeight.Enabled = False
        End If
    End Sub

    Private Sub PBStandardActivity_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PBStandardActivity.Click
        Dim T As String

        ' A blank code is neither null nor 'C'. On reload this shows the standard radio buttons
        ' and falls into Case Else, which leaves none of them checked.
        T = "Update Client Set ActivityLevelCode = ' ' where ClientId = " & Client.ClientId.ToString
        DC.Execute(T)
        GetClientWeightCalc()
    End Sub

    Private Sub PBRMR_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PBRMR.Click
        Dim F As New FmRMR

        ' The current target settings are saved first, because GetClientWeightCalc reloads them
        ' from the database after the dialog closes.
        SaveClientWeight()
        F.Client = Client
        F.ShowDialog(Me)

        GetClientWeightCalc()
    End Sub

    Private Sub PBCustomActivity_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PBCustomActivity.Click
        Dim F As New FmActivity

        SaveClientWeight()
        F.ClientId = Client.ClientId
        F.ShowDialog(Me)

        GetClientWeightCalc()
    End Sub

    ''' <summary>
    ''' Loads the weight history and the client's weight-plan settings into the tab. It always
    ''' returns True.
    ''' </summary>
    Public Function GetClientWeightCalc() As Boolean
        Dim T As String
        Dim DSClient As New CADORecordset
        Dim DSCheckBody As New CADORecordset
        Dim RMR As String

        ' Reset to False only at the end, after both refresh calls.
        NoInfo = True
        ''Can not change weight while getting as it will change the client selection

        T = "SELECT ClientTests.Value, ClientTests.Goal, CreateDate, ListCode.Description, Key from "
        ' Weights are ClientTests rows with TestId 2 and code 'E', joined to list 14 for the unit
        ' description. A TestUnitsCode of -1 matches the list's default unit. Rows come back
        ' oldest first.
        T = T & "ClientTests, ListCode where TestId = 2 and TestCode = 'E' and "
        T = T & "ListCode = 14 and (TestUnitsCode = Code or (TestUnitsCode = -1 and Default = True)) "
        T = T & "and ClientId = " & Client.ClientId
        T = T & " order by CreateDate "

        DsClientWeight.Open(T, DB)

        ' The grid is bound only on the first call; later calls reopen the recordset that already
        ' backs it.
        If GRWeight.DataSource Is Nothing Then GRWeight.DataSource = DsClientWeight.DataTable

        T = "Select TargetWeightDate, ActivityLevelCode, RMR, TargetWeightAmount from Client where ClientId = "
        T = T & Client.ClientId.ToString

        DSClient.Open(T, DB)

        'Display Desired Weight and Time or both
        If Not IsDBNull(DSClient.Fields("TargetWeightAmount").value) Then
            RBLoseAmount.Checked = True
            Try
                EnTargetWeight.Value = DSClient.Fields("TargetWeightAmount").value
            Catch
                EnTargetWeight.Value = 0
            End Try
        Else
            If IsDate(DSClient.Fields("TargetWeightDate").Value) Then
                RBLoseDate.Checked = True
                EnTargetWeightDate.Value = DSClient.Fields("TargetWeightDate").Value
            Else
                RBLoseDate.Checked = True
                EnTargetWeightDate.Value = DBNull.Value
            End If
        End If

        'Show RMR Type
        If IsDBNull(DSClient.Fields("RMR").value) OrElse (DSClient.Fields("RMR").value = "") Then
            RMR = GetReg("RMR", "M")
        Else
            RMR = DSClient.Fields("RMR").value
        End If

        If RMR = "B" Then
            LRMR.Text = "Using the Harris-Benedict equation to calculate the Basal Metabolic Rate."
        ElseIf RMR = "M" Then
            LRMR.Text = "Using the Mifflin equation to calculate the Basal Metabolic Rate."
        ElseIf RMR = "K" Then
            LRMR.Text = "Using the Katch-McArdle equation to calculate the Basal Metabolic Rate."
        Else
            LRMR.Text = "Using a custom measurement to determine Basal Metabolic Rate."
        End If

        'Show Activity Level
        If Not IsDBNull(DSClient.Fields("ActivityLevelCode").value) AndAlso DSClient.Fields("ActivityLevelCode").value = "C" Then

            RBActivityVeryLight.Visible = False
            RBActivityVeryLight.Checked = False
            RBActivityLight.Visible = False
            RBActivityLight.Checked = False
            RBActivityModerate.Visible = False
            RBActivityModerate.Checked = False
            RBActivityHeavy.Visible = False
            RBActivityHeavy.Checked = False

            LActivity.Visible = True
            PBStandardActivity.Visible = True

            LActivity.Text = "Using Custom Activity Level. "
            ' Warnings are appended to the label: one when no weight exists, and, with the 'K'
            ' method, one when no Body Fat test exists.
            If DsClientWeight.RecordCount = 0 Then LActivity.Text &= "Unable to calculate because a weight for the client has not been entered. Please enter below. "
            If RMR = "K" Then
                T = "Select SubDescription from Tests, ClientTests where Tests.TestId = ClientTests.TestId and "
                T = T & "Tests.TestCode = ClientTests.TestCode and SubDescription = 'Body Fat' and ClientId = "
                T = T & Client.ClientId.ToString
                DSCheckBody.Open(T, DB)
                If DSCheckBody.EOF Then LActivity.Text &= "Unable to calculate because a Body Fat calculation for the client has not been entered. Please go to the Tests tab and perform a Body Fat test."
                DSCheckBody.Close()
            End If
        Else
            LActivity.Visible = False
            PBStandardActivity.Visible = False
            RBActivityVeryLight.Visible = True
            RBActivityLight.Visible = True
            RBActivityModerate.Visible = True
            RBActivityHeavy.Visible = True
            If IsDBNull(DSClient.Fields("ActivityLevelCode").Value) Then
                RBActivityVeryLight.Checked = True
            Else
                Select Case DSClient.Fields("ActivityLevelCode").Value
                    Case "I"
                        RBActivityVeryLight.Checked = True
                    Case "S"
                        RBActivityLight.Checked = True
                    Case "M"
                        RBActivityModerate.Checked = True
                    Case "A"
                        RBActivityHeavy.Checked = True
                    Case Else
                        RBActivityVeryLight.Checked = False
                        RBActivityLight.Checked = False
                        RBActivityModerate.Checked = False
                        RBActivityHeavy.Checked = False
                End Select
            End If
        End If

        DSClient.Close()

        'Set Umetric Increments
        If GetReg("Metric", "False") = "True" Then
            LLose.Text = "kilograms every week until goal achieved."
            EnTargetWeight.Maximum = 1
            EnTargetWeight.Minimum = -1
            EnTargetWeight.Increment = 0.1D
        Else
            LLose.Text = "lbs every week until goal achieved."
            EnTargetWeight.Maximum = 2
            EnTargetWeight.Minimum = -2
            EnTargetWeight.Increment = 0.25D
        End If

        ' Both refreshes run only after every control has been set, so they see the complete
        ' loaded state.
        RefreshClientIdealWeight()
        RefreshClientWeight()
        NoInfo = False
        GetClientWeightCalc = True
    End Function

    Private Sub PBAddWeight_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PBAddWeight.Click
        Dim F As New FmAddWeight

        SaveClientWeight()
        F.ClientId = Client.ClientId
        ' A Key of -1 opens the weight dialog for a new entry.
        F.Key = -1
        F.ShowDialog(Me)
        ' The audit entry is written whenever the dialog closes, whether or not anything was
        ' changed.
        Audit.Add(Client.ClientId, "Weight Information has been added or changed for " & Client.Name)
        GetClientWeight()
        RefreshClientWeight()
    End Sub

    Private Sub PBEditWeight_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PBEditWeight.Click
        Dim F As New FmAddWeight

        If GRWeight.ActiveRow Is Nothing Then
            MsgBox("A weight must be selected to edit.", MsgBoxStyle.OkOnly, Security.Title)
            Exit Sub
        End If
        SaveClientWeight()
        F.ClientId = Client.ClientId
        ' The selected row's Key identifies which weight record the dialog edits.
        F.Key = GRWeight.ActiveRow.Cells("Key").Value
        F.ShowDialog(Me)
        Audit.Add(Client.ClientId, "Weight Information has been added or changed for " & Client.Name)
        GetClientWeight()
        RefreshClientWeight()
    End Sub

    Private Sub PBDeleteWeight_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PBDeleteWeight.Click
        Dim T As String

        If GRWeight.ActiveRow Is Nothing Then
            MsgBox("A weight must be selected to delete.", MsgBoxStyle.OkOnly, Security.Title)
            Exit Sub
        End If

        ' Target settings are saved before confirming. The weights are reloaded whether or not the
        ' deletion is confirmed.
        SaveClientWeight()

        If MsgBox("Are you sure you want to delete the weight?", MsgBoxStyle.YesNo, Security.Title) = MsgBoxResult.Yes Then
            T = "Delete from ClientTests where TestId = 2 and TestCode = 'E' and ClientId = "
            T = T & Client.ClientId & " and Key = "
            T = T & GRWeight.ActiveRow.Cells("Key").Value.ToString
            DC.Execute(T)
            Audit.Add(Client.ClientId, "Weight Information has been added or changed for " & Client.Name)
        End If

        GetClientWeight()
        RefreshClientWeight()
    End Sub

    ''' <summary>
    ''' Writes the target mode, the ideal-weight flag and the RMR calories to the Client row. It
    ''' returns True only when the update runs.
    ''' </summary>
    Public Function SaveClientWeight() As Boolean
        Dim T As String

        ' In date mode without a valid target date nothing at all is written, and the result is False.
        If RBLoseDate.Checked AndAlso Not IsDate(EnTargetWeightDate.Value) Then Exit Function
        T = "Update Client Set "
        ' The mode that is not selected is written as null, so the database holds at most one
        ' target, matching the precedence GetClientWeightCalc uses on load.
        If RBLoseDate.Checked And IsDate(EnTargetWeightDate.Value) Then
            T = T & "TargetWeightDate = #" & CDate(EnTargetWeightDate.Value).ToString("MM/dd/yyyy", System.Globalization.CultureInfo.GetCultureInfo("en-US").DateTimeFormat) & "# "
        Else
            T = T & "TargetWeightDate = null "
        End If
        If RBLoseAmount.Checked And IsNumber(EnTargetWeight.Value) Then
            ' Str always uses a period as the decimal separator, so the number stays valid SQL
            ' whatever the machine culture.
            T = T & ", TargetWeightAmount = " & Str(EnTargetWeight.Value)
        Else
            T = T & ", TargetWeightAmount = null "
        End If
        ' The flag is copied into the in-memory Client as well as the database, so both agree
        ' without a reload.
        If CBNoIdealWeight.Checked Then
            T = T & ", NoIdealWeight = True "
            Client.NoIdealWeight = True
        Else
            T = T & ", NoIdealWeight = False "
            Client.NoIdealWeight = False
        End If
        ' RMRCalories is written only when Client.Calories is numeric; otherwise the stored value
        ' is left unchanged.
        If IsNumber(Client.Calories) Then
            T = T & ", RMRCalories = " & Client.RMRCalories
        End If
        T = T & " Where ClientId = " & Client.ClientId

        DC.Execute(T)

        SaveClientWeight = True
    End Function

End Class
