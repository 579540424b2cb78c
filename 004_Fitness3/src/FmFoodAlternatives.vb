' Lets the user swap a given food for one of its alternatives and compare their nutrients side by
' side. The caller sets Food before the form loads. Load fetches the alternatives from
' Food.GetAlternatives, binds them to the GRFoods grid and sets up its columns. RefreshInfo then
' fills the nutrient labels whenever the active row, amount or unit changes. PBSelect replaces
' Food with the chosen row and clears CancelFlag, so the caller reads both fields after the form
' closes.
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win

Public Class FmFoodAlternatives
    'The food the alternative is for
    Public Food As CFood
    ''' <summary>
    ''' Starts True so that any close other than a successful PBSelect counts as a cancel.
    ''' </summary>
    Public CancelFlag As Boolean = True
    ''' <summary>
    ''' Holds the list returned by GetAlternatives; it is bound to the grid, and RefreshInfo checks
    ''' it for Nothing.
    ''' </summary>
    Private Foods As CFood 'The alternative foods
    '''------------------------------------------------------------------------
    '''<summary>
    ''' Loads the form, should only be called once the form is created with
    ''' the "Load" method of the form object at which point this routine
    ''' will execute
    '''</summary>
    '''<param name="sender">The object that was was originally responsible for the event</param>
    '''<param name="e">The arguments for the event</param>
    '''------------------------------------------------------------------------
    Private Sub FmFoodAlternatives_Load( _
        ByVal sender As System.Object, _
        ByVal e As System.EventArgs) _
        Handles MyBase.Load

        System.Windows.Forms.Cursor.Current = Cursors.WaitCursor

        Me.Text = "Choose alternative food for " & Food.Description & ":"

        'Find all alternative foods
        Foods = Food.GetAlternatives()
        ' With no alternatives the user is told so and the form is asked to close.
        If Foods.Count = 0 Then
            MsgBox("No alternative foods found.", MsgBoxStyle.OkOnly, Security.Title)
            Me.Close()
        End If

        ' Limits the grid to the top band, so the rows of Foods show without nested child bands.
        GRFoods.DisplayLayout.MaxBandDepth = 1
        GRFoods.DataSource = Foods


        'Hide uneeded columns
        GRFoods.DisplayLayout.Bands(0).Expandable = False
        GRFoods.DisplayLayout.Bands(0).Indentation = 0
        GRFoods.DisplayLayout.Bands(0).HeaderVisible = False
        ' These columns come from the list object's own properties rather than from food data, so
        ' they are hidden from the user.
        GRFoods.DisplayLayout.Bands(0).Columns("AllowEdit").Hidden = True
        GRFoods.DisplayLayout.Bands(0).Columns("AllowNew").Hidden = True
        GRFoods.DisplayLayout.Bands(0).Columns("AllowRemove").Hidden = True
        GRFoods.DisplayLayout.Bands(0).Columns("IsSorted").Hidden = True
        GRFoods.DisplayLayout.Bands(0).Columns("SortDirection").Hidden = True
        GRFoods.DisplayLayout.Bands(0).Columns("SortProperty").Hidden = True
        GRFoods.DisplayLayout.Bands(0).Columns("SupportsSearching").Hidden = True
        GRFoods.DisplayLayout.Bands(0).Columns("SupportsChangeNotification").Hidden = True
        GRFoods.DisplayLayout.Bands(0).Columns("SupportsSorting").Hidden = True
        GRFoods.DisplayLayout.Bands(0).Columns("Capacity").Hidden = True
        GRFoods.DisplayLayout.Bands(0).Columns("Count").Hidden = True

        'Column Headings
        GRFoods.DisplayLayout.Bands(0).Columns(10).Header.Caption = "Entree/Food"
        GRFoods.DisplayLayout.Bands(0).Columns(11).Header.Caption = "Amount"
        GRFoods.DisplayLayout.Bands(0).Columns(12).Header.Caption = "Units"

        GRFoods.DisplayLayout.Bands(0).Columns(11).MinWidth = 50
        GRFoods.DisplayLayout.Bands(0).Columns(11).MaxWidth = 50
        GRFoods.DisplayLayout.Bands(0).Columns(12).MinWidth = 80
        GRFoods.DisplayLayout.Bands(0).Columns(12).MaxWidth = 80

        GRFoods.DisplayLayout.Bands(0).Columns("GRDescription").CellClickAction = CellClickAction.RowSelect

        GRFoods.DisplayLayout.Bands(0).Columns("GRAmount").Style = ColumnStyle.DoubleNonNegative
        ' The mask allows up to five integer digits and three decimals, and the spin buttons step
        ' the amount by 0.25.
        GRFoods.DisplayLayout.Bands(0).Columns("GRAmount").MaskInput = "{double:5.3}"
        Dim txt0 As EditorWithMask = GRFoods.DisplayLayout.Bands(0).Columns("GRAmount").Editor
        txt0.SpinIncrement = 0.25

        ' The drop-down's items are not set here; BeforeCellActivate supplies them for each row.
        GRFoods.DisplayLayout.Bands(0).Columns("GRUnits").Style = ColumnStyle.DropDown

        RefreshInfo()

        System.Windows.Forms.Cursor.Current = Cursors.Default
    End Sub
    ''' <summary>
    ''' Rebuilds every nutrient label by comparing the original Food with the grid's active row. The
    ''' labels are blank when no list exists and show black dashes when no row is active.
    ''' </summary>
    Private Sub RefreshInfo()
        If Foods Is Nothing Then
            LCal.Text = ""
            LFat.Text = ""
            LProtein.Text = ""
            LCarb.Text = ""
            LSatFat.Text = ""
            LChol.Text = ""
            LFiber.Text = ""
            LSodium.Text = ""
        Else
            'Get the nuts for all of the selected food
            Dim nutType As CNuts
            ' Nutrient totals for the original food alone, which each alternative's values are
            ' measured against.
            nutType = New CNuts(-1)
            If Food.IsRecipe Then
                nutType.AddMeal(Food.MealId, Food.MealCode, Food.GRAmount)
            Else
                ' Non-recipe amounts are scaled by Grams over FoodWeightAmount; for example,
                ' Amount 2, Grams 30 and FoodWeightAmount 1 pass 60.
                nutType.AddFood(Food.FoodId, Food.FoodCode, Food.Amount * (Food.Grams / Food.FoodWeightAmount), 1)
            End If
            ' Passed into each GetString call and then applied to the matching label, so every
            ' label takes the colour from its own comparison.
            Dim color As Drawing.Color

            If Not GRFoods.ActiveRow Is Nothing Then
                Dim Alternative As CFood = GRFoods.ActiveRow.ListObject
                LCal.Text = nutType.GetString(MainNuts.Calories, color, Alternative.Calories, False, True)
                LCal.ForeColor = color
                LFat.Text = nutType.GetString(MainNuts.Fat, color, Alternative.Fat, False, True)
                LFat.ForeColor = color
                LProtein.Text = nutType.GetString(MainNuts.Protein, color, Alternative.Protein, False, True)
                LProtein.ForeColor = color
                LCarb.Text = nutType.GetString(MainNuts.Carbs, color, Alternative.Carbs, False, True)
                LCarb.ForeColor = color
                LSatFat.Text = nutType.GetString(MainNuts.SatFat, color, Alternative.SatFat, False, True)
                LSatFat.ForeColor = color
                LChol.Text = nutType.GetString(MainNuts.Cholesterol, color, Alternative.Cholesterol, False, True)
                LChol.ForeColor = color
                LFiber.Text = nutType.GetString(MainNuts.Fiber, color, Alternative.Fiber, False, True)
                LFiber.ForeColor = color
                LSodium.Text = nutType.GetString(MainNuts.Sodium, color, Alternative.Sodium, False, True)
                LSodium.ForeColor = color
            Else
                LCal.Text = "-"
                LCal.ForeColor = Drawing.Color.Black
                LFat.Text = "-"
                LFat.ForeColor = Drawing.Color.Black
                LProtein.Text = "-"
                LProtein.ForeColor = Drawing.Color.Black
                LCarb.Text = "-"
                LCarb.ForeColor = Drawing.Color.Black
                LSatFat.Text = "-"
                LSatFat.ForeColor = Drawing.Color.Black
                LChol.Text = "-"
                LChol.ForeColor = Drawing.Color.Black
                LFiber.Text = "-"
                LFiber.ForeColor = Drawing.Color.Black
                LSodium.Text = "-"
                LSodium.ForeColor = Drawing.Color.Black
            End If
        End If
    End Sub
    Private Sub GRFoods_AfterRowActivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles GRFoods.AfterRowActivate
        RefreshInfo()
    End Sub

    Private Sub GRFoods_BeforeCellActivate(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CancelableCellEventArgs) Handles GRFoods.BeforeCellActivate
        If e.Cell.Column.Key = "GRUnits" Then
            ' Each row supplies its own unit list from its bound object, so the choices can differ
            ' from food to food.
            e.Cell.ValueList = e.Cell.Row.ListObject.GetValueList()
        End If
    End Sub
    Private Sub GRFoods_BeforeExitEditMode(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.BeforeExitEditModeEventArgs) Handles GRFoods.BeforeExitEditMode
        Dim strTest As String
        If GRFoods.ActiveCell.Column.Key = "GRAmount" Then
            ' Underscores are the mask's empty placeholders, so "1.5__" is tested as "1.5";
            ' cancelling keeps the editor open until the entry is numeric.
            strTest = GRFoods.ActiveCell.Text.Replace("_", "")
            If Not IsNumber(strTest) Then
                MsgBox("A valid number must be entered.", MsgBoxStyle.OkOnly, Security.Title)
                e.Cancel = True
            End If
        End If
    End Sub
    Private Sub GRFoods_CellChange(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CellEventArgs) Handles GRFoods.CellChange
        If e.Cell.Column.Key = "GRAmount" Then
            Try
                ' Commits the edit to the bound CFood so RefreshInfo reads the new amount or unit.
                ' If the update throws, the error is ignored and the labels keep their previous
                ' values.
                e.Cell.Row.Update()
                RefreshInfo()
            Catch ex As Exception

            End Try
        ElseIf e.Cell.Column.Key = "GRUnits" Then
            Try
                e.Cell.Row.Update()
                RefreshInfo()
            Catch ex As Exception

            End Try

        End If
    End Sub
    Private Sub PBViewDetails_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PBViewDetails.Click
        Dim frmDet As FmNutDetail
        ' The detail form is created before the selection check, so it is disposed on both paths.
        frmDet = New FmNutDetail
        If GRFoods.ActiveRow Is Nothing Then
            MsgBox("A food must be selected.", MsgBoxStyle.OkOnly, Security.Title)
        Else
            ' This local shadows the Food field; Me.Food, the original food, is passed as the
            ' comparison.
            Dim Food As CFood = GRFoods.ActiveRow.ListObject
            frmDet.Food = Food
            frmDet.FoodCompare = Me.Food
            frmDet.ShowDialog(Me)
        End If
        frmDet.Dispose()
    End Sub

    Private Sub PBSelect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PBSelect.Click
        ' The plan, client, meal-time and day values are saved from the original food before
        ' Me.Food is replaced, then copied onto the alternative so it takes the same place in the
        ' plan.
        Dim planId As Long = Me.Food.PlanId
        Dim planCode As String = Me.Food.PlanCode
        Dim clientId As Long = Me.Food.ClientId
        Dim mealTimeCode As String = Me.Food.MealTimeCode
        Dim dayNumber As Short = Me.Food.DayNumber

        If GRFoods.ActiveRow Is Nothing Then
            MsgBox("A food must be selected.", MsgBoxStyle.OkOnly, Security.Title)
        Else
            Me.Food = GRFoods.ActiveRow.ListObject
            Me.Food.PlanId = planId
            Me.Food.PlanCode = planCode
            Me.Food.ClientId = clientId
            Me.Food.MealTimeCode = mealTimeCode
            Me.Food.DayNumber = dayNumber

            ' Marks a real selection; the caller can then take Me.Food as the replacement.
            CancelFlag = False
            Me.Close()
        End If
    End Sub

    Private Sub PBHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PBHelp.Click
        ' Opens the help topic for editing meal plans.
        AppHelp(Me, "Editing_Meal_Plans.htm", "N")
    End Sub
End Class
