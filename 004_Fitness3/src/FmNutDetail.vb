' Shows nutrient amounts in a grid for a plan, day, meal or food and colors amounts red when they
' fall outside a range. The caller sets the public fields before showing the form, because Load
' reads them only once. Load fills Nuts, sets the caption, and fills either DsMinMax or
' CompareNuts. DsMinMax gets client ranges (client rows first, then age and gender defaults) or
' ±10% bands for a plain comparison food. CompareNuts gets the nutrients of a recipe comparison
' food. InitializeRow turns out-of-range amounts red, and AfterRowActivate puts the reason for a
' red amount into LRange.
Option Strict Off
Option Explicit On
Friend Class FmNutDetail
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' A value of -1 means the key was not supplied, and each check in Load and the grid handlers
    ''' tests against that value.
    ''' </summary>
    Public FoodId As Long = - 1
    Public FoodCode As String = ""
    Public MealTimeCode As String = ""
    Public DayNum As Short = - 1
    Public PlanId As Long = - 1
    Public PlanCode As String = ""
    Public ClientId As Long = - 1
    Public MealId As Long = - 1
    Public MealCode As String = ""
    Public Servings As Short = - 1
    ''' <summary>
    ''' Used only when no Plan, Day, Meal or Food object is set and Load falls back to PopulateAll.
    ''' </summary>
    Public WeightMulti As Double = 0
    ''' <summary>
    ''' Load checks these objects in order Plan, Day, Meal, Food, and only the first one that is set
    ''' supplies nutrients.
    ''' </summary>
    Public Plan As CPlan = Nothing
    Public Day As CDay = Nothing
    Public Meal As CMeal = Nothing
    Public Food As CFood = Nothing
    Public FoodCompare As CFood = Nothing
    Private Nuts As CNuts
    ''' <summary>
    ''' Filled only when ClientId is -1 and FoodCompare is a recipe; otherwise it stays Nothing.
    ''' </summary>
    Private CompareNuts As CNuts
    ''' <summary>
    ''' Holds NutId, Minus and Plus rows, plus Val in the comparison query. It is created with the
    ''' form so the grid handlers can always reference it.
    ''' </summary>
    Dim DsMinMax As New CADORecordset

    Private Sub FmNutDetail_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Dim DS As CADORecordset
        Dim Sql As String
        Dim Amount As Double

        DS = New CADORecordset
        Nuts = New CNuts(ClientId)

        If Not Plan Is Nothing Then
            Plan.GetNuts(Nuts)
        ElseIf Not Day Is Nothing Then
            Day.GetNuts(Nuts)
        ElseIf Not Meal Is Nothing Then
            Meal.GetNuts(Nuts)
        ElseIf Not Food Is Nothing Then
            ' A Servings value of -1 uses the overload without a serving count.
            If Servings = - 1 Then
                Food.GetNuts(Nuts)
            Else
                Food.GetNuts(Nuts, Servings)
            End If
        Else
            Nuts.PopulateAll(FoodId, FoodCode, MealTimeCode, PlanId, PlanCode, DayNum, MealId, MealCode, Servings, WeightMulti)
        End If

        ' The first match sets the caption, so a FoodId wins over a MealTimeCode. LRange is hidden
        ' here only as a starting state, because InitializeRow shows it again for any red amount.
        If FoodId <> - 1 Or (Not Food Is Nothing AndAlso Not Food.IsRecipe) Then
            Me.Text = "Nutritional Information for Food Item"
            LRange.Visible = False
        ElseIf Servings <> - 1 Then
            Me.Text = "Nutritional Information for 1 Serving"
            LRange.Visible = False
        ElseIf MealId <> - 1 Or (Not Food Is Nothing AndAlso Food.IsRecipe) Then
            Me.Text = "Nutritional Information for Recipe"
            LRange.Visible = False
        ElseIf MealTimeCode = "B" Or (Not Meal Is Nothing AndAlso Meal.MealTimeCode = "B") Then
            Me.Text = "Nutritional Information for Breakfast"
            LRange.Visible = False
        ElseIf MealTimeCode = "S" Or (Not Meal Is Nothing AndAlso Meal.MealTimeCode = "S") Then
            Me.Text = "Nutritional Information for Morning Snack"
            LRange.Visible = False
        ElseIf MealTimeCode = "L" Or (Not Meal Is Nothing AndAlso Meal.MealTimeCode = "L") Then
            Me.Text = "Nutritional Information for Lunch"
            LRange.Visible = False
        ElseIf MealTimeCode = "N" Or (Not Meal Is Nothing AndAlso Meal.MealTimeCode = "N") Then
            Me.Text = "Nutritional Information for Afternoon Snack"
            LRange.Visible = False
        ElseIf MealTimeCode = "D" Or (Not Meal Is Nothing AndAlso Meal.MealTimeCode = "D") Then
            Me.Text = "Nutritional Information for Dinner"
            LRange.Visible = False
        ElseIf MealTimeCode = "A" Or (Not Meal Is Nothing AndAlso Meal.MealTimeCode = "A") Then
            Me.Text = "Nutritional Information for After Dinner Snack"
            LRange.Visible = False
        ElseIf DayNum <> - 1 Then
            Me.Text = "Nutritional Information for Day " & DayNum.ToString & " of Plan"
        ElseIf Not Day Is Nothing Then
            Me.Text = "Nutritional Information for Day " & Day.DayNumber.ToString & " of Plan"
        Else
            Me.Text = "Nutritional Information (Avg. Val. per Day)"
        End If

        ' Client ranges take priority, so the food comparison only runs when no client is given.
        If ClientId <> - 1 Then
            Sql = "Select NutId, Minus, Plus from NutParams where Monitor = True and "
            Sql = Sql & "ClientId = " & ClientId.ToString
            DsMinMax.Open(Sql, DB)
            ' When the client has no monitored rows of its own, the shared rows with ClientId 0
            ' that match the client's age and gender are used. If the client row is missing,
            ' DsMinMax stays empty.
            If DsMinMax.EOF Then
                DsMinMax.Close()
                Sql = "Select DOB, Gender from Client where ClientId = " & ClientId.ToString
                DS.Open(Sql, DB)
                If Not (DS.EOF) Then
                    Sql = "Select NutId, Minus, Plus from NutParams where Monitor = True and "
                    Sql = Sql & "ClientId = 0 and "
                    Sql = Sql & "StartAge <= " & CStr(Common.Age(DS.Fields("DOB").value)) & " and " & "EndAge >= "
                    Sql = Sql & CStr(Common.Age(DS.Fields("DOB").value)) & " and Gender = '"
                    ' Apostrophes are doubled to quote the text, and & "" turns a null Gender into
                    ' an empty string.
                    Sql = Sql & Replace(DS.Fields("Gender").value & "", "'", "''") & "' "
                    DsMinMax.Open(Sql, DB)
                End If
                DS.Close()
            End If
        ElseIf Not (FoodCompare Is Nothing) Then
            If FoodCompare.IsRecipe Then
                ' DsMinMax is never opened in this branch, so InitializeRow takes its recipe path
                ' against CompareNuts.
                CompareNuts = New CNuts(- 1)
                FoodCompare.GetNuts(CompareNuts)
            Else
                ' For example, GRAmount 2, Grams 50 and FoodWeightAmount 100 give 2 × 0.5 / 100 =
                ' 0.01. A stored Value of 300 then yields Val 3, Minus 2.7 and Plus 3.3.
                Amount = FoodCompare.GRAmount * (FoodCompare.Grams / FoodCompare.FoodWeightAmount) / 100 'assumes value was weight
                ' Invariant culture keeps the decimal point a period inside the SQL text whatever
                ' the user's locale.
                Sql = "Select NutId, (Value * " & Amount.ToString(System.Globalization.CultureInfo.InvariantCulture) & " * .9) as Minus, "
                Sql = Sql & "Value * " & Amount.ToString(System.Globalization.CultureInfo.InvariantCulture) & " * 1.1 as Plus, "
                Sql = Sql & "Value * " & Amount.ToString(System.Globalization.CultureInfo.InvariantCulture) & " as Val from FoodNutDef where FoodId = "
                Sql = Sql & FoodCompare.FoodId & " and FoodCode = '" & Replace(FoodCompare.FoodCode, "'", "''") & "' "
                DsMinMax.Open(Sql, DB)
            End If
        End If

        ' Binding the list raises InitializeRow for each row, so DsMinMax and CompareNuts must
        ' already be loaded at this point.
        Nuts.Sort()
        GRNuts.DataSource = Nuts.GetIList()
    End Sub

    Private Sub GRNuts_AfterRowActivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles GRNuts.AfterRowActivate
        Dim Rec As DataRow
        ' The red ForeColor set by InitializeRow marks a flagged row. This branch matches the
        ' comparison setup in Load, which requires ClientId to be -1.
        If GRNuts.ActiveRow.Cells.Item("GRAmount").Appearance.ForeColor = Color.Red And Not (FoodCompare Is Nothing) And ClientId = - 1 Then
            If FoodCompare.IsRecipe Then
                If CompareNuts.GetNut(GRNuts.ActiveRow.Cells.Item("GRNutId").Value) Is Nothing Then Exit Sub
                ' This checks against the raw original value, not the ±10% band, so any red row
                ' gets a message unless the original is zero.
                If GRNuts.ActiveRow.Cells.Item("GRAmount").Value < CompareNuts.GetNut(GRNuts.ActiveRow.Cells.Item("GRNutId").Value).Value And CompareNuts.GetNut(GRNuts.ActiveRow.Cells.Item("GRNutId").Value).Value <> 0 Then
                    LRange.text = GRNuts.ActiveRow.Cells.Item("GRDescription").Value & " is below the orginal value of " & Math.Round(CompareNuts.GetNut(GRNuts.ActiveRow.Cells.Item("GRNutId").Value).Value, 2).ToString & " " & GRNuts.ActiveRow.Cells.Item("GRUnits").Value & "."
                ElseIf GRNuts.ActiveRow.Cells.Item("GRAmount").Value > CompareNuts.GetNut(GRNuts.ActiveRow.Cells.Item("GRNutId").Value).Value And CompareNuts.GetNut(GRNuts.ActiveRow.Cells.Item("GRNutId").Value).Value <> 0 Then
                    LRange.text = GRNuts.ActiveRow.Cells.Item("GRDescription").Value & " is above the original value of " & Math.Round(CompareNuts.GetNut(GRNuts.ActiveRow.Cells.Item("GRNutId").Value).Value, 2).ToString & " " & GRNuts.ActiveRow.Cells.Item("GRUnits").Value & "."
                End If
            Else
                ' Val comes from the non-recipe comparison query in Load.
                Rec = DsMinMax.Find("NutId = " & GRNuts.ActiveRow.Cells.Item("GRNutId").value.ToString)
                If Rec Is Nothing Then Exit Sub
                If GRNuts.ActiveRow.Cells.Item("GRAmount").Value < Rec("Minus") And Rec("Minus") <> 0 Then
                    LRange.text = GRNuts.ActiveRow.Cells.Item("GRDescription").Value & " is below the orginal value of " & Math.Round(Rec("Val"), 2).ToString & " " & GRNuts.ActiveRow.Cells.Item("GRUnits").Value & "."
                ElseIf GRNuts.ActiveRow.Cells.Item("GRAmount").Value > Rec("Plus") And Rec("Plus") <> 0 Then
                    LRange.text = GRNuts.ActiveRow.Cells.Item("GRDescription").Value & " is above the original value of " & Math.Round(Rec("Val"), 2).ToString & " " & GRNuts.ActiveRow.Cells.Item("GRUnits").Value & "."
                End If
            End If
        ElseIf GRNuts.ActiveRow.Cells.Item("GRAmount").Appearance.ForeColor = Color.Red Then
            Rec = DsMinMax.Find("NutId = " & GRNuts.ActiveRow.Cells.Item("GRNutId").value.ToString)
            If Rec Is Nothing Then Exit Sub
            ' A zero Minus or Plus means that side has no limit, so no message is shown for it.
            ' The bound itself is reported as the recommended value.
            If GRNuts.ActiveRow.Cells.Item("GRAmount").Value < Rec("Minus") And Rec("Minus") <> 0 Then LRange.text = GRNuts.ActiveRow.Cells.Item("GRDescription").Value & " is below the recommended value of " & Rec("Minus").ToString & " " & GRNuts.ActiveRow.Cells.Item("GRUnits").Value & "." Else If GRNuts.ActiveRow.Cells.Item("GRAmount").Value > Rec("Plus") And Rec("Plus") <> 0 Then LRange.text = GRNuts.ActiveRow.Cells.Item("GRDescription").Value & " is above the recommended value of " & Rec("Plus").ToString & " " & GRNuts.ActiveRow.Cells.Item("GRUnits").Value & "."
        Else
            ' A row that is not red shows the legend that fits the current mode.
            If Not (FoodCompare Is Nothing) Then
                LRange.text = "Red indicates that the value is more or less than 10% of the orginal food."
            Else
                LRange.text = "Red indicates that the value is outside the recommended range."
            End If
        End If
    End Sub

    Private Sub GRNuts_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles GRNuts.InitializeRow
        Dim Rec As DataRow
        ' A count above zero means client ranges or a plain comparison food were loaded.
        If DsMinMax.RecordCount > 0 Then
            Rec = DsMinMax.Find("NutId = " & e.Row.Cells.Item("GRNutId").Value.ToString)
            If Rec Is Nothing Then Exit Sub
            ' A zero bound disables that side. For example, with Minus 50 and Plus 0, an amount of
            ' 500 stays uncolored while 40 turns red.
            If e.Row.Cells.Item("GRAmount").Value < Rec("Minus") And Rec("Minus") <> 0 Then e.Row.Cells.Item("GRAmount").Appearance.ForeColor = Color.Red : LRange.Visible = True Else If e.Row.Cells.Item("GRAmount").Value > Rec("Plus") And Rec("Plus") <> 0 Then e.Row.Cells.Item("GRAmount").Appearance.ForeColor = Color.Red : LRange.Visible = True
        ElseIf Not (FoodCompare Is Nothing) AndAlso FoodCompare.IsRecipe Then
            If CompareNuts.GetNut(CShort(e.Row.Cells.Item("GRNutId").Value)) Is Nothing Then Exit Sub
            ' An original value of 20 flags amounts below 18 or above 22.
            If e.Row.Cells.Item("GRAmount").Value < (CompareNuts.GetNut(CShort(e.Row.Cells.Item("GRNutId").Value)).Value * 0.9) Then
                e.Row.Cells.Item("GRAmount").Appearance.ForeColor = Color.Red
                LRange.Visible = True
            ElseIf e.Row.Cells.Item("GRAmount").Value > (CompareNuts.GetNut(CShort(e.Row.Cells.Item("GRNutId").Value)).Value * 1.1) Then
                e.Row.Cells.Item("GRAmount").Appearance.ForeColor = Color.Red
                LRange.Visible = True
            End If
        End If
    End Sub

    Private Sub PBOk_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PBOk.Click
        Me.Close()
    End Sub

End Class
