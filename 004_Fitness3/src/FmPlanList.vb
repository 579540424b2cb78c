' Lists the shared meal plans, those with ClientId 0 whose module is among the user's meal
' modules, and lets the user add, edit, copy, delete, view or print them. RefreshScreen loads the
' plans into the DsPlans recordset and shows their descriptions in the list box. Each action finds
' the selected plan by walking DsPlans to the first row whose Description matches the selected
' text. It then works with that row's PlanId and PlanCode. Every action that changes data ends
' with RefreshScreen, so the list and DsPlans stay in step.
Imports VB = Microsoft.VisualBasic

Friend Class FmPlanList
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Holds the listed plans and is reopened by every refresh. Handlers move its cursor to the
    ''' selected plan and read fields from the current row.
    ''' </summary>
    Dim DsPlans As New CADORecordset

    Private Sub FmPlanList_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Call RefreshScreen()
    End Sub
    ''' <summary>
    ''' The list box gets the descriptions in the same order as the recordset rows, sorted by
    ''' Description.
    ''' </summary>
    Private Sub RefreshScreen()
        Dim SQL As String
        SQL = "Select PlanId, PlanCode, Description, Source, Explanation, StartDate, ClientId "
        ' The module list from Security is placed inside an IN clause, so it must already be SQL
        ' list text.
        SQL &= "from Plan where ClientId = 0 and ModuleCode in (" & Security.GetMealModulesList
        SQL &= ") order by Description"
        DsPlans.Open(SQL, DB)
        LBPlans.Items.Clear()
        Do While Not DsPlans.EOF
            LBPlans.Items.Add(DsPlans.Fields("Description").Value)
            DsPlans.MoveNext()
        Loop
    End Sub

    ''' <summary>
    ''' Concatenating with an empty string turns Nothing into an empty string. Doubling each single
    ''' quote lets the text sit inside a quoted SQL literal, so O'Brien becomes O''Brien.
    ''' </summary>
    Private Function SqlText(ByVal Value As Object) As String
        Return Replace(CStr(Value & ""), "'", "''")
    End Function

    ''' <summary>
    ''' A double-click edits the selected plan, just as the Edit button does.
    ''' </summary>
    Private Sub LBPlans_DoubleClick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles LBPlans.DoubleClick
        PBEditPlan_Click(PBEditPlan, New System.EventArgs())
    End Sub
    Private Sub PBAddPlan_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PBAddPlan.Click
        Dim AddPlan As New FmAddPlan

        If Not Security.IsAdmin Then MsgBox("Only Administrative users may add plans.") : Exit Sub
        AddPlan.ShowDialog(Me)
        ' Refreshes the list after the dialog closes so a newly added plan appears.
        Call RefreshScreen()
    End Sub
    Private Sub PBCopy_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PBCopy.Click
        Dim Ds As New CADORecordset
        Dim SQL As String, PlanId As Short, NewPlanName As String
        Dim FirstQuote As Boolean

        If Not Security.IsAdmin Then MsgBox("Only Administrative users may copy plans.") : Exit Sub
        If LBPlans.SelectedIndex = -1 Then
            MsgBox("A Plan must be selected in order to copy.", 0, Security.Title)
            Exit Sub
        End If

        ' Stops at the first row whose Description equals the selected text. If two plans have the
        ' same description, the first one in sort order is used.
        DsPlans.MoveFirst()
        Do While DsPlans.Fields("Description").Value <> LBPlans.SelectedItem
            DsPlans.MoveNext()
        Loop

        NewPlanName = InputBox("Enter the name for the new plan", "Copy Plan", DsPlans.Fields("Description").Value)
        If NewPlanName = "" Then Exit Sub

        ' Takes the new id from the highest PlanId among 'U' plans with ClientId 0. A maximum of 7
        ' gives 8, and no rows at all gives 1.
        SQL = "Select max(PlanId) from Plan where PlanCode = 'U' and ClientId = 0"
        Ds.Open(SQL, DB)
        If IsDBNull(Ds.Fields(0).Value) Then
            PlanId = 1
        Else
            PlanId = Ds.Fields(0).Value + 1
        End If
        Ds.Close()

        'Copy the Plan Name record
        SQL = "Insert Into Plan (PlanId, PlanCode, Description, Source, Explanation, StartDate, ClientId, ModuleCode) Values ("
        SQL &= PlanId & ", 'U', '"

        ' FirstQuote is reset before each call because DeQuote takes it as an argument.
        FirstQuote = False
        SQL &= Common.DeQuote(NewPlanName, FirstQuote) & "', '"
        SQL &= SqlText(DsPlans.Fields("Source").Value)
        SQL &= "', '" & SqlText(DsPlans.Fields("Explanation").Value)
        SQL &= "', '" & DsPlans.Fields("StartDate").Value
        ' The copy is stored with ClientId 0 and ModuleCode 0.
        SQL &= "', 0, 0)"
        DC.Execute(SQL)

        ' Reads the food rows with the source plan's own PlanId and PlanCode. Each row is then
        ' written under the new PlanId with PlanCode 'U'.
        SQL = "Select PlanId, PlanCode, MealId, MealCode, Amount, Day, MealTimeCode, ClientId, "
        SQL &= "FoodId, FoodCode, WeightId, MealAmt from PlanFood where PlanId = " & DsPlans.Fields("PlanId").Value
        SQL &= " and PlanCode = '" & SqlText(DsPlans.Fields("PlanCode").Value)
        SQL &= "' and ClientId = 0 "
        Ds.Open(SQL, DB)
        Do While Not Ds.EOF
            SQL = "Insert Into PlanFood (PlanId, PlanCode, MealId, MealCode, [Amount], [Day], "
            SQL &= "MealTimeCode, ClientId, FoodId, FoodCode, WeightId, MealAmt) Values ("
            SQL &= PlanId & ", 'U', " & Ds.Fields("MealId").Value
            SQL &= ", '" & SqlText(Ds.Fields("MealCode").Value) & "', "
            SQL &= Ds.Fields("Amount").Value & ", "
            SQL &= Ds.Fields("Day").Value
            SQL &= ", '" & SqlText(Ds.Fields("MealTimeCode").Value) & "', "
            ' Copies ClientId from the source row, which is 0 because of the filter above.
            SQL &= Ds.Fields("ClientId").Value & ", "
            SQL &= Ds.Fields("FoodId").Value & ", '" & SqlText(Ds.Fields("FoodCode").Value) & "', "
            SQL &= Ds.Fields("WeightId").Value & ", "
            SQL &= Ds.Fields("MealAmt").Value & ")"
            DC.Execute(SQL)
            Ds.MoveNext()
        Loop
        Ds.Close()

        ' Copies the plan notes in the same way, with ClientId set to 0.
        SQL = "Select PlanId, PlanCode, ClientId, Day, MealTimeCode, Description from PlanNotes where PlanId = " & DsPlans.Fields("PlanId").Value
        SQL &= " and PlanCode = '" & SqlText(DsPlans.Fields("PlanCode").Value)
        SQL &= "' and ClientId = 0 "
        Ds.Open(SQL, DB)

        Do While Not Ds.EOF
            SQL = "Insert into PlanNotes (PlanId, PlanCode, ClientId, [Day], MealTimeCode, Description) Values ("
            SQL &= PlanId & ", 'U', 0, " & Ds.Fields("Day").Value
            SQL &= ", '" & SqlText(Ds.Fields("MealTimeCode").Value) & "', '"
            SQL &= SqlText(Ds.Fields("Description").Value) & "') "
            DC.Execute(SQL)

            Ds.MoveNext()
        Loop
        Ds.Close()

        Call RefreshScreen()
    End Sub

    Private Sub PBDelete_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PBDelete.Click
        Dim SQL As String, Ds As New CADORecordset

        If Not Security.IsAdmin Then MsgBox("Only Administrative users may delete plans.") : Exit Sub
        If LBPlans.SelectedIndex = -1 Then
            MsgBox("A Plan must be selected in order to delete.", 0, Security.Title)
            Exit Sub
        End If

        DsPlans.MoveFirst()
        Do While DsPlans.Fields("Description").Value <> LBPlans.SelectedItem
            DsPlans.MoveNext()
        Loop

        ' Anything other than Yes cancels the delete before any row is removed.
        If MsgBox("If you delete this plan you will not be able to restore it. " &
                            "Are you sure you want to delete this plan?", MsgBoxStyle.YesNo, Security.Title) <> MsgBoxResult.Yes Then Exit Sub

        ' Removes the plan row, its food rows and its notes in three statements. All three use the
        ' same PlanId, PlanCode and ClientId 0.
        SQL = "Delete from Plan where PlanId = " & DsPlans.Fields("PlanId").Value & " and "
        SQL &= "PlanCode = '" & SqlText(DsPlans.Fields("PlanCode").Value) & "' and ClientId = 0"
        DC.Execute(SQL)

        SQL = "Delete from PlanFood where PlanId = " & DsPlans.Fields("PlanId").Value & " and "
        SQL &= "PlanCode = '" & SqlText(DsPlans.Fields("PlanCode").Value) & "' and ClientId = 0 "
        DC.Execute(SQL)

        SQL = "Delete from PlanNotes where PlanId = " & DsPlans.Fields("PlanId").Value & " and "
        SQL &= "PlanCode = '" & SqlText(DsPlans.Fields("PlanCode").Value) & "' and ClientId = 0 "
        DC.Execute(SQL)

        Call RefreshScreen()
    End Sub

    Private Sub PBEditPlan_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PBEditPlan.Click
        ' Uses the same form as Add. Here PlanId and PlanCode are set so the form opens the
        ' existing plan.
        Dim EditPlan As New FmAddPlan

        If LBPlans.SelectedIndex = -1 Then
            MsgBox("A Plan must be selected in order to edit.", 0, Security.Title)
            Exit Sub
        End If

        DsPlans.MoveFirst()
        Do While DsPlans.Fields("Description").Value <> LBPlans.SelectedItem
            DsPlans.MoveNext()
        Loop
        ' Converts the field to text and then to Short, the type of the form's PlanId.
        EditPlan.PlanId = CShort(CStr(DsPlans.Fields("PlanId").Value))
        EditPlan.PlanCode = DsPlans.Fields("PlanCode").Value
        EditPlan.ShowDialog(Me)
        Call RefreshScreen()
    End Sub
    Private Sub PBHelp_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PBHelp.Click
        AppHelp(Me, "Add_Meal_Plans.html", "N")
    End Sub

    Private Sub PBOk_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PBOk.Click
        Me.Close()
    End Sub


    ''' <summary>
    ''' Serves both Print and View. The sender's Name decides which action is taken.
    ''' </summary>
    Private Sub PBPrint_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PBPrint.Click, PBView.Click
        Dim View As Boolean = False
        Dim Rs As New CReport, R As FmReport

        ' View is True only for the Print button, and True means send the report to the printer.
        If eventSender.Name = "PBPrint" Then View = True
        ' The demonstration copy blocks printing only. Viewing on screen is still allowed.
        If Security.Demo And View = True Then
            MsgBox("Reports may not be printed from the Demonstration Copy. Please contact " & GetReg("Supplier", "Example Nutrition Supplier") & " at " & GetReg("SupplierPhone", "(800)555-0100") & " to purchase " & Security.Title & ".", MsgBoxStyle.OkOnly, Security.Title)
            Exit Sub
        End If

        If LBPlans.SelectedIndex = -1 Then
            MsgBox("A Plan must be selected in order to print or view.", 0, Security.Title)
            Exit Sub
        End If
        DsPlans.MoveFirst()
        ' Compares with the item's text form while searching for the selected plan.
        Do While DsPlans.Fields("Description").Value <> LBPlans.SelectedItem.ToString
            DsPlans.MoveNext()
        Loop
        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor
        ' The report needs the plan's key and flags for both the summary and detail sections.
        Rs.PlanIdPlan = DsPlans.Fields("PlanId").Value
        Rs.PlanCodePlan = DsPlans.Fields("PlanCode").value
        Rs.RPNutPlanSummary = True
        Rs.RPNutPlanDetail = True
        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
        ' Prints the report directly when View is True. Otherwise it opens the report in a modal
        ' FmReport window.
        If View Then
            Rs.GetReport.Document.Print(True, True)
        Else
            R = New FmReport
            R.RptSettings = Rs
            R.ShowDialog(Me)
        End If
    End Sub
End Class
