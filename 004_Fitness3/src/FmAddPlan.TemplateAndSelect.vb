' Lets the user save the plan as a template, add a picked food or recipe to the day on the
' selected tab, and edit the plan's explanation. Food and recipe picks go through MoveFood or
' MoveDish, which add to Plan's day, set Changed and call RefreshInfo. Changed is shared state:
' editing the plan name sets it, and saving a template clears it. A template is saved only after
' ValidScreen passes.
Partial Friend Class FmAddPlan
    Inherits System.Windows.Forms.Form

    Private Sub PBTemplate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PBTemplate.Click

        Dim Ok As Boolean
        Dim Description As String

        Ok = ValidScreen()

        If Ok = True Then

            Description = InputBox("Enter the new Description for the Template:", Module1.Security.Title, EnPlan.Text)

            ' An empty reply, which is also what InputBox returns on Cancel, stops before saving
            ' and leaves Changed unchanged.
            If Description = "" Then Exit Sub

            Plan.SaveTemplate(Description)

            Changed = False

            MsgBox("Copied. Please go to Nutrition/Add/Edit Meal Plans to modify the new template.", MsgBoxStyle.OkOnly, Module1.Security.Title)

        End If


    End Sub


    Private Sub EnPlan_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles EnPlan.TextChanged

        Changed = True

    End Sub

    Private Sub PBSelect_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PBSelect.Click

        If RBFood.Checked = True Then
            If LBFoods.SelectedIndex = -1 Then
                MsgBox("A Food must be selected.", MsgBoxStyle.OkOnly, Module1.Security.Title)
                Exit Sub
            End If

            ' This finds the record whose description matches the selected item.
            MoveToSelectedFood()
            ' A False result means the day already holds this food, so the message suggests
            ' changing its quantity instead.
            If MoveFood(DsFoods.Fields("FoodId").value, DsFoods.Fields("FoodCode").value) = False Then

                MsgBox("Unable to add food it already exists. Change the quantity of the food.", MsgBoxStyle.OkOnly, Module1.Security.Title)

            End If

        Else

            If LBDishes.SelectedIndex = -1 Then
                MsgBox("A Recipe must be selected.", MsgBoxStyle.OkOnly, Module1.Security.Title)
                Exit Sub
            End If

            ' Scans the recipe recordset from the start until a Description equals the selected
            ' list text, which leaves the cursor on the matching record.
            DsDishes.MoveFirst()

            Do While DsDishes.Fields("Description").Value <> LBDishes.SelectedItem

                DsDishes.MoveNext()

            Loop
            If MoveDish(DsDishes.Fields("MealId").value, DsDishes.Fields("MealCode").value) = False Then

                MsgBox("Unable to add recipe it already exists.", MsgBoxStyle.OkOnly, Module1.Security.Title)

            End If

        End If

    End Sub

    Private Function MoveFood(ByVal FoodId As Long, ByVal FoodCode As String, Optional ByVal MealTimeCode As String = "") As Boolean

        ' Tab indexes start at zero and GetDay is called one-based, so tab 0 gives day 1. Changed
        ' and the refresh happen even when the add returns False.
        MoveFood = Plan.GetDay(TBDays.SelectedTab.Index + 1).AddFood(FoodId, FoodCode, MealTimeCode)

        Changed = True

        RefreshInfo()

    End Function

    Private Function MoveDish(ByVal MealId As Long, ByVal MealCode As String, Optional ByVal MealTimeCode As String = "") As Boolean

        MoveDish = Plan.GetDay(TBDays.SelectedTab.Index + 1).AddDish(MealId, MealCode, MealTimeCode)

        Changed = True

        RefreshInfo()

    End Function

    Private Sub PBExplanation_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PBExplanation.Click

        Dim F As New FmExplanation

        F.Description = Plan.Explanation
        F.ShowDialog(Me)

        'If we are here then we close and clicked the Save button 
        If F.Description = "" Then 'Removed the description
            LWarning.Visible = True
            Plan.Explanation = ""
            PBExplanation.BackgroundImage = My.Resources.add_description
        Else
            Plan.Explanation = F.Description
            LWarning.Visible = False
            PBExplanation.BackgroundImage = My.Resources.edit_description
        End If

        ' ShowDialog does not dispose the form when it closes, so it is released here.
        F.Dispose()

    End Sub

End Class
