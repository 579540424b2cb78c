' Lets the user search foods by description, pick one, choose a serving unit and amount, and see
' eight nutrient totals scaled from per-100-gram values. PBSearch_Click fills DsFoods and LBFoods.
' Choosing an entry finds its DsFoods row by description, loads that food's units into DsUnits and
' CmUnits, and calls RefreshValues. RefreshValues and PBViewDetails_Click both walk DsUnits to the
' row whose description matches the selected unit, so they need DsUnits open and a unit selected.
' NoRefresh blocks recalculation while code selects the default unit.
Imports VB = Microsoft.VisualBasic
Friend Class FmFoodCalc
    Inherits System.Windows.Forms.Form


    Private DsFoods As New CADORecordset
	Private DsUnits As New CADORecordset
    ''' <summary>
    ''' True only while LBFoods_SelectedIndexChanged selects the default unit, so
    ''' CmUnits_SelectedIndexChanged skips RefreshValues until the amount box holds the new food's
    ''' default.
    ''' </summary>
    Private NoRefresh As Boolean = False

    ''' <summary>
    ''' FoodId and FoodCode together identify the food in the FoodWeight and FoodNutDef queries.
    ''' </summary>
    Public FoodId As Long
	Public FoodCode As String
	''' <summary>
	''' Amount is assigned only in PBViewDetails_Click, while Grams and WeightAmount are set on each
	''' successful RefreshValues.
	''' </summary>
	Public Amount As Double   ' Amount User wants to Consume.
	Public WeightAmount As Double     ' Amount from FoodWeight Table
	Public Grams As Double     ' GRAMS from FoodWeight Table

    Private Sub CmUnits_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CmUnits.Leave
        RefreshValues()
    End Sub

    Private Sub EnFood_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles EnFood.Enter
        ' Selects the whole text so typing replaces the previous search.
        EnFood.SelectionStart = 0
        EnFood.SelectionLength = Len(EnFood.Text)
    End Sub

    Private Sub FmFoodCalc_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        ' Search mode starts at index 0, the all-words match built by SQLLike.
        CMSearch.SelectedIndex = 0
    End Sub

    Private Sub LBFoods_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles LBFoods.SelectedIndexChanged
        Dim SqlStr As String
        ' Rows are matched by description, so if two foods share a description the first in the
        ' recordset is used.
        DsFoods.MoveFirst()
        Do While DsFoods.Fields("Description").Value <> LBFoods.SelectedItem
            DsFoods.MoveNext()
        Loop
        FoodId = DsFoods.Fields("FoodId").Value
        FoodCode = DsFoods.Fields("FoodCode").Value
        SqlStr = "Select Description, WeightId, Amount, Grams from FoodWeight "
        SqlStr = SqlStr & "where FoodId = " & FoodId & " and FoodCode = '"
        ' Doubling single quotes keeps the code valid inside the SQL string literal.
        SqlStr = SqlStr & Replace(FoodCode, "'", "''") & "' order by weightid "
        DsUnits.Open(SqlStr, DB)
        CmUnits.Items.Clear()
        Do While Not DsUnits.EOF
            CmUnits.Items.Add(DsUnits.Fields(0).Value)
            ' The unit whose WeightId equals the food's DefaultWeightId becomes selected. If none
            ' matches, CmUnits is left with no selection.
            If DsUnits.Fields("WeightId").Value = DsFoods.Fields("DefaultWeightId").Value Then
                NoRefresh = True
                CmUnits.SelectedIndex = CmUnits.Items.Count - 1
                NoRefresh = False
            End If
            DsUnits.MoveNext()
        Loop

        ' The default amount is set before RefreshValues so the first totals use it.
        EnAmount.Text = DsFoods.Fields("DefaultWeightAmt").Value
        RefreshValues()

    End Sub


	Private Sub PBOk_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PBOk.Click
		Me.Close()
	End Sub

	Private Sub PBSearch_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PBSearch.Click
		Dim SqlStr As String

		' The search text is passed through DeQuote and RemoveS and written back, so the box shows
		' what was actually searched.
		EnFood.Text = DeQuote(EnFood.Text)
		EnFood.Text = RemoveS(EnFood.Text)
        ' Clears the previous results, units, amount and totals before the new list is built.
        ClearScreen()
        SqlStr = "Select FoodId, FoodCode, GroupId, Description, "
        SqlStr = SqlStr & "DefaultWeightId, DefaultWeightAmt from Food "
		' Blank search text adds no where clause, so every food is listed.
		If Len(Trim(EnFood.Text)) > 0 Then
			If CMSearch.SelectedIndex = 0 Then ' Contains All Words
                SqlStr = SqlStr & " where " & SQLLike("Food.Description", EnFood.Text)
			ElseIf CMSearch.SelectedIndex = 1 Then ' Begins with
                SqlStr = SqlStr & " where Description like '" & Trim(EnFood.Text) & "%' "
			Else ' Contains Phrase
                SqlStr = SqlStr & " where Description like '%" & Trim(EnFood.Text) & "%' "
			End If
		End If
        SqlStr = SqlStr & " order by Description"
        DsFoods.Open(SqlStr, DB)
		Do While Not DsFoods.EOF
            LBFoods.Items.Add(DsFoods.Fields("Description").Value)
            DsFoods.MoveNext()
        Loop
		' With no matches the list stays empty and only the message appears.
		If DsFoods.RecordCount = 0 Then
			MsgBox("No Foods with this criteria found.",, Security.Title)
		End If
		EnFood.Focus()
		EnFood.SelectionStart = 0
		EnFood.SelectionLength = Len(EnFood.Text)
	End Sub

	Private Sub LBFoods_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles LBFoods.MouseMove
		Dim idx As Short = LBFoods.IndexFromPoint(New System.Drawing.Point(eventArgs.X, eventArgs.Y))
		Dim Description As String
		' IndexFromPoint returns -1 when no item is under the pointer, and the tooltip is then
		' left unchanged.
		If idx >= 0 And idx < LBFoods.Items.Count Then
			Description = LBFoods.Items(idx).ToString
			ToolTip1.SetToolTip(LBFoods, Description)
		End If
	End Sub

	Private Sub CmUnits_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmUnits.SelectedIndexChanged
        If NoRefresh = False Then RefreshValues()
	End Sub

	Private Sub EnAmount_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles EnAmount.Leave
        RefreshValues()
    End Sub

	Private Sub PBCalculate_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PBCalculate.Click
        RefreshValues()
    End Sub

    ''' <summary>
    ''' Returns True after updating the labels. It exits with the default False when no food is
    ''' selected or the amount is not a number.
    ''' </summary>
    Private Function RefreshValues() As Boolean
        Dim DsNuts As New CADORecordset
        Dim Multiplier As Double
        Dim Calories As Double
        Dim Carbs As Double
        Dim SatFat As Double
        Dim Sodium As Double
        Dim Fiber As Double
        Dim Cholesterol As Double
        Dim Fat As Double
        Dim Protein As Double
        Dim SqlStr As String

        ' Returning silently lets the Leave and Calculate handlers fire before any food is chosen.
        If LBFoods.SelectedIndex = -1 Then Exit Function

        If IsNumber(EnAmount.Text) = False Then
            MsgBox("A valid amount must be entered.",, Security.Title)
            EnAmount.Focus()
            Exit Function
        End If
        DsUnits.MoveFirst()
        ' Finds the unit row by its description, which DsUnits.Fields(0) holds.
        Do While DsUnits.Fields(0).Value <> CmUnits.SelectedItem
            DsUnits.MoveNext()
        Loop
        Calories = 0
        Protein = 0
        Sodium = 0
        SatFat = 0
        Fat = 0
        Fiber = 0
        Carbs = 0
        Cholesterol = 0
        Grams = DsUnits.Fields("Grams").Value
        WeightAmount = DsUnits.Fields("Amount").Value
        ' Multiplier is number of grams a user has entered.
        Multiplier = EnAmount.Text * (DsUnits.Fields("Grams").Value / DsUnits.Fields("Amount").Value)

        ' Each nutrient value is per 100 grams, so it is scaled by Multiplier / 100. For example,
        ' a unit of 28.35 grams for an amount of 1 with 3 entered gives 85.05 grams. A value of 20
        ' per 100 grams then gives 17.01, shown as 17.
        SqlStr = "Select NutId, Value from FoodNutDef where NutId in "
        SqlStr = SqlStr & "(203, 307, 606, 291, 205, 204, 208, 601) and FoodId = "
        SqlStr = SqlStr & FoodId & " and FoodCode = '" & Replace(FoodCode, "'", "''") & "'"
        DsNuts.Open(SqlStr, DB)
        ' Each row adds to the total for its NutId, so a NutId repeated for the food adds all its
        ' values.
        Do While Not DsNuts.EOF
            Select Case DsNuts.Fields("NutId").Value
                Case 203
                    Protein = Protein + (Multiplier * DsNuts.Fields(1).Value / 100)
                Case 307
                    Sodium = Sodium + (Multiplier * DsNuts.Fields(1).Value / 100)
                Case 606
                    SatFat = SatFat + (Multiplier * DsNuts.Fields(1).Value / 100)
                Case 204
                    Fat = Fat + (Multiplier * DsNuts.Fields(1).Value / 100)
                Case 291
                    Fiber = Fiber + (Multiplier * DsNuts.Fields(1).Value / 100)
                Case 205
                    Carbs = Carbs + (Multiplier * DsNuts.Fields(1).Value / 100)
                Case 208
                    Calories = Calories + (Multiplier * DsNuts.Fields(1).Value / 100)
                Case 601
                    Cholesterol = Cholesterol + (Multiplier * DsNuts.Fields(1).Value / 100)
            End Select
            DsNuts.MoveNext()
        Loop
        DsNuts.Close()

        ' Totals are rounded to whole numbers. Sodium and cholesterol are labelled in mg, calories
        ' in kCal and the rest in grams.
        LCalories.Text = Math.Round(Calories, 0) & " kCal"
        LProtein.Text = Math.Round(Protein, 0) & " grams"
        LSodium.Text = Math.Round(Sodium, 0) & " mgs"
        LSatFat.Text = Math.Round(SatFat, 0) & " grams"
        LFat.Text = Math.Round(Fat, 0) & " grams"
        LFiber.Text = Math.Round(Fiber, 0) & " grams"
        LCarbs.Text = Math.Round(Carbs, 0) & " grams"
        LCholesterol.Text = Math.Round(Cholesterol, 0) & " mgs"
        Return True
    End Function

	''' <summary>
	''' EnFood and the search mode are not cleared, so the last criteria stay on screen.
	''' </summary>
	Private Sub ClearScreen()
		LBFoods.Items.Clear()
		EnAmount.Text = ""
        CmUnits.Items.Clear()
		LCalories.Text = ""
		LFat.Text = ""
		LSatFat.Text = ""
		LProtein.Text = ""
		LFiber.Text = ""
		LCarbs.Text = ""
		LSodium.Text = ""
		LCholesterol.Text = ""
	End Sub

	''' <summary>
	''' Checks for a food and a numeric amount, then passes the food keys and the gram weight to
	''' FmNutDetail, which is shown modally.
	''' </summary>
	Private Sub PBViewDetails_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PBViewDetails.Click
		Dim FmShow As New FmNutDetail

		If LBFoods.SelectedIndex = -1 Then
			MsgBox("A food must be selected.",, Security.Title)
			Exit Sub
		End If
		If IsNumber(EnAmount.Text) = False Then
			MsgBox("A valid amount must be entered.",, Security.Title)
			EnAmount.Focus()
			Exit Sub
		End If
		' The text becomes a Double by implicit conversion, which the IsNumber check above guards.
		Amount = EnAmount.Text

		' Finds the food row again by description, since DsFoods may be positioned elsewhere.
		DsFoods.MoveFirst()
		Do While DsFoods.Fields("Description").Value <> LBFoods.SelectedItem
			DsFoods.MoveNext()
		Loop
        FmShow.FoodId = DsFoods.Fields("FoodId").Value
		FmShow.FoodCode = DsFoods.Fields("FoodCode").Value

		DsUnits.MoveFirst()
		Do While DsUnits.Fields(0).Value <> CmUnits.SelectedItem
			DsUnits.MoveNext()
		Loop
        ' Grams of the chosen unit row divided by its unit amount, times the entered amount. For
        ' example, 240 grams for a unit amount of 1 and an amount of 2 give 480.
        FmShow.WeightMulti = EnAmount.Text * (DsUnits.Fields("Grams").Value / DsUnits.Fields("Amount").Value)
		FmShow.ShowDialog(Me)
	End Sub

End Class
