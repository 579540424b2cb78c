' Shows nutrient totals for one food or one saved meal, scaled to the amount and unit the user
' picks. Callers set the public fields before the form loads. Load chooses food mode when FoodId
' is nonzero and meal mode otherwise, fills the unit combo and keeps the unit rows open in
' DsUnits. RefreshValues finds the selected unit's row in DsUnits, converts the entered amount,
' queries eight nutrients and writes rounded totals to the labels. FormClosed closes DsUnits
' unless Load already did, and the favorite button toggles the food's flag in the database.
Option Strict Off
Option Explicit On
Friend Class FmNutPopUp
    Inherits System.Windows.Forms.Form

    Public FoodId As Integer = 0
    Public FoodCode As String
    Public MealId As Short = 0
    Public MealCode As String
    ''' <summary>
    ''' In meal mode Load overwrites this from Meal.Serving, and RefreshValues divides by it.
    ''' </summary>
    Public Serving As Double
    Public Description As String
    Public Favorite As Boolean

    ''' <summary>
    ''' Stays open for the form's lifetime so RefreshValues can rescan it, and its first field is
    ''' the unit label listed in the combo.
    ''' </summary>
    Private DsUnits As New CADORecordset

    ''' <summary>
    ''' Can also run when Load sets SelectedIndex, because that changes the combo text.
    ''' </summary>
    Private Sub CMUnits_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CmUnits.TextChanged
        RefreshValues()
    End Sub

    Private Sub EnAmount_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
        RefreshValues()
    End Sub

    Private Sub FmNutPopUp_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Dim Sql As String

        Text = "Nutritional Values for " & Description
        If FoodId <> 0 Then
            Sql = "Select Description, WeightId, Amount, Grams from FoodWeight "
            Sql = Sql & "where FoodId = " & FoodId & " and FoodCode = '"
            ' Apostrophes are doubled so the code fits inside a SQL string literal, and ordering
            ' by weightid makes the lowest WeightId the default unit.
            Sql = Sql & Replace(FoodCode, "'", "''") & "' order by weightid "
            If Favorite Then PBFavorite.Text = "Remove from Favorites"
        Else
            PBFavorite.Visible = False
            ' A meal has a single row, so its ServingUnits is the only unit offered.
            Sql = "Select ServingUnits, Amount, Serving from Meal where MealId = " & MealId
            Sql = Sql & " and MealCode = '" & Replace(MealCode, "'", "''") & "'"
        End If
        DsUnits.Open(Sql, DB)
        ' Closes DsUnits here; the combo stays empty, so FormClosed skips a second close.
        If DsUnits.EOF Then
            MsgBox("Unable to find food/recipe", MsgBoxStyle.OkOnly, Security.Title)
            DsUnits.Close()
            Me.Close()
            Exit Sub
        End If
        ' Read before the loop moves past the only meal row.
        If FoodId = 0 Then Serving = DsUnits.Fields("Serving").Value
        Do While Not DsUnits.EOF
            CmUnits.Items.Add(DsUnits.Fields(0).Value)
            DsUnits.MoveNext()
        Loop
        CmUnits.SelectedIndex = 0
        RefreshValues()
    End Sub

    Private Sub PBCalculate_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PBCalculate.Click
        RefreshValues()
    End Sub

    Private Sub PBDone_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PBDone.Click
        Me.Close()
    End Sub

    Private Sub FmNutPopUp_FormClosed(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        ' The early exit in Load closes DsUnits itself and leaves the combo empty.
        If CmUnits.Items.Count > 0 Then DsUnits.Close()
    End Sub

    Private Function RefreshValues() As Boolean
        Dim Ds As New CADORecordset, Energy, Fat, Carbs, Cholesterol, Protein, SatFat, Fiber, Sodium As Double
        Dim TAmount As Double, Sql As String

        If Not IsNumber(EnAmount.Text) Then
            MsgBox("A valid amount must be entered.", MsgBoxStyle.OkOnly, Security.Title)
            EnAmount.Focus()
            Exit Function
        End If

        ' Linear scan from the first row until field 0 equals the selection, leaving DsUnits on
        ' that row for the Grams and Amount reads below; with duplicate labels the first match
        ' wins.
        DsUnits.MoveFirst()
        Do While DsUnits.Fields(0).Value <> CmUnits.SelectedItem
            DsUnits.MoveNext()
        Loop
        Energy = 0
        Protein = 0
        Sodium = 0
        SatFat = 0
        Fat = 0
        Fiber = 0
        Carbs = 0
        Cholesterol = 0
        If MealId = 0 Then
            ' Food
            TAmount = EnAmount.Value * (DsUnits.Fields("Grams").Value / DsUnits.Fields("Amount").Value)
            ' In food mode TAmount is grams, so entry 2 with Amount 1 and Grams 28 gives 56. The
            ' fetched values are per 100 grams.
            Sql = "Select NutId, Value from FoodNutDef where NutId in "
            Sql = Sql & "(203, 307, 606, 291, 205, 204, 208, 601) and FoodId = "
            Sql = Sql & FoodId & " and FoodCode = '" & Replace(FoodCode, "'", "''") & "'"
        Else
            ' Meal
            TAmount = EnAmount.Value / Serving
            ' TAmount is the fraction of the meal, so entry 2 with Serving 4 gives 0.5. The query
            ' sums each nutrient over the meal's PlanFood rows with PlanId and ClientId 0,
            ' weighting every food by PlanFood.Amount times Grams per FoodWeight.Amount.
            Sql = "Select NutId, Sum(PlanFood.Amount * Value * (Grams/FoodWeight.Amount)) "
            Sql = Sql & "from FoodNutDef, PlanFood, FoodWeight where NutId in "
            Sql = Sql & "(203, 307, 606, 291, 205, 204, 208, 601) and PlanFood.FoodId = "
            Sql = Sql & "FoodWeight.FoodId and PlanFood.FoodCode = "
            Sql = Sql & "FoodWeight.FoodCode and PlanFood.WeightId = "
            Sql = Sql & "FoodWeight.WeightId and FoodNutDef.FoodId = "
            Sql = Sql & "PlanFood.FoodId and FoodNutDef.FoodCode = PlanFood.FoodCode "
            Sql = Sql & "and PlanId = 0 and ClientId = 0 and MealId = "
            Sql = Sql & MealId & " and MealCode = '" & Replace(MealCode, "'", "''") & "' group by NutId "
        End If
        Ds.Open(Sql, DB)
        Do While Not Ds.EOF
            ' Each value is scaled by TAmount and divided by 100, so 56 grams of a food with
            ' protein 20 gives 11.2. A nutrient with no row stays 0.
            Select Case Ds.Fields("NutId").Value
                Case 203
                    Protein = Protein + ((TAmount * Ds.Fields(1).Value) / 100)
                Case 307
                    Sodium = Sodium + ((TAmount * Ds.Fields(1).Value) / 100)
                Case 606
                    SatFat = SatFat + ((TAmount * Ds.Fields(1).Value) / 100)
                Case 204
                    Fat = Fat + ((TAmount * Ds.Fields(1).Value) / 100)
                Case 291
                    Fiber = Fiber + ((TAmount * Ds.Fields(1).Value) / 100)
                Case 205
                    Carbs = Carbs + ((TAmount * Ds.Fields(1).Value) / 100)
                Case 208
                    Energy = Energy + ((TAmount * Ds.Fields(1).Value) / 100)
                Case 601
                    Cholesterol = Cholesterol + ((TAmount * Ds.Fields(1).Value) / 100)
            End Select
            Ds.MoveNext()
        Loop
        Ds.Close()
        ' Math.Round with no mode rounds halves to even, so 2.5 shows as 2.
        LCalories.Text = Math.Round(Energy, 0) & " kCal"
        LProtein.Text = Math.Round(Protein, 0) & " grams"
        LSodium.Text = Math.Round(Sodium, 0) & " mgs"
        LSatFat.Text = Math.Round(SatFat, 0) & " grams"
        LFat.Text = Math.Round(Fat, 0) & " grams"
        LFiber.Text = Math.Round(Fiber, 0) & " grams"
        LCarbs.Text = Math.Round(Carbs, 0) & " grams"
        LCholesterol.Text = Math.Round(Cholesterol, 0) & " mgs"
        ' The default False is returned only when the amount check exits early, and no caller here
        ' uses the result.
        RefreshValues = True
    End Function

    Private Sub PBHelp_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
    End Sub

    Private Sub PBFavorite_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PBFavorite.Click
        Dim Sql As String
        ' The in-memory flag and the database row change together, and the button text then names
        ' the next action.
        If Favorite Then
            Favorite = False
            Sql = "Update Food set Favorite = False where FoodId = " & FoodId.ToString & " and FoodCode = '"
            Sql = Sql & Replace(FoodCode, "'", "''") & "' "
            DC.Execute(Sql)
            PBFavorite.Text = "Add to Favorites"
        Else
            Favorite = True
            Sql = "Update Food set Favorite = True where FoodId = " & FoodId.ToString & " and FoodCode = '"
            Sql = Sql & Replace(FoodCode, "'", "''") & "' "
            DC.Execute(Sql)
            PBFavorite.Text = "Remove From Favorites"
        End If
    End Sub
End Class
