' Lets the user list meal plans, copy one into a plan owned by the current client, or delete that
' client plan. GetDietPlans fills LBPlans from the DsPlans recordset and does not close it.
' PBSelectPlan_Click later rewinds DsPlans to find the row behind the selected text, so the list
' must have been filled first. Selecting copies the Plan row and its PlanFood and PlanNotes rows
' under a new PlanId with PlanCode 'C' for the current client and keeps the result in Plan.
' Removing deletes those rows for Plan and reloads the list.
Option Strict Off
Option Explicit On

Imports Infragistics
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid

Partial Public Class FmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Rebuilds LBPlans from scratch. The list text must match a Description in DsPlans, with an
    ''' optional "Client Plan: " prefix, because the select handler finds rows by that text.
    ''' </summary>
    Function GetDietPlans() As Boolean
        'List All Diet Plans

        LBPlans.Items.Clear()
        Dim i As Short
        Dim Plan As String
        Dim j, k As Short
        Dim Sql As String
        ' All shows shared plans (ClientId 0) and this client's plans except code 'H', limited to
        ' the permitted meal modules. Recommended shows only shared plans in those modules. The
        ' third choice shows only this client's 'C' plans. Each query orders by Description, which
        ' the grouping below depends on.
        If RBPlanAll.Checked Then
            Sql = "Select PlanId, PlanCode, Description, Source, Explanation, StartDate, ClientId "
            Sql = Sql & "from Plan where ClientId in (0, " & Client.ClientId.ToString & ") and PlanCode <> "
            Sql = Sql & "'H' and ModuleCode in (" & Security.GetMealModulesList & ") order by Description"
        ElseIf RBPlanRecommended.Checked Then
            Sql = "Select PlanId, PlanCode, Description, Source, Explanation, StartDate, ClientId "
            Sql = Sql & "from Plan where ClientId =  0 and ModuleCode in (" & Security.GetMealModulesList
            Sql = Sql & ") order by Description"
        Else
            Sql = "Select PlanId, PlanCode, Description, Source, Explanation, StartDate, ClientId "
            Sql = Sql & "from Plan where ClientId =  " & Client.ClientId.ToString & " and PlanCode = "
            Sql = Sql & "'C' order by Description"
        End If
        DsPlans.Open(Sql, DB)
        Do While Not DsPlans.EOF
            ' In Recommended mode, rows are grouped by the number in the first four characters of
            ' Description and compared with the number at the start of LRecom0. Rows without
            ' numeric prefixes are skipped. If either text is three characters or shorter, the row
            ' falls through to the plain add.
            If RBPlanRecommended.Checked And LRecom0.Text.Length > 3 And DsPlans.Fields("Description").Value.ToString.Length > 3 Then
                If IsNumber(LRecom0.Text.Substring(0, 4)) And IsNumber(DsPlans.Fields("Description").Value.substring(0, 4)) Then
                    If CShort(DsPlans.Fields("Description").Value.substring(0, 4)) >= CShort(LRecom0.Text.Substring(0, 4)) Then
                        ' At the first row at or above the recommended value, the cursor first
                        ' walks backward and adds the whole group just below it. For example, with
                        ' rows "1500 A", "1600 A", "1600 B", "1800 A" and a recommended value of
                        ' 1800, the current row is index 3. The loop adds "1600 B" and then "1600
                        ' A", stops at 1500, and leaves i = 2.
                        If DsPlans.RowValue > 0 Then
                            i = 0
                            DsPlans.MovePrevious()
                            Do
                                LBPlans.Items.Add(DsPlans.Fields("Description").Value)
                                Plan = DsPlans.Fields("Description").Value.substring(0, 4)
                                DsPlans.MovePrevious()
                                i = i + 1
                                If DsPlans.BOF Then Exit Do
                            Loop While Plan = DsPlans.Fields("Description").Value.substring(0, 4)
                            ' The loop runs i + 1 times because the cursor ends one row past the
                            ' last added row, or at BOF. In the example, three MoveNext calls take
                            ' it from index 0 back to index 3.
                            For j = 0 To i
                                DsPlans.MoveNext()
                            Next j
                        End If
                        ' Adds every row that shares the current row's prefix, for example "1800
                        ' A" and "1800 B". The list ends up showing the lower group in reverse
                        ' order, followed by the matching group.
                        Plan = DsPlans.Fields("Description").Value.substring(0, 4)
                        Do While Plan = DsPlans.Fields("Description").Value.substring(0, 4)
                            LBPlans.Items.Add(DsPlans.Fields("Description").Value)
                            DsPlans.MoveNext()
                            If DsPlans.EOF Then Exit Do
                        Loop
                        ' Only these two groups are listed, so the outer scan stops here. If no
                        ' row reaches the recommended value, the numeric rows add nothing.
                        Exit Do
                    ElseIf DsPlans.EOF Then
                        Exit Do
                    End If
                End If
            Else
                If DsPlans.Fields("ClientId").Value = 0 Then
                    LBPlans.Items.Add(DsPlans.Fields("Description").Value)
                Else
                    ' The 13-character prefix "Client Plan: " is what PBSelectPlan_Click strips to
                    ' tell a client plan from a shared plan with the same description.
                    LBPlans.Items.Add("Client Plan: " & DsPlans.Fields("Description").Value)
                End If
            End If
            DsPlans.MoveNext()
        Loop
    End Function


    Private Sub PBSelectPlan_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PBSelectPlan.Click
        'Select Highlighted Plan
        Dim Ds As New CADORecordset

        If LBPlans.SelectedIndex = -1 Then
            MsgBox("A Plan must be selected.", MsgBoxStyle.OkOnly, Security.Title)
            Exit Sub
        End If
        ' Confirms before replacing a plan that has days.
        If Not Plan Is Nothing AndAlso Plan.Days > 0 Then
            If MsgBox("A plan is already selected do you wish to remove it?", MsgBoxStyle.YesNo, Security.Title) = MsgBoxResult.No Then
                Exit Sub
            End If
        End If

        Dim Name As String
        DsPlans.MoveFirst()
        ' "Client Plan:" is 12 characters, and Substring(13) also skips the following space. The
        ' match then also requires PlanCode 'C', so it cannot land on a shared plan that has the
        ' same name.
        If LBPlans.SelectedItem.ToString.Length > 13 AndAlso LBPlans.SelectedItem.Substring(0, 12) = "Client Plan:" Then
            Name = LBPlans.SelectedItem.substring(13)
            Do While Not (DsPlans.Fields("Description").Value = Name And DsPlans.Fields("PlanCode").Value = "C")
                DsPlans.MoveNext()
                If DsPlans.EOF Then Exit Sub
            Loop
        Else
            Name = LBPlans.SelectedItem
            ' The first row with an equal Description wins. If no row matches, the handler exits
            ' before anything is written.
            Do While DsPlans.Fields("Description").Value <> Name
                DsPlans.MoveNext()
                If DsPlans.EOF Then Exit Sub
            Loop
        End If
        Dim PlanId As Short
        ' The new id is one more than this client's highest 'C' PlanId, or 1 when the client has
        ' none.
        Dim Sql As String = "Select Max(PlanId) from Plan where PlanCode = 'C' and ClientId = " & Client.ClientId
        Ds.Open(Sql, DB)
        If IsDBNull(Ds.Fields(0).Value) Then
            PlanId = 1
        Else
            PlanId = Ds.Fields(0).Value + 1
        End If
        ds.close()
        Name = Now.Date.ToShortDateString & " " & DsPlans.Fields("Description").Value
        Name = DeQuote(InputBox("Enter a name for the client's meal plan:", "Meal Plan Name", Name), False)
        ' A cancelled or blanked InputBox gives an empty string. That stops the copy before any
        ' insert runs.
        If Name = "" Then Exit Sub
        Sql = "Insert into Plan (PlanId, PlanCode, ClientId, Description, StartDate, Explanation, "
        Sql = Sql & "Source) Values (" & PlanId & ", 'C', " & Client.ClientId & ", '" & Name & "', #"
        ' The date is written as a #-delimited literal in fixed US month/day order, so it does not
        ' depend on the machine's culture.
        Sql = Sql & Now.ToString("MM/dd/yyyy", System.Globalization.CultureInfo.GetCultureInfo("en-US").DateTimeFormat)
        Sql = Sql & "#, '" & Convert.ToString(DsPlans.Fields("Explanation").Value).Replace("'", "''") & "', '" & Convert.ToString(DsPlans.Fields("Source").Value).Replace("'", "''") & "')"
        DC.Execute(Sql)
        'Insert Meals into PlanFood
        Sql = "Select PlanId, PlanCode, MealId, MealCode, Amount, Day, MealTimeCode, ClientId, "
        Sql = Sql & "FoodId, FoodCode, WeightId, MealAmt from PlanFood where PlanId = "
        ' The source plan is identified by its own PlanId, PlanCode and ClientId. The copies are
        ' given the new PlanId, code 'C' and the current client.
        Sql = Sql & DsPlans.Fields("PlanId").Value & " and PlanCode = '" & Convert.ToString(DsPlans.Fields("PlanCode").Value).Replace("'", "''")
        Sql = Sql & "' "
        Sql = Sql & "and ClientId = " & DsPlans.Fields("ClientId").Value & " order by Day "
        ds.open(Sql, DB)
        Do While Not ds.EOF
            Sql = "Insert Into PlanFood (PlanId, PlanCode, MealId, MealCode, Amount, [Day], "
            Sql = Sql & "MealTimeCode, ClientId, FoodId, FoodCode, WeightId, MealAmt) Values ("
            Sql = Sql & PlanId & ", 'C', " & ds.Fields("MealId").value
            ' Str always uses a period as the decimal separator, so Amount and MealAmt stay valid
            ' SQL numbers whatever the regional settings are.
            Sql = Sql & ", '" & Convert.ToString(ds.Fields("MealCode").value).Replace("'", "''") & "', " & Str(ds.Fields("Amount").value) & ", "
            Sql = Sql & Ds.Fields("Day").Value & ", '" & Convert.ToString(ds.Fields("MealTimeCode").value).Replace("'", "''") & "', "
            Sql = Sql & Client.ClientId & ", " & ds.Fields("FoodId").value
            Sql = Sql & ", '" & Convert.ToString(ds.Fields("FoodCode").value).Replace("'", "''") & "', " & ds.Fields("WeightId").value
            Sql = Sql & ", " & Str(ds.Fields("MealAmt").value) + ")"
            DC.Execute(Sql)
            ds.movenext()
        Loop
        Ds.Close()
        'Insert Notes into PlanNotes
        Sql = "Select PlanId, PlanCode, ClientId, Day, MealTimeCode, Description from PlanNotes where "
        Sql = Sql & "PlanId = " & DsPlans.Fields("PlanId").Value.ToString & " and PlanCode = '"
        Sql += Convert.ToString(DsPlans.Fields("PlanCode").Value).Replace("'", "''") & "' and ClientId = "
        Sql = Sql & DsPlans.Fields("ClientId").Value.ToString
        Ds.Open(Sql, DB)
        Do While Not Ds.EOF
            Sql = "Insert into PlanNotes (PlanId, PlanCode, ClientId, [Day], MealTimeCode, Description) Values ("
            ' Notes are re-keyed the same way as the meals, so they follow the new plan.
            Sql = Sql & PlanId.ToString & ", 'C', " & Client.ClientId.ToString & ", "
            Sql = Sql & Ds.Fields("Day").value.ToString
            Sql = Sql + ", '" & Ds.Fields("MealTimeCode").value.ToString.Replace("'", "''") & "', '"
            Sql = Sql & Convert.ToString(Ds.Fields("Description").value).Replace("'", "''") & "') "
            DC.Execute(Sql)
            Ds.MoveNext()
        Loop
        Ds.Close()
        Audit.Add(Client.ClientId, "A Meal Plan has been added for " & Client.Name)
        ' Plan is replaced only after all three tables are written. This gives the Days check
        ' elsewhere in this class a plan to test.
        Plan = New CPlan(PlanId, "C", Client.ClientId, True)
        PopulatePlan()
    End Sub

    Private Sub PBRemovePlan_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PBRemovePlan.Click
        Dim Response As Short
        Dim Sql As String
        ' A plan with no days counts as not selected, the same test that PBSelectPlan_Click uses.
        If Plan Is Nothing OrElse Plan.Days = 0 Then
            MsgBox("A plan has not been selected. Unable to remove.", MsgBoxStyle.OkOnly, Security.Title)
            Exit Sub
        End If

        Response = MsgBox("Are you sure you want to remove the plan?", MsgBoxStyle.YesNo, Security.Title)
        If Response = MsgBoxResult.Yes Then
            ' The three deletes share the key PlanId, 'C' and the client, so only the client's
            ' copy is removed and shared plans are untouched.
            Sql = "Delete from Plan where PlanId = " & Plan.PlanId & " and PlanCode = 'C' and "
            Sql = Sql & "ClientId = " & Client.ClientId
            DC.Execute(Sql)
            Sql = "Delete from PlanFood where PlanId = " & Plan.PlanId & " and PlanCode = 'C' and "
            Sql = Sql & "ClientId = " & Client.ClientId
            DC.Execute(Sql)
            DBExecute("Delete from PlanNotes where PlanId = ? and PlanCode = 'C' and ClientId = ?", Plan.PlanId, Client.ClientId)
            Audit.Add(Client.ClientId, "A client Meal Plan has been removed for " & Client.Name)
            GRPlan.DataSource = Nothing
            Plan = Nothing
        End If
        ' The list and plan views are refreshed even when the user answers No.
        GetDietPlans()
        PopulatePlan()
        RefreshNutParams()
    End Sub

    Private Sub LBPlans_DoubleClick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles LBPlans.DoubleClick
        ' Double-clicking a plan is the same as pressing the select button, including its checks
        ' and prompts.
        PBSelectPlan_Click(Me, New System.EventArgs())
    End Sub

End Class
