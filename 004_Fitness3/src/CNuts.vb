''' <summary>
''' Holds CNut entries, each identified by a short nutrient id, and totals nutrient amounts for a
''' food, a meal, one meal time of a plan day, one plan day, or an average day across a plan. It
''' also builds per-client target ranges. Database rows go into Add, which always appends, or into
''' AddFood and Update, which add to the Value of an existing entry with the same id, so repeated
''' calls accumulate. Populate loads targets with Min/Max, PopulateMinMax lays ranges over entries
''' already loaded, GetString formats a value against those ranges, and Keep prunes entries by
''' range. ClientId, set at construction, filters plan and target queries.
''' </summary>
Public Class CNuts
    Inherits CollectionBase

    ''' <summary>
    ''' The default -1 means PopulateAll adds no client filter; Populate always puts this value into
    ''' its query, even when it is -1.
    ''' </summary>
    Public ClientId As Long

    Sub New(Optional ByVal Cid As Long = -1)
        ClientId = Cid
    End Sub

    ''' <summary>
    ''' Returns the inherited List itself, so a caller's changes go straight into this collection.
    ''' </summary>
    Function GetIList() As IList
        GetIList = List
    End Function

    ''' <summary>
    ''' Scales each nutrient by Amount / D per 100 units and merges it into any existing entry.
    ''' Example: Value 20, Amount 150, D 1 gives 20 * 150 / 1 / 100 = 30. Because / works in Double,
    ''' a D of 0 gives an infinite or NaN scale rather than an exception.
    ''' </summary>
    Sub AddFood(ByVal FoodId As Long, ByVal FoodCode As String, ByVal Amount As Double, ByVal D As Short)
        Dim Result As New CADORecordset
        Dim Nut As CNut
        Dim SQL As String

        ' Only nutrients with NutOrder of 0 or more are returned. MinVal and MaxVal are constant
        ' zeros, so new entries made here have no range.
        SQL = "Select NutDef.NutId, Value, Units, Description, 0 as MaxVal, 0 as MinVal, " _
          & "NutOrder from FoodNutDef, NutDef where FoodId = " & FoodId.ToString _
          & " and FoodCode = '" & Replace(FoodCode, "'", "''") _
          & "' and NutOrder > -1 and NutDef.NutId = "
        SQL = SQL & "FoodNutDef.NutId order by NutOrder"

        Result.Open(SQL, DB)
        While Not (Result.EOF)
            ' The first entry with this id is found by a linear search. A match is accumulated
            ' into, and a miss becomes a new entry with Min and Max of 0.
            Nut = GetNut(Result.Fields("NutId").value)
            If Nut Is Nothing Then
                Add(Result.Fields("NutId").value, 0, 0, (Result.Fields("Value").value * (Amount / D)) / 100, Result.Fields("Units").value, Result.Fields("Description").value, Result.Fields("NutOrder").value)
            Else
                Nut.Value += (Result.Fields("Value").value * (Amount / D)) / 100
            End If

            Result.MoveNext()
        End While

        Result.Close()

    End Sub

    ''' <summary>
    ''' Appends without checking for duplicates. If an id is added twice, GetNut and Update only
    ''' ever see the earlier entry.
    ''' </summary>
    Sub Add(ByVal NId As Short, ByVal Min As Double, ByVal Max As Double, ByVal Val As Double, ByVal Units As String, ByVal Description As String, ByVal NutOrder As Short)
        Dim Nut As New CNut(NId, Min, Max, Val, Units, Description, NutOrder)
        List.Add(Nut)
    End Sub

    ''' <summary>
    ''' Adds Val to the first entry with a matching id and ignores the other arguments. They are
    ''' used only when no entry exists and a new one is appended.
    ''' </summary>
    Sub Update(ByVal NId As Short, ByVal Min As Double, ByVal Max As Double, ByVal Val As Double, ByVal Units As String, ByVal Description As String, ByVal NutOrder As Short)
        Dim Nut As CNut

        For Each Nut In List
            If Nut.NutId = NId Then
                Nut.Value += Val
                Exit Sub
            End If
        Next
        Add(NId, Min, Max, Val, Units, Description, NutOrder)
    End Sub

    ''' <summary>
    ''' Sorts the inner list in place, in whatever order CSortNut defines. Positions used by
    ''' GetNutIdx change afterwards.
    ''' </summary>
    Sub Sort()
        Dim Comparer As IComparer
        Comparer = New CSortNut
        InnerList.Sort(Comparer)
    End Sub

    ''' <summary>
    ''' Linear scan that returns the first entry with this id, or Nothing. Most other members depend
    ''' on it.
    ''' </summary>
    Function GetNut(ByVal NId As Short) As CNut
        Dim Nut As CNut

        For Each Nut In List
            If Nut.NutId = NId Then
                Return Nut
            End If
        Next

        Return Nothing
    End Function


    ''' <summary>
    ''' Takes a position, not a nutrient id. An index outside 0 to Count - 1 makes the list throw.
    ''' </summary>
    Function GetNutIdx(ByVal Idx As Short) As CNut
        Return List.Item(Idx)
    End Function

    ''' <summary>
    ''' Adds Value servings of a stored meal, merging each nutrient into any existing entry via
    ''' Update.
    ''' </summary>
    Sub AddMeal(ByVal MealId As Long, ByVal MealCode As String, ByVal Value As Double)
        Dim Result As New CADORecordset
        Dim SQL As String, Serving As Double

        SQL = "Select NutDef.NutId, NutDef.Description, NutDef.Units, "
        ' Per nutrient, this sums over the meal's foods: the food amount divided by the meal's
        ' Serving, times grams per weight unit, times the nutrient value per 100 g. Example:
        ' Amount 2, Serving 4, 100 g per unit and Value 10 give (2/4) * 100 * 10 / 100 = 5 for one
        ' serving.
        SQL = SQL & "sum(((PlanFood.Amount/Serving) * (FoodWeight.Grams/FoodWeight.Amount))*FoodNutDef.Value)/100, "

        SQL = SQL & "0 as MinVal, 0 as MaxVal, Serving, NutOrder "

        SQL = SQL & "from PlanFood, FoodNutDef, NutDef, FoodWeight, Meal where Meal.MealId = " & MealId.ToString
        ' Only PlanFood rows with MealTimeCode 'Z' count as the meal's own ingredients.
        SQL = SQL & " and Meal.MealCode = '" & Replace(MealCode, "'", "''") & "' and MealTimeCode = 'Z' and "
        SQL = SQL & "FoodNutDef.FoodId = PlanFood.FoodId and FoodNutDef.FoodCode = PlanFood.FoodCode and "
        SQL = SQL & "FoodNutDef.NutId = NutDef.NutId and PlanFood.FoodId = FoodWeight.FoodId and "
        SQL = SQL & "PlanFood.FoodCode = FoodWeight.FoodCode and PlanFood.MealId = Meal.MealId and "
        SQL = SQL & "PlanFood.MealCode = Meal.MealCode and FoodWeight.WeightId = PlanFood.WeightId "
        SQL = SQL & "and NutOrder <> -1 Group by NutDef.NutId, NutDef.Description, "
        SQL = SQL & "NutDef.Units, Meal.Serving, NutOrder order by NutOrder "

        Result.Open(SQL, DB)
        While Not (Result.EOF)
            ' Field 3 is the unnamed sum column. Despite the variable's name, it holds the
            ' nutrient amount times the number of servings, so the example above with Value 3
            ' gives 15.
            Serving = Result.Fields(3).Value * Value
            Update(Result.Fields("NutId").value, Result.Fields("MinVal").value, Result.Fields("MaxVal").value, Serving, Result.Fields("Units").value, Result.Fields("Description").value, Result.Fields("NutOrder").value)
            Result.MoveNext()
        End While
        Result.Close()

    End Sub

    ''' <summary>
    ''' The arguments choose one source, tested in order: a food, then a meal, then a meal time of a
    ''' plan day, then a plan day, then the whole plan. The list is not cleared first, so food-based
    ''' branches append alongside whatever is already present.
    ''' </summary>
    Sub PopulateAll(ByVal FoodId As Long, ByVal FoodCode As String, ByVal MealTimeCode As String, ByVal PlanId As Long, ByVal PlanCode As String, ByVal DayNum As Short, ByVal MealId As Long, ByVal MealCode As String, ByVal Servings As Short, ByVal WeightMulti As Double)
        Dim Result As New CADORecordset, MealResult As New CADORecordset, MinDay As Short
        Dim SQL As String

        If FoodId <> -1 Then
            SQL = "Select NutDef.NutId, Value, Units, Description, 0 as MaxVal, 0 as MinVal, " _
              & "NutOrder from FoodNutDef, NutDef where FoodId = " & FoodId.ToString _
              & " and FoodCode = '" & Replace(FoodCode, "'", "''") _
              & "' and NutOrder > -1 and NutDef.NutId = "
            SQL = SQL & "FoodNutDef.NutId order by NutOrder"

            Result.Open(SQL, DB)
            While Not (Result.EOF)
                ' WeightMulti is the weight in grams, because table values are per 100 g. Example:
                ' 20 * 250 / 100 = 50.
                Add(Result.Fields("NutId").value, Result.Fields("MinVal").value, Result.Fields("MaxVal").value, (Result.Fields("Value").value * WeightMulti) / 100, Result.Fields("Units").value, Result.Fields("Description").value, Result.Fields("NutOrder").value)
                Result.MoveNext()
            End While
            Result.Close()
        ElseIf MealId <> -1 Then
            ' A Servings value of -1 means one serving.
            AddMeal(MealId, MealCode, IIf(Servings = -1, 1, Servings))

        ElseIf MealTimeCode <> "" Then
            ' First sums foods placed directly in this meal time on this day (MealId = 0). Meals
            ' placed in the same slot are then merged in, each scaled by its PlanFood Amount as
            ' servings.
            SQL = "Select NutDef.NutId, NutDef.Description, NutDef.Units, "
            SQL = SQL & "sum((PlanFood.Amount * (FoodWeight.Grams/FoodWeight.Amount))*FoodNutDef.Value)/100, "
            SQL = SQL & "0 as MinVal, 0 as MaxVal, NutOrder "
            SQL = SQL & "from PlanFood, FoodNutDef, NutDef, FoodWeight where PlanId = " & PlanId.ToString
            SQL = SQL & " and PlanCode = '" & Replace(PlanCode, "'", "''") & "' and MealTimeCode = '" & Replace(MealTimeCode, "'", "''") & "' and "
            SQL = SQL & "Day = " & DayNum.ToString & " and MealId = 0 and "
            SQL = SQL & "FoodNutDef.FoodId = PlanFood.FoodId and FoodNutDef.FoodCode = PlanFood.FoodCode and "
            SQL = SQL & "FoodNutDef.NutId = NutDef.NutId and PlanFood.FoodId = FoodWeight.FoodId and "
            SQL = SQL & "PlanFood.FoodCode = FoodWeight.FoodCode and FoodWeight.WeightId = PlanFood.WeightId "
            SQL = SQL & "and NutOrder <> -1 Group by NutDef.NutId, NutDef.Description, "
            SQL = SQL & "NutDef.Units, NutOrder Order By NutOrder "

            Result.Open(SQL, DB)
            While Not (Result.EOF)
                ' These rows come from GROUP BY NutId, so each id is appended once here. The
                ' AddMeal loop that follows then merges into these entries.
                Add(Result.Fields("NutId").value, Result.Fields("MinVal").value, Result.Fields("MaxVal").value, Result.Fields(3).Value, Result.Fields("Units").value, Result.Fields("Description").value, Result.Fields("NutOrder").value)
                Result.MoveNext()
            End While

            Result.Close()
            SQL = "Select MealId, MealCode, Amount from PlanFood where PlanId = " & PlanId.ToString
            SQL = SQL & " and PlanCode = '" & Replace(PlanCode, "'", "''") & "' and MealTimeCode = '" & Replace(MealTimeCode, "'", "''") & "' and "
            SQL = SQL & "Day = " & DayNum.ToString & " and MealId > 0 "
            Result.Open(SQL, DB)
            While Not (Result.EOF)
                AddMeal(Result.Fields("MealId").value, Result.Fields("MealCode").value, Result.Fields("Amount").value)
                Result.MoveNext()
            End While
            Result.Close()

        Else

            ' A DayNum of -1 selects the branch that averages over the whole plan.
            If DayNum <> -1 Then

                SQL = "Select NutDef.NutId, NutDef.Description, NutDef.Units, "
                SQL = SQL & "sum(((PlanFood.Amount * (FoodWeight.Grams/FoodWeight.Amount))/100)*FoodNutDef.Value), "
                SQL = SQL & "0 as MinVal, 0 as MaxVal, NutOrder "
                SQL = SQL & "from PlanFood, FoodNutDef, NutDef, FoodWeight where PlanId = " & PlanId.ToString
                SQL = SQL & " and PlanCode = '" & Replace(PlanCode, "'", "''") & "' and "
                SQL = SQL & "Day = " & DayNum.ToString & " and MealId = 0 and "

                ' The client filter goes into the foods query here and into the meals query below,
                ' so both halves cover the same client.
                If ClientId <> -1 Then
                    SQL = SQL & "ClientId = " & ClientId.ToString & " and "
                End If

                SQL = SQL & "FoodNutDef.FoodId = PlanFood.FoodId and FoodNutDef.FoodCode = PlanFood.FoodCode and "
                SQL = SQL & "FoodNutDef.NutId = NutDef.NutId and PlanFood.FoodId = FoodWeight.FoodId and "
                SQL = SQL & "PlanFood.FoodCode = FoodWeight.FoodCode and FoodWeight.WeightId = PlanFood.WeightId "
                SQL = SQL & "and NutOrder <> -1 Group by NutDef.NutId, NutDef.Description, "
                SQL = SQL & "NutDef.Units, NutOrder order by NutOrder "

                Result.Open(SQL, DB)
                While Not (Result.EOF)
                    Add(Result.Fields("NutId").value, Result.Fields("MinVal").value, Result.Fields("MaxVal").value, Result.Fields(3).Value, Result.Fields("Units").value, Result.Fields("Description").value, Result.Fields("NutOrder").value)
                    Result.MoveNext()
                End While

                Result.Close()
                SQL = "Select MealId, MealCode, Amount from PlanFood where PlanId = " & PlanId.ToString
                SQL = SQL & " and PlanCode = '" & Replace(PlanCode, "'", "''") & "' and "
                SQL = SQL & "Day = " & DayNum.ToString & " and MealId > 0 "
                If ClientId <> -1 Then SQL = SQL & "and ClientId = " & ClientId.ToString
                Result.Open(SQL, DB)
                While Not (Result.EOF)
                    AddMeal(Result.Fields("MealId").value, Result.Fields("MealCode").value, Result.Fields("Amount").value)
                    Result.MoveNext()
                End While
                Result.Close()
            Else

                ' The highest day number becomes the divisor. Days with no rows still count,
                ' because the divisor is the largest day, not the number of distinct days.
                SQL = "Select Max(Day) from PlanFood where PlanId = " & PlanId.ToString & " and PlanCode = '"
                SQL = SQL & Replace(PlanCode, "'", "''") & "' "

                If ClientId <> -1 Then SQL = SQL & "and ClientId = " & ClientId.ToString
                Result.Open(SQL, DB)
                ' When a plan has no rows, Max returns a single NULL row. The routine then leaves
                ' the collection untouched.
                If Result.EOF OrElse IsDBNull(Result.Fields(0).Value) Then
                    Result.Close()
                    Exit Sub
                End If

                MinDay = Result.Fields(0).Value
                Result.Close()

                SQL = "Select NutDef.NutId, NutDef.Description, NutDef.Units, "
                SQL = SQL & "sum((PlanFood.Amount * (FoodWeight.Grams/FoodWeight.Amount))*FoodNutDef.Value)/100, "
                SQL = SQL & "0 as MinVal, 0 as MaxVal, NutOrder "
                SQL = SQL & "from PlanFood, FoodNutDef, NutDef, FoodWeight where PlanId = " & PlanId.ToString
                SQL = SQL & " and PlanCode = '" & Replace(PlanCode, "'", "''") & "' and MealId = 0 and "

                If ClientId <> -1 Then SQL = SQL & "ClientId = " & ClientId.ToString & " and "

                SQL = SQL & "FoodNutDef.FoodId = PlanFood.FoodId and FoodNutDef.FoodCode = PlanFood.FoodCode and "
                SQL = SQL & "FoodNutDef.NutId = NutDef.NutId and PlanFood.FoodId = FoodWeight.FoodId and "
                SQL = SQL & "PlanFood.FoodCode = FoodWeight.FoodCode and PlanFood.WeightId = FoodWeight.WeightId "
                SQL = SQL & "and NutOrder <> -1 Group by NutDef.NutId, NutDef.Description, "
                SQL = SQL & "NutDef.Units, NutOrder Order By NutOrder "

                Result.Open(SQL, DB)
                While Not (Result.EOF)
                    ' Plan totals are divided into a per-day figure. Example: 1400 summed over a
                    ' plan whose last day is 7 gives 200.
                    Add(Result.Fields("NutId").value, Result.Fields("MinVal").value, Result.Fields("MaxVal").value, Result.Fields(3).Value / MinDay, Result.Fields("Units").value, Result.Fields("Description").value, Result.Fields("NutOrder").value)
                    Result.MoveNext()
                End While

                Result.Close()
                SQL = "Select MealId, MealCode, Amount from PlanFood where PlanId = " & PlanId.ToString
                SQL = SQL & " and PlanCode = '" & Replace(PlanCode, "'", "''") & "' and MealId > 0 "
                If ClientId <> -1 Then SQL = SQL & "and ClientId = " & ClientId.ToString
                Result.Open(SQL, DB)
                While Not (Result.EOF)
                    ' Meal servings are divided by the same day count, so both parts are per-day
                    ' averages.
                    AddMeal(Result.Fields("MealId").value, Result.Fields("MealCode").value, Result.Fields("Amount").value / MinDay)
                    Result.MoveNext()
                End While
                Result.Close()
            End If
        End If

    End Sub


    ''' <summary>
    ''' Rebuilds the collection as a set of targets for the five listed nutrient ids, followed by
    ''' any explicit macro targets.
    ''' </summary>
    Sub Populate(ByVal DOB As Date, ByVal Gender As String, ByVal Calories As Double, ByVal Fat As Double, ByVal Carbs As Double, ByVal Protein As Double)
        Dim Result As New CADORecordset, SQL As String

        List.Clear()

        SQL = "Select NutDef.NutId, Minus, Plus, Amount, Units, NutDef.Description from NutParams, NutDef where Monitor = True and "
        SQL = SQL & "ClientId = " & ClientId & " and NutDef.NutId in "
        SQL = SQL & "(307, 606, 291, 208, 601) and NutDef.NutId = NutParams.NutId "
        Result.Open(SQL, DB)

        ' Defaults are used only when the client has no monitored rows at all. They are shared
        ' rows (ClientId 0) matched by age range and upper-cased gender.
        If Result.EOF Then
            Result.Close()

            SQL = "Select NutDef.NutId, Minus, Plus, Amount, Units, NutDef.Description from NutParams, NutDef where Monitor = True and "
            SQL = SQL & "ClientId = 0 and NutParams.Description is null and "
            SQL = SQL & "StartAge <= " & Common.Age(DOB).ToString & " and EndAge >= "
            SQL = SQL & Common.Age(DOB).ToString & " and Gender = '" & Replace(Gender.ToUpper(), "'", "''") & "' "
            SQL = SQL & "and NutDef.NutId in (307, 606, 291, 208, 601) and NutDef.NutId = NutParams.NutId "
            Result.Open(SQL, DB)
        End If

        While Not (Result.EOF)
            Add(Result.Fields("NutId").value, Result.Fields("Minus").value, Result.Fields("Plus").value, Result.Fields("Amount").value, Result.Fields("Units").value, Result.Fields("Description").value, 0)
            Result.MoveNext()
        End While

        Result.Close()

        ' Each positive macro target gets a ±5% range, for example Fat 60 gives Min 57 and Max 63.
        ' If the table already supplied that id, a second entry is appended, and GetNut keeps
        ' returning the table's entry.
        If Fat > 0 Then Add(MainNuts.Fat, Fat - (Fat * 0.05), Fat + (Fat * 0.05), Fat, "grams", "Fat", 0)
        If Carbs > 0 Then Add(MainNuts.Carbs, Carbs - (Carbs * 0.05), Carbs + (Carbs * 0.05), Carbs, "grams", "Carboyhydrates", 0)
        If Protein > 0 Then Add(MainNuts.Protein, Protein - (Protein * 0.05), Protein + (Protein * 0.05), Protein, "grams", "Protein", 0)
        If Calories > 0 Then Add(MainNuts.Calories, Calories - (Calories * 0.05), Calories + (Calories * 0.05), Calories, "kCal", "Calories", 0)

    End Sub

    ''' <summary>
    ''' Returns the rounded value with its units and sets C to the display colour. Math.Round(x, 0)
    ''' rounds halves to even, so 2.5 shows as 2.
    ''' </summary>
    Function GetString(ByVal NutId As Short, ByRef C As Color, ByVal Val As Double, Optional ByVal Asterix As Boolean = False, Optional ByVal Compare As Boolean = False) As String
        Dim Nut As CNut
        Dim Result As CADORecordset, SQL As String

        Nut = GetNut(NutId)

        ' This branch runs when there is no entry for the id or a comparison is wanted. Units come
        ' from NutDef, with "g" shown as "grams".
        If Nut Is Nothing Or Compare Then

            C = Color.Black

            Result = New CADORecordset
            SQL = "Select Units from NutDef where NutId = " & NutId.ToString
            Result.Open(SQL, DB)
            GetString = Math.Round(Val, 0).ToString & " " & IIf(Result.Fields("Units").value = "g", "grams", Result.Fields("Units").value)
            If Compare Then
                If Nut Is Nothing Then
                    ' A comparison with nothing to compare against yields an empty string. C stays
                    ' black.
                    GetString = ""
                    Exit Function
                End If
                GetString = GetString & " (" & IIf(Math.Round(Val - Nut.Value, 0) > 0, "+", "") & Math.Round(Val - Nut.Value, 0).ToString & ")"
                ' The colour turns red when the entry's Value lies outside ±10% of Val and the
                ' rounded difference is not zero. Example: Val 110 and Value 95 give "(+15)", and
                ' 95 < 99 makes it red.
                If (Nut.Value > Val * 1.1 Or Nut.Value < Val * 0.9) And Math.Round(val - nut.Value,0) <> 0 Then C = Color.Red
            End If
            Result.Close()

        ElseIf Val > Nut.Max Or Val < Nut.Min Then
            C = Color.Red
            If Asterix Then
                ' The bracketed figure is the entry's Value, or its Max when Value is 0. Example:
                ' Min 57, Max 63, Value 60 and Val 70 give "70 (60)* grams".
                GetString = Math.Round(Val, 0).ToString & " (" & Math.Round(IIf(Nut.Value = 0, Nut.Max, Nut.Value)).ToString & ")* " & Nut.Units
            Else
                GetString = Math.Round(Val, 0).ToString & " (" & Math.Round(IIf(Nut.Value = 0, Nut.Max, Nut.Value)).ToString & ") " & Nut.Units
            End If
        Else
            C = Color.Black
            GetString = Math.Round(Val, 0).ToString & " " & Nut.Units
        End If

    End Function


    ''' <summary>
    ''' Only updates the Min and Max of entries that already exist. Ids without an entry are skipped
    ''' and nothing is added.
    ''' </summary>
    Sub PopulateMinMax(ByRef C As CClient)
        Dim Result As New CADORecordset, SQL As String
        Dim Nut As CNut

        SQL = "Select NutId, Minus, Plus from NutParams where Monitor = True and "
        SQL = SQL & "ClientId = " & C.ClientId.ToString
        Result.Open(SQL, DB)

        If Result.EOF Then
            Result.Close()

            ' Unlike Populate, this fallback does not upper-case the gender, does not require a
            ' null Description, and does not limit the nutrient ids.
            SQL = "Select NutId, Minus, Plus from NutParams where Monitor = True and "
            SQL = SQL & "ClientId = 0 and "
            SQL = SQL & "StartAge <= " & Common.Age(C.DOB).ToString & " and EndAge >= "
            SQL = SQL & Common.Age(C.DOB).ToString & " and Gender = '" & Replace(C.Gender, "'", "''") & "' "
            Result.Open(SQL, DB)
        End If

        While Not (Result.EOF)
            Nut = GetNut(Result.Fields("NutId").value)
            If Not (Nut Is Nothing) Then
                Nut.Max = Result.Fields("Plus").value
                Nut.Min = Result.Fields("Minus").value
            End If
            Result.MoveNext()
        End While

        Result.Close()

        ' Explicit macro targets override the table range with ±5%, the same rule Populate uses.
        If C.Fat > 0 Then
            Nut = GetNut(MainNuts.Fat)
            If Not (Nut Is Nothing) Then
                GetNut(MainNuts.Fat).Min = C.Fat - (C.Fat * 0.05)
                GetNut(MainNuts.Fat).Max = C.Fat + (C.Fat * 0.05)
            End If
        End If

        If C.Carbs > 0 Then
            Nut = GetNut(MainNuts.Carbs)
            If Not (Nut Is Nothing) Then
                GetNut(MainNuts.Carbs).Min = C.Carbs - (C.Carbs * 0.05)
                GetNut(MainNuts.Carbs).Max = C.Carbs + (C.Carbs * 0.05)
            End If
        End If

        If C.Protein > 0 Then
            Nut = GetNut(MainNuts.Protein)
            If Not (Nut Is Nothing) Then
                GetNut(MainNuts.Protein).Min = C.Protein - (C.Protein * 0.05)
                GetNut(MainNuts.Protein).Max = C.Protein + (C.Protein * 0.05)
            End If
        End If



    End Sub

    ''' <summary>
    ''' "N" keeps everything. "D" keeps only entries below a non-zero Min, and "E" keeps only
    ''' entries above a non-zero Max. Any other code removes every entry.
    ''' </summary>
    Sub Keep(ByVal T As String)
        Dim I As Short = 0, Nut As CNut

        If T = "N" Then Exit Sub
        While Not (I = List.Count)
            Nut = List.Item(I)

            If Nut.Value < Nut.Min And Nut.Min <> 0 And T = "D" Then
                I = I + 1
            ElseIf Nut.Value > Nut.Max And Nut.Max <> 0 And T = "E" Then
                I = I + 1
            Else
                ' The index does not advance after a removal, because Remove shifts the next entry
                ' into the current slot.
                List.Remove(Nut)
            End If
        End While

    End Sub

End Class
