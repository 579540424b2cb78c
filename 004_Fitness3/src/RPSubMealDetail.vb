''' <summary>
''' Fills one meal's sub-report. FetchData steps through Meal.Foods using the shared index i and
''' current item F, and Detail1_Format prints F's name, amount and eight nutrient values. The group
''' header shows the meal label and optional notes, and the footer shows meal totals. The caller
''' sets Meal and ReportType before the report runs; "M" switches the eight columns to
''' micronutrients, while any other value shows calories and macronutrients.
''' </summary>
Public Class RPSubMealDetail

    Public Meal As CMeal = Nothing
    Public ReportType As String  ' M = Micro, D = Detail

    Private Sub RPSubMealDetail_FetchData(ByVal sender As Object, ByVal eArgs As DataDynamics.ActiveReports.ActiveReport.FetchEventArgs) Handles Me.FetchData
        If Meal Is Nothing Then
            eArgs.EOF = True
            Exit Sub
        End If

        ' i starts at -1, so the first call always yields a row, even when Foods is empty. With
        ' three foods, the calls move i to 0, 1 and 2, and the fourth call sees 2 >= 2 and ends
        ' the data.
        If i >= Meal.Foods.Count - 1 And i <> -1 Then
            eArgs.EOF = True
        Else
            i = i + 1
            ' If the lookup raises an error, F becomes Nothing and the row prints as "No Items",
            ' which gives an empty meal its single placeholder row.
            Try
                F = Meal.Foods.Item(i)
            Catch
                F = Nothing
            End Try
            eArgs.EOF = False
        End If

    End Sub

    ''' <summary>
    ''' F and i are the cursor shared between FetchData, which advances them, and Detail1_Format,
    ''' which reads F for the row being printed.
    ''' </summary>
    Dim F As CFood
    Dim i As Short = -1

    Private Sub GroupHeader1_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles GroupHeader1.Format

        ' Codes S, T and U all print "Snack:". Any other code leaves LMeal's text unchanged.
        If Meal.MealTimeCode = "B" Then
            LMeal.Text = "Breakfast:"
        ElseIf Meal.MealTimeCode = "S" Then
            LMeal.Text = "Snack:"
        ElseIf Meal.MealTimeCode = "L" Then
            LMeal.Text = "Lunch:"
        ElseIf Meal.MealTimeCode = "T" Then
            LMeal.Text = "Snack:"
        ElseIf Meal.MealTimeCode = "D" Then
            LMeal.Text = "Dinner:"
        ElseIf Meal.MealTimeCode = "U" Then
            LMeal.Text = "Snack:"
        End If

        ' Notes appear only on the detail report. Otherwise the header shrinks to the label's
        ' height so the hidden notes box leaves no gap.
        If Meal.HasNotes() And ReportType = "D" Then
            EnNotes.Text = "Note: " & Meal.GRNotes
            EnNotes.Visible = True
        Else
            EnNotes.Visible = False

            GroupHeader1.Height = LMeal.Height
        End If

    End Sub

    Private Sub Detail1_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles Detail1.Format
        ' This placeholder row blanks every value column and shows Line instead.
        If F Is Nothing Then
            EnName.Text = "No Items"
            EnAmount.Text = ""
            EnUnits.Text = ""
            LCalories.Text = ""
            LFat.Text = ""
            LCarbs.Text = ""
            LProtein.Text = ""
            LSatFat.Text = ""
            LCholesterol.Text = ""
            LFiber.Text = ""
            LSodium.Text = ""
            Line.Visible = True
        Else
            Line.Visible = False

            ' Recipes get a "+" prefix, and the common name is used unless it is empty, in which
            ' case Description is shown.
            EnName.Text = IIf(F.IsRecipe, "+", "") & IIf(F.Common.Length = 0, F.Description, F.Common)

            ' The Grams setting applies only to plain foods; recipes always show their fractional
            ' amount with the weight description.
            If GetReg("Grams", "False") = "True" And F.IsRecipe = False Then
                EnAmount.Text = F.GRAmount
                EnUnits.Text = "Grams"
            Else
                EnAmount.Text = NumtoFrac(F.Amount)
                EnUnits.Text = F.WeightDescription
            End If

            ' In the micro report, the columns named for calories through sodium hold sugars,
            ' iron, vitamin A, zinc, calcium, selenium, magnesium and potassium, in that order.
            ' Each value shows "N/A" when its flag is off, and is otherwise rounded to
            ' NutrDecimals places, so 12.346 with the default of 1 shows as 12.3.
            If ReportType = "M" Then
                LCalories.Text = IIf(F.SugarsFlag, Math.Round(F.Sugars, CInt(GetReg("NutrDecimals", "1"))).ToString, "N/A")
                LFat.Text = IIf(F.IronFlag, Math.Round(F.Iron, CInt(GetReg("NutrDecimals", "1"))).ToString, "N/A")
                LCarbs.Text = IIf(F.VitaminAFlag, Math.Round(F.VitaminA, CInt(GetReg("NutrDecimals", "1"))).ToString, "N/A")
                LProtein.Text = IIf(F.ZincFlag, Math.Round(F.Zinc, CInt(GetReg("NutrDecimals", "1"))).ToString, "N/A")
                LSatFat.Text = IIf(F.CalciumFlag, Math.Round(F.Calcium, CInt(GetReg("NutrDecimals", "1"))).ToString, "N/A")
                LCholesterol.Text = IIf(F.SeleniumFlag, Math.Round(F.Selenium, CInt(GetReg("NutrDecimals", "1"))).ToString, "N/A")
                LFiber.Text = IIf(F.MagnesiumFlag, Math.Round(F.Magnesium, CInt(GetReg("NutrDecimals", "1"))).ToString, "N/A")
                LSodium.Text = IIf(F.PotassiumFlag, Math.Round(F.Potassium, CInt(GetReg("NutrDecimals", "1"))).ToString, "N/A")
            Else
                LCalories.Text = IIf(F.CaloriesFlag, Math.Round(F.Calories, CInt(GetReg("NutrDecimals", "1"))).ToString, "N/A")
                LFat.Text = IIf(F.FatFlag, Math.Round(F.Fat, CInt(GetReg("NutrDecimals", "1"))).ToString, "N/A")
                LCarbs.Text = IIf(F.CarbsFlag, Math.Round(F.Carbs, CInt(GetReg("NutrDecimals", "1"))).ToString, "N/A")
                LProtein.Text = IIf(F.ProteinFlag, Math.Round(F.Protein, CInt(GetReg("NutrDecimals", "1"))).ToString, "N/A")
                LSatFat.Text = IIf(F.SatFatFlag, Math.Round(F.SatFat, CInt(GetReg("NutrDecimals", "1"))).ToString, "N/A")
                LCholesterol.Text = IIf(F.CholesterolFlag, Math.Round(F.Cholesterol, CInt(GetReg("NutrDecimals", "1"))).ToString, "N/A")
                LFiber.Text = IIf(F.FiberFlag, Math.Round(F.Fiber, CInt(GetReg("NutrDecimals", "1"))).ToString, "N/A")
                LSodium.Text = IIf(F.SodiumFlag, Math.Round(F.Sodium, CInt(GetReg("NutrDecimals", "1"))).ToString, "N/A")
            End If

        End If

    End Sub

    Private Sub GroupFooter1_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles GroupFooter1.Format
        ' With no foods, the totals row is hidden and collapsed to zero height.
        If Meal.Foods.Count = 0 Then
            LTotal.Visible = False
            LTCalories.Visible = False
            LTFat.Visible = False
            LTCarbs.Visible = False
            LTProtein.Visible = False
            LTSatFat.Visible = False
            LTCholesterol.Visible = False
            LTFiber.Visible = False
            LTSodium.Visible = False
            GroupFooter1.Height = 0
            Exit Sub
        End If

        ' Totals use the same column mapping as the detail rows but check no nutrient flag, so
        ' they never show "N/A".
        If ReportType = "M" Then
            LTCalories.Text = Math.Round(Meal.Sugars, CInt(GetReg("NutrDecimals", "1"))).ToString
            LTFat.Text = Math.Round(Meal.Iron, CInt(GetReg("NutrDecimals", "1"))).ToString
            LTCarbs.Text = Math.Round(Meal.VitaminA, CInt(GetReg("NutrDecimals", "1"))).ToString
            LTProtein.Text = Math.Round(Meal.Zinc, CInt(GetReg("NutrDecimals", "1"))).ToString
            LTSatFat.Text = Math.Round(Meal.Calcium, CInt(GetReg("NutrDecimals", "1"))).ToString
            LTCholesterol.Text = Math.Round(Meal.Selenium, CInt(GetReg("NutrDecimals", "1"))).ToString
            LTFiber.Text = Math.Round(Meal.Magnesium, CInt(GetReg("NutrDecimals", "1"))).ToString
            LTSodium.Text = Math.Round(Meal.Potassium, CInt(GetReg("NutrDecimals", "1"))).ToString
        Else
            LTCalories.Text = Math.Round(Meal.Calories, CInt(GetReg("NutrDecimals", "1"))).ToString
            LTFat.Text = Math.Round(Meal.Fat, CInt(GetReg("NutrDecimals", "1"))).ToString
            LTCarbs.Text = Math.Round(Meal.Carbs, CInt(GetReg("NutrDecimals", "1"))).ToString
            LTProtein.Text = Math.Round(Meal.Protein, CInt(GetReg("NutrDecimals", "1"))).ToString
            LTSatFat.Text = Math.Round(Meal.SatFat, CInt(GetReg("NutrDecimals", "1"))).ToString
            LTCholesterol.Text = Math.Round(Meal.Cholesterol, CInt(GetReg("NutrDecimals", "1"))).ToString
            LTFiber.Text = Math.Round(Meal.Fiber, CInt(GetReg("NutrDecimals", "1"))).ToString
            LTSodium.Text = Math.Round(Meal.Sodium, CInt(GetReg("NutrDecimals", "1"))).ToString
        End If

    End Sub


End Class
