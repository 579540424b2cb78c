' Menu and toolbar click handlers for the main form: most open a modal dialog, pass a CReport
' setting to FmReport, or launch a tutorial file, and a few reload client data on the main form
' once the dialog closes. The two heavier handlers move Client table rows between the database and
' an Excel workbook through the Infragistics.Excel library. Import reads column names from the
' first worksheet's header row, checks each against the Client table schema, and inserts one row
' per data row inside a single OleDb transaction, so any error rolls back the whole file. Export
' writes every Client row, sorted by Name, to a new "Clients" worksheet. Both are refused while
' Security.Demo is set.
Option Strict Off
Option Explicit On


Partial Public Class FmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Builds one parameterized INSERT per spreadsheet data row. The first three values are
    ''' generated here (new ClientId, height units code, practitioner code), and the rest follow the
    ''' worksheet's header row in column order. For example, headers "Name, DOB" give "Insert into
    ''' Client (ClientId, HeightUnitsCode, Practitioner_Code, Name, DOB) Values (", and a row with
    ''' both cells filled becomes "... Values (57, 2, 3, ?, ?) " with two parameters.
    ''' </summary>
    Private Sub ABImport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ABImport.Click
        'Import Client Data into the Client Master Table.
        Dim RsImport As CADORecordset
        Dim DlgImport As OpenFileDialog
        Dim Sql As String
        ' NewID is a Short, so a computed ID above 32767 raises an overflow exception, which lands
        ' in the Catch and rolls back the import.
        Dim ColIndex, NewID As Short
        Dim RowLoop As Short = 1

        ColIndex = 0
        RsImport = New CADORecordset
        NewID = 1
        Dim SqlRow As String
        ' Checked before any dialog opens, so a demonstration copy never reaches the file picker
        ' or the database.
        If Security.Demo Then
            MsgBox("Clients may not be imported when the program is a demonstration copy.  Please purchase.", MsgBoxStyle.OKOnly, Security.Title)
            Exit Sub
        End If
        DlgImport = New OpenFileDialog
        DlgImport.DefaultExt = ".xls"
        DlgImport.Filter = "Excel Files (*.xls)|*.xls"
        DlgImport.FilterIndex = 1
        DlgImport.Title = "Specify the file you wish to import:"
        DlgImport.CheckFileExists = True
        DlgImport.CheckPathExists = True
        DlgImport.Multiselect = False

        ' Nothing has touched the database yet, so a cancelled dialog needs no cleanup.
        If DlgImport.ShowDialog() = DialogResult.Cancel Then
            '  Dialog got cancelled
            Exit Sub
        End If

        Dim DBTran As OleDb.OleDbTransaction
        ' The max-ID query, the schema read and every insert run on this transaction, so they see
        ' each other's work and commit or roll back together.
        DBTran = DB.BeginTransaction

        Try
            'We need a Try Catch statement in this area to catch any errors
            ' and Rollback as needed- and if all goes well commit-
            ' open the spreadsheet
            Dim wkb As Infragistics.Excel.Workbook

            ' Load failures, such as a missing file or a format the library can't read, also raise
            ' inside the Try and get the same rollback and message.
            wkb = Infragistics.Excel.Workbook.Load(DlgImport.FileName)
            ' get reference to the first worksheet
            Dim ws As Infragistics.Excel.Worksheet
            ' Only the first worksheet is read. Row 0 holds the column names and data starts at
            ' row 1.
            ws = wkb.Worksheets(0)

            ' New IDs continue from the current highest ClientId. They are read inside the
            ' transaction, so each inserted row takes the next number in turn.
            SqlRow = "Select Max(ClientId) from Client "
            RsImport.Open(SqlRow, DB, DBTran)
            ' With no clients, or a NULL maximum, numbering starts at 2, not 1.
            If RsImport.EOF OrElse IsDBNull(RsImport.Fields(0).Value) Then
                NewID = 2
            Else
                NewID = RsImport.Fields(0).Value + 1
            End If
            RsImport.Close()

            ' read the column names of the Client table
            Dim ClientColumns As New System.Collections.Generic.HashSet(Of String)(StringComparer.OrdinalIgnoreCase)
            ' SchemaOnly returns the Client column names without fetching rows. The set ignores
            ' case, so a header "name" matches a column "Name".
            Using SchemaCmd As New OleDb.OleDbCommand("Select * from Client", DB, DBTran)
                Using SchemaReader As OleDb.OleDbDataReader = SchemaCmd.ExecuteReader(System.Data.CommandBehavior.SchemaOnly)
                    For FieldIndex As Integer = 0 To SchemaReader.FieldCount - 1
                        ClientColumns.Add(SchemaReader.GetName(FieldIndex))
                    Next
                End Using
            End Using

            ' ClientId, HeightUnitsCode and Practitioner_Code always come first. Their values are
            ' added in the same order at the top of each row's VALUES list.
            Sql = "Insert into Client (ClientId, HeightUnitsCode, Practitioner_Code, "
            ' Header scan stops at the first empty or missing cell in row 0, so columns to the
            ' right of a gap are never imported.
            Do Until (ws.Rows(0).Cells(ColIndex).Value Is Nothing) OrElse (ws.Rows(0).Cells(ColIndex).Value.ToString = "")
                ' build up the insert statement for the Client portion first
                Dim ColName As String = ws.Rows(0).Cells(ColIndex).Value.ToString
                ' Header text is placed directly into the SQL text, so only names present in the
                ' Client schema are let through. An unknown header aborts the whole import before
                ' any row is inserted.
                If Not ClientColumns.Contains(ColName) Then
                    Throw New ArgumentException("Column " & ColName & " does not exist in the Client table.")
                End If
                Sql += ColName & ", "
                ColIndex = CShort(ColIndex + 1)
            Loop
            ' Drops the trailing ", " left by the loop and opens the VALUES list, which every row
            ' appends to.
            Sql = Sql.Substring(0, Sql.Length - 2) + ") Values ("

            ' A row with an empty first cell ends the import, so data rows must be contiguous and
            ' each must have its first column filled.
            Do Until (ws.Rows(RowLoop).Cells(0).Value Is Nothing) OrElse (ws.Rows(RowLoop).Cells(0).Value.ToString = "")
                ' Now build up the values - assume that they are all good
                ' for the insert statements.
                SqlRow = Sql & NewID.ToString & ", "
                ' The ID is consumed even if this row's insert later fails, though a failure rolls
                ' back everything anyway.
                NewID = CShort(NewID + 1)

                ' HeightUnitsCode is 1 when the Metric setting reads exactly "True" and 2
                ' otherwise. "False" is the default passed when the setting is absent.
                If GetReg("Metric", "False") = "True" Then
                    SqlRow = SqlRow & "1, "
                Else
                    ' Imperial assume everyone.
                    SqlRow = SqlRow & "2, "
                End If

                ' Every imported client is assigned to the practitioner currently held in
                ' Security.PractitionerCode.
                SqlRow = SqlRow & Security.PractitionerCode.ToString & ", "

                ' A fresh command per row keeps each row's parameter list separate. OleDb binds
                ' "?" placeholders by position, so the order of AddWithValue calls must match the
                ' order of the placeholders.
                Dim InsertCmd As New OleDb.OleDbCommand(String.Empty, DB, DBTran)
                ' Restarts at the first column for this row, after the header loop left ColIndex
                ' at the header count.
                ColIndex = 0
                Do Until (ws.Rows(0).Cells(ColIndex).Value Is Nothing) OrElse (ws.Rows(0).Cells(ColIndex).Value.ToString = "")
                    ' Blank cells become a literal null in the SQL and add no parameter, which
                    ' keeps the remaining "?" marks and parameters in step.
                    If (ws.Rows(RowLoop).Cells(ColIndex).Value Is Nothing) OrElse (ws.Rows(RowLoop).Cells(ColIndex).Value.ToString = "") Then
                        ' No data for this col- move to the next one
                        SqlRow = SqlRow & "null, "
                        ColIndex = CShort(ColIndex + 1)
                        ' ColIndex was already advanced above. Continue Do skips the shared
                        ' increment at the loop bottom, so no column is skipped twice.
                        Continue Do
                    End If
                    ' Matches the header cell's value against these names, which is allowed with
                    ' Option Strict Off. The named date, numeric and flag columns pass the cell's
                    ' own value, leaving the provider to convert it to the column type.
                    Select Case ws.Rows(0).Cells(ColIndex).Value

                        Case "DOB", "CreateDate", "TargetWeightDate", "BeforePicDate", "AfterPicDate", "StartDate"
                            SqlRow = SqlRow & "?, "
                            InsertCmd.Parameters.AddWithValue("@p" & ColIndex.ToString, ws.Rows(RowLoop).Cells(ColIndex).Value)

                        Case "Height", "Fat", "Carbohydrates", "Protein", "ClientFee", "CategoryId1", "CategoryId2", _
                        "CategoryId3", "CategoryId4", "CategoryId5", "CategoryId6", "RMRCalories", _
                        "TargetWeightAmount"
                            SqlRow = SqlRow & "?, "
                            InsertCmd.Parameters.AddWithValue("@p" & ColIndex.ToString, ws.Rows(RowLoop).Cells(ColIndex).Value)

                        Case "DoNotContact", "OpenClient", "DeleteFlag"
                            SqlRow = SqlRow & "?, "
                            InsertCmd.Parameters.AddWithValue("@p" & ColIndex.ToString, ws.Rows(RowLoop).Cells(ColIndex).Value)

                        ' Any other column is passed as the cell's text, so numbers in a text
                        ' column arrive as their string form.
                        Case Else
                            SqlRow = SqlRow & "?, "
                            InsertCmd.Parameters.AddWithValue("@p" & ColIndex.ToString, ws.Rows(RowLoop).Cells(ColIndex).Value.ToString)

                    End Select
                    ColIndex = CShort(ColIndex + 1)
                Loop
                ' truncate the last ', ' off 
                SqlRow = SqlRow.Substring(0, SqlRow.Length - 2) + ") "
                ' The SQL text is set only now because placeholders were appended while parameters
                ' were being added.
                InsertCmd.CommandText = SqlRow
                Try
                    ' An insert error propagates out through Finally, which disposes the command,
                    ' and then reaches the outer Catch for rollback.
                    InsertCmd.ExecuteNonQuery()
                Finally
                    InsertCmd.Dispose()
                End Try
                ' The loop advances by RowLoop, a Short, so a sheet with more than 32767 data rows
                ' overflows and rolls back.
                RowLoop = CShort(RowLoop + 1)
            Loop
            ' Commit happens only after every row inserts, so the import is all-or-nothing.
            DBTran.Commit()
            MsgBox("Done with Import", MsgBoxStyle.OKOnly, Security.Title)
        Catch PError As Exception
            ' Undoes every insert from this file. The message lists what a valid sheet needs and
            ' adds the exception text.
            DBTran.Rollback()
            MsgBox("Unable to load workbook. Make sure the Client Data is on the first worksheet and that the appropriate Columns exist." _
            & " Data must exist in the first column of each row. ClientPTId, Name, Height, DOB, and Gender are required. " & _
            "Please see the documentation for a full list of fields. Error Information: " & PError.Message, MsgBoxStyle.OKOnly, Security.Title)
        End Try
    End Sub
    ''' <summary>
    ''' Writes field names to row 0 and each Client record to the rows below, in Name order, then
    ''' saves the workbook in one step at the end. No file is written if the dialog is cancelled or
    ''' the demo check stops the export.
    ''' </summary>
    Private Sub ABExport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ABExport.Click
        Dim Ds As CADORecordset
        Dim DlgSave As SaveFileDialog
        Dim Icol, IRow As Short
        Dim Sql As String
        Dim wkb As New Infragistics.Excel.Workbook
        Dim ws As Infragistics.Excel.Worksheet


        ' The workbook and its "Clients" sheet exist only in memory until Save at the end.
        ws = wkb.Worksheets.Add("Clients")
        Ds = New CADORecordset
        IRow = 1
        ' The demo check comes after the workbook is created but before any query or file write.
        If Security.Demo Then
            MsgBox("Clients may not be exported when the program is a demonstration copy.  Please purchase.", MsgBoxStyle.OKOnly, Security.Title)
            Exit Sub
        End If
        ' OverwritePrompt asks before replacing an existing file, and AddExtension appends .xls
        ' when the typed name has no extension.
        DlgSave = New SaveFileDialog()
        DlgSave.CheckPathExists = True
        DlgSave.AddExtension = True
        DlgSave.DefaultExt = ".xls"
        DlgSave.FileName = "Clients.xls"
        DlgSave.Filter = "Excel Files (*.xls)|*.xls"
        DlgSave.OverwritePrompt = True
        DlgSave.Title = "Specify where to save the exported Client Information:"
        DlgSave.ValidateNames = True
        If DlgSave.ShowDialog() = DialogResult.Cancel Then
            ' Cancel selected
            Exit Sub
        End If

        ' Selects every column, so the header row follows the table's column order. That matches
        ' the header layout the import expects.
        Sql = "Select * from Client order by Name "
        Ds.Open(Sql, DB)

        ' Header cells take the field names, so an exported file can be fed back to the import as
        ' long as each name exists in Client.
        For Icol = 0 To Ds.Fields.Count - 1
            ws.Rows(0).Cells(Icol).Value = Ds.Fields(Icol).Name
        Next Icol

        ' One worksheet row per record, starting at row 1. Cell values are the raw field values,
        ' and NULL fields are passed through as they are.
        Do While Not Ds.EOF
            For Icol = 0 To Ds.Fields.Count - 1
                ws.Rows(IRow).Cells(Icol).Value = Ds.Fields(Icol).Value
            Next Icol
            ' IRow is a Short, so it overflows past 32767 exported clients.
            IRow = CShort(IRow + 1)
            Ds.MoveNext()
        Loop

        Ds.Close()
        ' The file is written only after the whole recordset has been copied.
        wkb.Save(DlgSave.FileName)
    End Sub
    Private Sub ABToDoList_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ABToDoList.Click
        Dim TF As FmToDo = New FmToDo
        TF.ShowDialog(Me)
    End Sub
    Private Sub ABSettings_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ABSettings.Click
        Dim TF As FmSet = New FmSet
        TF.ShowDialog(Me)
    End Sub
    Private Sub ABAddClient_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ABAddClient.Click
        ' Reuses the form's own add and search button handlers, passing Nothing as the event args.
        PBAdd_Click(Me, Nothing)
    End Sub
    Private Sub ABSearchForClient_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ABSearchForClient.Click
        PBSearch_Click(Me, Nothing)
    End Sub
    Private Sub ABHistory_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ABHistory.Click
        Dim TF As FmClientHistory = New FmClientHistory
        ' The history dialog opens only when a client is selected. The form object is created even
        ' when the check fails.
        If NoClient Then
            MsgBox("Select a client first to view history.", MsgBoxStyle.OKOnly, Security.Title)
            Exit Sub
        End If
        TF.ShowDialog(Me)
    End Sub
    ''' <summary>
    ''' Has no Handles clause, so it must be attached to each calculator menu item elsewhere.
    ''' Whichever item raised the click is treated as a ToolStripMenuItem.
    ''' </summary>
    Public Sub ABCalc_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
        Dim ThisButton As System.Windows.Forms.ToolStripMenuItem
        ThisButton = eventSender
        Dim TF As FmCalculator = New FmCalculator
        DsCalculators.MoveFirst()
        ' Scans DsCalculators from the first row until CalcName equals the clicked item's text.
        ' The item text must match some row, because the loop stops only on a match.
        While DsCalculators.Fields("CalcName").Value <> ThisButton.Text
            DsCalculators.MoveNext()
        End While
        ' The matched row's CalcId tells FmCalculator which calculator to show. ShowCancel is set
        ' before the dialog opens.
        TF.CalcId = DsCalculators.Fields("CalcId").Value
        TF.ShowCancel = True
        TF.ShowDialog(Me)
    End Sub
    Public Sub ABBasal_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ABBasal.Click
        Dim TF As FmBMRCalc = New FmBMRCalc
        TF.ShowDialog(Me)
    End Sub
    Public Sub ABFoodCalc_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ABFoodCalc.Click
        Dim TF As FmFoodCalc = New FmFoodCalc
        TF.ShowDialog(Me)
    End Sub
    Public Sub ABMetCalc_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ABMetCalc.Click
        Dim TF As FmMETCalc = New FmMETCalc
        TF.ShowDialog(Me)
    End Sub
    ''' <summary>
    ''' Like every report handler below, this builds a fresh CReport, sets a single report flag, and
    ''' hands it to FmReport before showing it modally.
    ''' </summary>
    Public Sub ABAdminExercies_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ABAdminExercises.Click
        Dim RptInfo As CReport
        Dim Report As FmReport
        RptInfo = New CReport
        Report = New FmReport
        RptInfo.RPAdminExercises = True
        Report.RptSettings = RptInfo
        Report.ShowDialog(Me)
    End Sub
    Public Sub ABAlternatives_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ABAlternatives.Click
        Dim RptInfo As CReport
        Dim Report As FmReport
        RptInfo = New CReport
        Report = New FmReport
        RptInfo.RPAlternatives = True
        Report.RptSettings = RptInfo
        Report.ShowDialog(Me)
    End Sub
    Public Sub ABAdminClients_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ABAdminClients.Click
        Dim RptInfo As CReport
        Dim Report As FmReport
        RptInfo = New CReport
        Report = New FmReport
        RptInfo.RPClients = True
        Report.RptSettings = RptInfo
        Report.ShowDialog(Me)
    End Sub
    Public Sub ABAdminInactive_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ABAdminInactive.Click
        Dim RptInfo As CReport
        Dim Report As FmReport
        RptInfo = New CReport
        Report = New FmReport
        ' Uses the same client report as ABAdminClients_Click, with Inactive also set.
        RptInfo.Inactive = True
        RptInfo.RPClients = True
        Report.RptSettings = RptInfo
        Report.ShowDialog(Me)
    End Sub
    Public Sub ABReportGoals_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ABReportGoals.Click
        Dim RptInfo As CReport
        Dim Report As FmReport
        RptInfo = New CReport
        Report = New FmReport
        RptInfo.RPGoals = True
        Report.RptSettings = RptInfo
        Report.ShowDialog(Me)
    End Sub
    Private Sub ABReportsGoalsList_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ABReportsGoalsList.Click
        Dim RptInfo As CReport
        Dim Report As FmReport
        RptInfo = New CReport
        Report = New FmReport
        RptInfo.RPGoalsList = True
        Report.RptSettings = RptInfo
        Report.ShowDialog(Me)
    End Sub
    Private Sub ABCustomGroups_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ABCustomGroups.Click
        Dim RptInfo As CReport
        Dim Report As FmReport
        RptInfo = New CReport
        Report = New FmReport
        RptInfo.RPCustomGroups = True
        Report.RptSettings = RptInfo
        Report.ShowDialog(Me)
    End Sub
    Private Sub ABMealPlanList_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ABMealPlanList.Click
        Dim RptInfo As CReport
        Dim Report As FmReport
        RptInfo = New CReport
        Report = New FmReport
        RptInfo.RPPlans = True
        Report.RptSettings = RptInfo
        Report.ShowDialog(Me)
    End Sub
    Private Sub ABRecipeList_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ABRecipeList.Click
        Dim RptInfo As CReport
        Dim Report As FmReport
        RptInfo = New CReport
        Report = New FmReport
        RptInfo.RPRecipes = True
        Report.RptSettings = RptInfo
        Report.ShowDialog(Me)
    End Sub
    Private Sub ABFormsTopics_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ABFormsTopics.Click
        Dim RptInfo As CReport
        Dim Report As FmReport
        RptInfo = New CReport
        Report = New FmReport
        RptInfo.RPTopics = True
        Report.RptSettings = RptInfo
        Report.ShowDialog(Me)
    End Sub
    Private Sub ABReportStaff_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ABReportStaff.Click
        Dim RptInfo As CReport
        Dim Report As FmReport
        RptInfo = New CReport
        Report = New FmReport
        RptInfo.RPTrainers = True
        Report.RptSettings = RptInfo
        Report.ShowDialog(Me)
    End Sub
    Private Sub ABReportsTests_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ABReportsTests.Click
        Dim RptInfo As CReport
        Dim Report As FmReport
        RptInfo = New CReport
        Report = New FmReport
        RptInfo.RPTestList = True
        Report.RptSettings = RptInfo
        Report.ShowDialog(Me)
    End Sub
    Private Sub ABTestProtocolsList_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ABTestProtocolsList.Click
        Dim RptInfo As CReport
        Dim Report As FmReport
        RptInfo = New CReport
        Report = New FmReport
        RptInfo.RPTestProtocolsList = True
        Report.RptSettings = RptInfo
        Report.ShowDialog(Me)
    End Sub
    Public Sub ABGoalWizard_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ABGoalWizard.Click
        Dim TF As FmGoalWiz1 = New FmGoalWiz1
        TF.ShowDialog(Me)
    End Sub
    Public Sub ABTestWizard_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ABTestWizard.Click
        Dim TF As FmTestWiz = New FmTestWiz
        TF.ShowDialog(Me)
    End Sub
    Public Sub ABExerciseWizard_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ABExerciseWiz.Click
        Dim TF As FmExerciseWiz = New FmExerciseWiz
        TF.ShowDialog(Me)
    End Sub
    Public Sub ABGoals_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ABGoals.Click
        Dim TF As FmGoals = New FmGoals
        TF.ShowDialog(Me)
    End Sub
    Public Sub ABTests_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ABTests.Click
        Dim TF As FMTestList = New FMTestList
        TF.ShowDialog(Me)
    End Sub
    Private Sub ABTestProtocols_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ABTestProtocols.Click
        Dim TF As FmTestProtocols = New FmTestProtocols
        TF.ShowDialog(Me)
        ' After the protocols dialog closes, the current client's protocols are reloaded when a
        ' client is loaded, so edits made in the dialog show on the main form.
        If Not Client Is Nothing Then
            GetClientProtocols()
        End If

    End Sub
    Public Sub ABExercises_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ABExercises.Click
        Dim TF As FmExercise = New FmExercise
        TF.ShowDialog(Me)
    End Sub
    Public Sub ABForms_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ABForms.Click
        Dim TF As FmForms = New FmForms
        ' FmForms serves two lists: FormType "F" for forms and "H" for topics. The ABForms1,
        ' ABForms2, ABTopics1 and ABTopics2 items open the same dialogs.
        TF.FormType = "F"
        TF.ShowDialog(Me)
    End Sub
    Public Sub ABTopics_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ABTopics.Click
        Dim TF As FmForms = New FmForms
        TF.FormType = "H"
        TF.ShowDialog(Me)
    End Sub
    Public Sub ABNutDefaults_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ABNutDefaults.Click
        Dim TF As FmNutParams = New FmNutParams
        TF.ShowDialog(Me)
    End Sub
    Public Sub ABMealPlan_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ABMealPlans.Click
        Dim TF As FmPlanList = New FmPlanList
        TF.ShowDialog(Me)
    End Sub
    Public Sub ABRecipes_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ABRecipes.Click
        Dim TF As FmDishList = New FmDishList
        TF.ShowDialog(Me)
        ' History information is refreshed only for a saved client (ClientId above 0), since
        ' recipe edits can change what it shows.
        If Not Client Is Nothing AndAlso Client.ClientId > 0 Then
            GetHistoryInformation()
        End If
    End Sub
    Public Sub ABFoods_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ABFoods.Click
        Dim TF As FmFoodList = New FmFoodList
        TF.ShowDialog(Me)
        If Not Client Is Nothing AndAlso Client.ClientId > 0 Then
            GetHistoryInformation()
        End If
    End Sub
    Public Sub ABForms1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ABForms1.Click
        Dim TF As FmForms = New FmForms
        TF.FormType = "F"
        TF.ShowDialog(Me)
    End Sub
    Public Sub ABTopics1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ABTopics1.Click
        Dim TF As FmForms = New FmForms
        TF.FormType = "H"
        TF.ShowDialog(Me)
    End Sub
    Public Sub ABMaintainLists_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ABLists.Click
        Dim TF As FmLists = New FmLists
        TF.ShowDialog(Me)
    End Sub
    Public Sub ABMaintainTrainers_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ABStaff.Click
        Dim TF As FmMaintainTrainer = New FmMaintainTrainer
        ' Reads a per-user setting through VB's GetSetting. The empty-string default means a
        ' missing setting never matches DBMPath unless DBMPath is also empty.
        Dim DBMPathUsers As String = GetSetting("Management Maker", "ManagementMaker", "DBMPath", "")
        If Security.Demo Then
            MsgBox("Maintain Trainers may not be performed while running the demonstration copy.", MsgBoxStyle.OKOnly, Security.Title)
        Else
            ' When the other application's stored path equals this program's database path
            ' (ignoring case), staff editing is refused here and must be done in that application.
            If UCase(DBMPathUsers) = UCase(DBMPath) Then
                MsgBox("Users must be maintained from Management Maker. Use Management Maker to make changes to users.", MsgBoxStyle.OKOnly, Security.Title)
                Exit Sub
            Else

                TF.ShowDialog(Me)
            End If
        End If
    End Sub
    Private Sub ABClientCustom_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ABClientCustom.Click
        Dim TF As FmCategories = New FmCategories
        TF.ShowDialog(Me)
        ' A client with tab index 1 selected is saved and the group screen rebuilt so new
        ' categories appear. Otherwise only the reports list is repopulated.
        If Not Client Is Nothing AndAlso TBMain.SelectedTab.Index = 1 Then
            Client.Save(Me)
            RefreshGroupScreen()
        Else
            PopulateReports()
        End If
    End Sub
    Private Sub ABCustomHealth_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ABCustomHealth.Click
        Dim TF As FmQuestions = New FmQuestions
        TF.ShowDialog(Me)
    End Sub
    Public Sub ABForms2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ABForms2.Click
        Dim TF As FmForms = New FmForms
        TF.FormType = "F"
        TF.ShowDialog(Me)
    End Sub
    Public Sub ABTopics2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ABTopics2.Click
        Dim TF As FmForms = New FmForms
        TF.FormType = "H"
        TF.ShowDialog(Me)
    End Sub
    Private Sub ABAuditLog_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ABAuditLog.Click
        Dim TF As FmActivityLog = New FmActivityLog
        TF.ShowDialog(Me)
    End Sub
    Private Sub ABTutGettingStarted_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ABTutGettingStarted.Click
        ' Process.Start opens the file through the shell, using whatever program is associated
        ' with its extension under PicPath.
        System.Diagnostics.Process.Start(PicPath & "getting_started.exe")
    End Sub
    Private Sub ABTutClientInfo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ABTutClientInfo.Click
        ' Each tutorial handler chooses between an .mp4 and an .exe tutorial by comparing
        ' Security.Title exactly against three title strings. Any other title gets the .exe.
        If (Security.Title = "Total PT Fitness Assessment V3") Or (Security.Title = "Total PT Fitness Nutrition V3") Or (Security.Title = "Total PT Fitness Nutrition/Assessment V3") Then
            System.Diagnostics.Process.Start(PicPath & "client_info_health_history_and_goals.mp4")
        Else
            System.Diagnostics.Process.Start(PicPath & "client_hx_medical_hx_goals.exe")
        End If

    End Sub
    Private Sub ABTutNutr_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ABTutNutr.Click
        If (Security.Title = "Total PT Fitness Assessment V3") Or (Security.Title = "Total PT Fitness Nutrition V3") Or (Security.Title = "Total PT Fitness Nutrition/Assessment V3") Then
            System.Diagnostics.Process.Start(PicPath & "diet_analysis.mp4")
        Else
            System.Diagnostics.Process.Start(PicPath & "nutrition_and_diet_hx.exe")
        End If

    End Sub
    Private Sub ABTutMealPlans_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ABTutMealPlans.Click
        If (Security.Title = "Total PT Fitness Assessment V3") Or (Security.Title = "Total PT Fitness Nutrition V3") Or (Security.Title = "Total PT Fitness Nutrition/Assessment V3") Then
            System.Diagnostics.Process.Start(PicPath & "selecting_meal_plans.mp4")
        Else
            System.Diagnostics.Process.Start(PicPath & "meal_plans__selecting_adding_editing.exe")
        End If

    End Sub
    Private Sub ABTutTests_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ABTutTests.Click
        If (Security.Title = "Total PT Fitness Assessment V3") Or (Security.Title = "Total PT Fitness Nutrition V3") Or (Security.Title = "Total PT Fitness Nutrition/Assessment V3") Then
            System.Diagnostics.Process.Start(PicPath & "fitness_testing_test_results_and_adding_tests.mp4")
        Else
            System.Diagnostics.Process.Start(PicPath & "tests_and_test_results.exe")
        End If

    End Sub
    Private Sub ABTutExercises_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ABTutExercises.Click
        If (Security.Title = "Total PT Fitness Assessment V3") Or (Security.Title = "Total PT Fitness Nutrition V3") Or (Security.Title = "Total PT Fitness Nutrition/Assessment V3") Then
            System.Diagnostics.Process.Start(PicPath & "obvetra_assessment_exercise_programs.mp4")
        Else
            System.Diagnostics.Process.Start(PicPath & "exercises_and_program_mgmt.exe")
        End If

    End Sub
    Private Sub ABTutReports_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ABTutReports.Click
        If (Security.Title = "Total PT Fitness Assessment V3") Or (Security.Title = "Total PT Fitness Nutrition V3") Or (Security.Title = "Total PT Fitness Nutrition/Assessment V3") Then
            System.Diagnostics.Process.Start(PicPath & "reports_forms_and_topics.mp4")
        Else
            System.Diagnostics.Process.Start(PicPath & "reports_forms_and_topics.exe")
        End If

    End Sub
    Private Sub ABTutLicensing_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ABTutLicensing.Click
        If (Security.Title = "Total PT Fitness Assessment V3") Or (Security.Title = "Total PT Fitness Nutrition V3") Or (Security.Title = "Total PT Fitness Nutrition/Assessment V3") Then
            System.Diagnostics.Process.Start(PicPath & "licensing.mp4")
        Else
            System.Diagnostics.Process.Start(PicPath & "licensing_and_product_options.exe")
        End If

    End Sub

End Class
