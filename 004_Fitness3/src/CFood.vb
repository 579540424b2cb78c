' Models one food or one recipe made of ingredient foods, with its amount, chosen weight unit and
' nutrient totals, and exposes the ingredients to data-bound grids through IBindingList and
' ITypedList. Constructors read Food, FoodWeight, Meal and PlanFood rows through CADORecordset on
' DB, and then compute nutrients. A single food scales FoodNutDef values by its gram amount in
' GetNutrValues. A recipe rescales each child and sums them in GetMealNutrValues. The GRAmount and
' GRUnits setters are the editing entry points that recompute nutrients, Save and SaveTemplate
' write PlanFood rows through DC, and GetAlternatives builds a new CFood holding similar foods
' with amounts tuned toward this object's calories.
Option Strict Off
Option Explicit On

Imports Infragistics.Win
Imports System.ComponentModel
Imports System.Data.OleDb


''' <summary>
''' The object is both an item and a list: the CollectionBase List holds child CFood objects, which
''' are the ingredients when IsRecipe is True or the candidate foods when the object comes from
''' GetAlternatives.
''' </summary>
Public Class CFood
    Inherits CollectionBase
    Implements System.ComponentModel.IBindingList, System.ComponentModel.ITypedList, ICloneable


    Public Event ListChanged As System.ComponentModel.ListChangedEventHandler Implements IBindingList.ListChanged

    ''' <summary>
    ''' Public so that list changes made by AddFood, Remove and RemoveAll reach bound controls
    ''' through the ListChanged event.
    ''' </summary>
    Public Sub OnListChanged(ByVal ev As System.ComponentModel.ListChangedEventArgs)
        RaiseEvent ListChanged(Me, ev)
    End Sub

    Public FoodId As Long
    Public FoodCode As String
    Public MealId As Long
    Public MealCode As String
    Public Description As String
    ''' <summary>
    ''' Starts as an empty string, and the constructors turn a database null into an empty string,
    ''' because GRDescription reads Common.Length.
    ''' </summary>
    Public Common As String = ""
    ''' <summary>
    ''' Quantity in the unit named by WeightDescription; for a single food, Amount × Grams /
    ''' FoodWeightAmount gives grams, and for a recipe it is a count of servings measured against
    ''' Serving.
    ''' </summary>
    Public Amount As Double
    ''' <summary>
    ''' Amount of the chosen FoodWeight unit that weighs Grams; when it is zero, GetNutrValues
    ''' treats the food as zero grams.
    ''' </summary>
    Public FoodWeightAmount As Double
    Public WeightDescription As String
    Public Recipe As String
    Public Tip As String
    Public Serving As Double
    Public ServingUnits As String
    Public Grams As Double
    ''' <summary>
    ''' Each nutrient has a paired flag that GetNutrValues sets when FoodNutDef returned a row for
    ''' it, and that a recipe sets when any child has it; the code here never clears a flag.
    ''' </summary>
    Public Calories As Double = 0
    Public CaloriesFlag As Boolean = False
    Public Fat As Double = 0
    Public FatFlag As Boolean = False
    Public Carbs As Double = 0
    Public CarbsFlag As Boolean = False
    Public Protein As Double = 0
    Public ProteinFlag As Boolean = False
    Public SatFat As Double = 0
    Public SatFatFlag As Boolean = False
    Public Cholesterol As Double = 0
    Public CholesterolFlag As Boolean = False
    Public Fiber As Double = 0
    Public FiberFlag As Boolean = False
    Public Sodium As Double = 0
    Public SodiumFlag As Boolean = False
    Public Sugars As Double = 0
    Public SugarsFlag As Boolean = False
    Public Iron As Double = 0
    Public IronFlag As Boolean = False
    Public VitaminA As Double = 0
    Public VitaminAFlag As Boolean = False
    Public Zinc As Double = 0
    Public ZincFlag As Boolean = False
    Public Calcium As Double = 0
    Public CalciumFlag As Boolean = False
    Public Selenium As Double = 0
    Public SeleniumFlag As Boolean = False
    Public Magnesium As Double = 0
    Public MagnesiumFlag As Boolean = False
    Public Potassium As Double = 0
    Public PotassiumFlag As Boolean = False
    ''' <summary>
    ''' Chooses where nutrients come from: child foods when True, and FoodNutDef rows for FoodId and
    ''' FoodCode when False.
    ''' </summary>
    Public IsRecipe As Boolean = False
    ''' <summary>
    ''' A value of -1 marks an object not tied to a plan row; the constructor taking FId and FCode
    ''' uses PlanId = -1 to load the food's default weight instead of a plan entry.
    ''' </summary>
    Public DayNumber As Short = -1
    Public MealTimeCode As String = ""
    Public PlanId As Long = -1
    Public PlanCode As String = ""
    Public ClientId As Long = -1
    Public WeightId As Short
    ''' <summary>
    ''' Sole source of AllowEdit and AllowRemove for bound grids.
    ''' </summary>
    Private FoodReadOnly As Boolean
    ''' <summary>
    ''' Holds the Meal.Amount column, read by index 4 because the joined query also returns
    ''' PlanFood.Amount.
    ''' </summary>
    Public MealAmount As Double
    Public Favorite As Boolean
    ''' <summary>
    ''' Builds a fresh BindingList on every call, so adding to or removing from the returned list
    ''' leaves this collection unchanged, though the items are the same objects.
    ''' </summary>
    Public ReadOnly Property Foods() As BindingList(Of CFood)
        Get
            Dim F As BindingList(Of CFood)
            Dim C As Short

            F = New BindingList(Of CFood)

            For C = 0 To List.Count - 1
                F.Add(DirectCast(List.Item(C), CFood))
            Next C

            Return F
        End Get
    End Property

    ''' <summary>
    ''' Reads Common.Length, so Common must never be Nothing; either branch returns Description.
    ''' </summary>
    Public ReadOnly Property GRDescription() As String
        Get
            If Me.Common.Length > 0 Then
                Return Description
            Else
                Return Description
            End If
        End Get
    End Property

    ''' <summary>
    ''' Unscaled amount as loaded; for a recipe ingredient it is the amount stored in the recipe,
    ''' and GetMealNutrValues multiplies it by Amount / Serving each time the recipe amount changes.
    ''' </summary>
    Private OriginalAmount As Double

    ''' <summary>
    ''' Read from the registry once, when the object is created, so a changed setting affects only
    ''' objects created afterwards, including clones.
    ''' </summary>
    Public ShowGrams As Boolean = IIf(GetReg("Grams", "False") = "True", True, False)
    ''' <summary>
    ''' In gram mode a single food shows Amount converted to grams, rounded to 3 places; for
    ''' example, Amount 2 with Grams 28.35 and FoodWeightAmount 1 gives 56.7. The setter inverts
    ''' this, so 100 grams with Grams 50 and FoodWeightAmount 1 stores Amount 2. Recipes always use
    ''' Amount directly.
    ''' </summary>
    Public Property GRAmount() As Double
        Get
            If ShowGrams And Not IsRecipe Then
                GRAmount = System.Math.Round(CDbl(Amount) * (CDbl(Grams) / FoodWeightAmount), 3)
            Else
                GRAmount = System.Math.Round(CDbl(Amount), 3)
            End If
        End Get
        Set(ByVal Value As Double)

            If ShowGrams And Not IsRecipe Then
                Amount = Value / (CDbl(Grams) / FoodWeightAmount)
            Else
                Amount = Value
            End If

            ' A recipe first rescales and re-sums its children with the new Amount; GetNutrValues
            ' then runs for every object.
            If IsRecipe Then
                GetMealNutrValues()
            End If

            GetNutrValues()
        End Set
    End Property
    ''' <summary>
    ''' Reports "grams" in gram mode for single foods; otherwise it reports the current weight unit.
    ''' </summary>
    Public Property GRUnits() As String
        Get
            If ShowGrams And Not IsRecipe Then
                GRUnits = "grams"
            Else
                GRUnits = WeightDescription
            End If
        End Get
        Set(ByVal Value As String)
            Dim R As CADORecordset
            Dim SQL As String

            ' In gram mode a unit change is ignored, because the displayed unit is fixed to grams.
            If ShowGrams Then
            Else
                R = New CADORecordset

                WeightDescription = Value

                ' Recipes re-sum from their children. A non-recipe that has children uses only the
                ' eight-nutrient sum. A plain food looks up the FoodWeight row for the new unit,
                ' which must exist, such as one listed by GetValueList.
                If IsRecipe Then
                    GetMealNutrValues()
                ElseIf List.Count > 0 Then
                    GetRecipeNutrValues()
                Else
                    ' Single quotes are doubled so the text can sit inside an SQL string literal;
                    ' the same Replace pattern is used throughout.
                    SQL = "Select Amount, Grams, WeightId from FoodWeight where FoodId = " & FoodId.ToString & " and FoodCode = '" & Replace(FoodCode, "'", "''")
                    SQL = SQL & "' and Description = '" & Replace(Value, "'", "''") & "'"

                    R.Open(SQL, DB)

                    FoodWeightAmount = R.Fields("Amount").Value
                    Grams = R.Fields("Grams").Value
                    WeightId = R.Fields("WeightId").value
                    R.Close()
                End If

                Call GetNutrValues()
            End If
        End Set
    End Property

    ''' <summary>
    ''' Empty object with default fields, used by Clone and GetAlternatives as a container before
    ''' filling it.
    ''' </summary>
    Public Sub New()
        MyBase.New()
    End Sub

    ''' <summary>
    ''' Loads a recipe placed in a client's plan: it joins Meal to PlanFood for this plan, client,
    ''' day, meal time and meal, then builds the ingredient children and sums them.
    ''' </summary>
    Public Sub New(ByVal RecipeFlag As Boolean, ByVal MId As Long, ByVal MCode As String, Optional ByVal PId As Long = -1, Optional ByVal PCode As String = "", Optional ByVal CId As Long = -1, Optional ByVal D As Short = -1, Optional ByVal MTC As String = "", Optional ByVal ROnly As Boolean = False)
        Dim R As CADORecordset
        Dim SQL As String

        R = New CADORecordset

        IsRecipe = True
        MealId = MId
        MealCode = MCode
        PlanId = PId
        PlanCode = PCode
        ClientId = CId
        DayNumber = D
        MealTimeCode = MTC
        FoodReadOnly = ROnly

        SQL = "Select Description, WeightUnits, Recipie, Tip, Meal.Amount, Serving, ServingUnits, "
        SQL = SQL & "PlanFood.Amount from Meal, PlanFood where PlanFood.MealId = Meal.MealId and "
        SQL = SQL & "PlanFood.MealCode = Meal.MealCode and PlanFood.PlanId = " & PlanId.ToString
        ' For meal time "Z" the PlanCode condition is dropped and only the meal time is matched;
        ' other meal times also match PlanCode.
        If MealTimeCode = "Z" Then
            SQL = SQL & " and MealTimeCode = '" & Replace(MealTimeCode, "'", "''")
        Else
            SQL = SQL & " and PlanCode = '" & Replace(PlanCode, "'", "''")
            SQL = SQL & "' and MealTimeCode = '" & Replace(MealTimeCode, "'", "''")
        End If
        SQL = SQL & "' and ClientId = " & ClientId.ToString
        SQL = SQL & " and Day = " & DayNumber.ToString
        SQL = SQL & " and Meal.MealId = " & MealId.ToString & " and Meal.MealCode = '" & Replace(MealCode, "'", "''") & "' "

        R.Open(SQL, DB)

        ' With no matching row the object keeps only its identifying fields, with no children and
        ' zero nutrients.
        If R.EOF Then
            R.Close()
            Exit Sub
        End If

        Description = R.Fields("Description").value
        WeightDescription = "serving(s)"
        Recipe = R.Fields("Recipie").value
        Tip = IIf(IsDBNull(R.Fields("Tip").value), "", R.Fields("Tip").value)

        ' A template recipe (meal time "Z" in plan 0) starts at its serving size; otherwise it
        ' uses PlanFood.Amount, read by index 7 because Meal.Amount has the same column name.
        If MealTimeCode = "Z" And PlanId = 0 Then
            Amount = R.Fields("Serving").value
        Else
            Amount = R.Fields(7).Value
        End If

        OriginalAmount = Amount
        Serving = R.Fields("Serving").value
        ServingUnits = R.Fields("ServingUnits").value
        MealAmount = R.Fields(4).Value

        R.Close()

        '****** GET RECIPE

        SQL = "Select FoodId, FoodCode, Amount from PlanFood where MealTimeCode = 'Z' and MealId = "
        SQL = SQL & MealId.ToString & " and MealCode = '" & Replace(MealCode, "'", "''") & "' "

        R.Open(SQL, DB)

        Do While Not R.EOF
            ' Each ingredient is loaded from the recipe's template rows (meal time 'Z') with SSize
            ' = Amount / Serving; for example, Serving 4 and Amount 2 halve every stored
            ' ingredient amount.
            List.Add(New CFood(R.Fields("FoodId").value, R.Fields("FoodCode").value, MealCode, MealId, ROnly, Amount / Serving, R.Fields("Amount").value))
            R.MoveNext()
        Loop
        R.Close()

        ' Recomputes each child's Amount from OriginalAmount with the same ratio, and totals all
        ' nutrients and flags.
        Call GetMealNutrValues()

    End Sub
    ''' <summary>
    ''' Loads a single food at its default weight (the FoodWeight row whose WeightId equals
    ''' DefaultWeightId), taking the plan context only as identifying fields; AddFood uses it.
    ''' </summary>
    Public Sub New(ByVal PId As Long, ByVal PCode As String, ByVal CId As Long, ByVal D As Short, ByVal MTimeCode As String, ByVal FId As Long, ByVal FCode As String)
        Dim R As CADORecordset
        Dim SQL As String

        R = New CADORecordset

        FoodId = FId
        FoodCode = FCode
        PlanId = PId
        PlanCode = PCode
        ClientId = CId
        DayNumber = D
        MealTimeCode = MTimeCode

        FoodReadOnly = False
        ' Columns are read by index where names repeat: 0 is Food.Description, 2 the default
        ' amount, 3 the weight description, 4 FoodWeight.Amount and 5 Grams.
        SQL = "Select Food.Description, Common, DefaultWeightAmt, FoodWeight.Description, Amount, "
        SQL = SQL & "Grams, WeightId, Favorite from Food, FoodWeight where Food.FoodId = FoodWeight.FoodId and Food.FoodCode = "
        SQL = SQL & "FoodWeight.FoodCode and DefaultWeightId = WeightId and Food.FoodId = " & FoodId.ToString
        SQL = SQL & " and Food.FoodCode = '" & Replace(FoodCode, "'", "''") & "' "

        R.Open(SQL, DB)

        ' With no row, FoodWeightAmount stays 0, so GetNutrValues works with a zero gram amount.
        If Not R.EOF Then
            Description = R.Fields(0).Value
            Common = IIf(IsDBNull(R.Fields("Common").value), "", R.Fields("Common").value)
            Amount = R.Fields(2).Value
            OriginalAmount = Amount
            WeightDescription = R.Fields(3).Value
            FoodWeightAmount = R.Fields(4).Value
            WeightId = R.Fields("WeightId").value
            Grams = R.Fields(5).Value
            Favorite = R.Fields("Favorite").value
        End If

        R.Close()

        Call GetNutrValues()

    End Sub

    ''' <summary>
    ''' Loads a recipe straight from the Meal table at one unit of its own WeightUnits, then loads
    ''' its template ingredients, which are never read-only.
    ''' </summary>
    Public Sub New(ByVal PId As Long, ByVal PCode As String, ByVal CId As Long, ByVal D As Short, ByVal MTimeCode As String, ByVal MCode As String, ByVal MId As Long)
        Dim R As CADORecordset
        Dim SQL As String

        R = New CADORecordset

        IsRecipe = True
        MealId = MId
        MealCode = MCode
        PlanId = PId
        PlanCode = PCode
        ClientId = CId
        DayNumber = D
        MealTimeCode = MTimeCode
        FoodReadOnly = False

        SQL = "Select Description, WeightUnits, Recipie, Tip, Meal.Amount, Serving, ServingUnits "
        SQL = SQL & "from Meal where Meal.MealId = " & MealId.ToString & " and Meal.MealCode = '" & Replace(MealCode, "'", "''") & "' "

        '********* recipe

        R.Open(SQL, DB)

        If R.EOF Then
            R.Close()
            Exit Sub
        End If

        Description = R.Fields("Description").value
        WeightDescription = R.Fields("WeightUnits").value
        Recipe = R.Fields("Recipie").value
        Tip = IIf(IsDBNull(R.Fields("Tip").value), "", R.Fields("Tip").value)
        Amount = 1
        OriginalAmount = 1
        Serving = R.Fields("Serving").value
        ServingUnits = R.Fields("ServingUnits").value
        MealAmount = R.Fields(4).Value

        R.Close()

        '****** GET RECIPE

        SQL = "Select FoodId, FoodCode, Amount from PlanFood where MealTimeCode = 'Z' and MealId = "
        SQL = SQL & MealId.ToString & " and MealCode = '" & Replace(MealCode, "'", "''") & "' "

        R.Open(SQL, DB)

        Do While Not R.EOF
            List.Add(New CFood(R.Fields("FoodId").value, R.Fields("FoodCode").value, MealCode, MealId, False, Amount / Serving, R.Fields("Amount").value))
            R.MoveNext()
        Loop
        R.Close()

        Call GetMealNutrValues()

    End Sub

    ''' <summary>
    ''' With PlanId -1 the food is loaded at its default weight; otherwise it is loaded from the
    ''' PlanFood row for this plan, client, day and meal time, using that row's amount and WeightId.
    ''' </summary>
    Public Sub New(ByVal FId As Long, ByVal FCode As String, Optional ByVal PId As Long = -1, Optional ByVal PCode As String = "", Optional ByVal CId As Long = -1, Optional ByVal D As Short = -1, Optional ByVal MTimeCode As String = "", Optional ByVal ROnly As Boolean = False)
        Dim R As CADORecordset
        Dim SQL As String

        R = New CADORecordset

        FoodId = FId
        FoodCode = FCode
        PlanId = PId
        PlanCode = PCode
        ClientId = CId
        DayNumber = D
        MealTimeCode = MTimeCode
        FoodReadOnly = ROnly
        If PlanId = -1 Then
            SQL = "Select Food.Description, Common, DefaultWeightAmt, FoodWeight.Description, Amount, "
            SQL = SQL & "Grams, WeightId, Favorite from Food, FoodWeight where Food.FoodId = FoodWeight.FoodId and Food.FoodCode = "
            SQL = SQL & "FoodWeight.FoodCode and DefaultWeightId = WeightId and Food.FoodId = " & FoodId.ToString
            SQL = SQL & " and Food.FoodCode = '" & Replace(FoodCode, "'", "''") & "' "
        Else
            SQL = "Select Food.Description, Common, PlanFood.Amount, FoodWeight.Description, FoodWeight.Amount, "
            SQL = SQL & "Grams, PlanFood.WeightId, Favorite from Food, FoodWeight, PlanFood where PlanId = " & PlanId.ToString & " and "
            SQL = SQL & "PlanCode = '" & Replace(PlanCode, "'", "''") & "' and ClientId = " & ClientId.ToString & " and PlanFood.FoodId = "
            SQL = SQL & FoodId.ToString & " and PlanFood.FoodCode = '" & Replace(FoodCode, "'", "''") & "' and Day = " & DayNumber.ToString
            SQL = SQL & " and Food.FoodId = FoodWeight.FoodId and Food.FoodCode = FoodWeight.FoodCode and Food.FoodId = "
            SQL = SQL & "PlanFood.FoodId and Food.FoodCode = PlanFood.FoodCode and PlanFood.MealTimeCode = '" & Replace(MealTimeCode, "'", "''") & "' and FoodWeight.WeightId = PlanFood.WeightId "
        End If

        R.Open(SQL, DB)

        If Not R.EOF Then
            Description = R.Fields(0).Value
            Common = IIf(IsDBNull(R.Fields("Common").value), "", R.Fields("Common").value)
            Amount = R.Fields(2).Value
            OriginalAmount = Amount
            WeightDescription = R.Fields(3).Value
            FoodWeightAmount = R.Fields(4).Value
            Grams = R.Fields(5).Value
            WeightId = R.Fields("WeightId").Value
            Favorite = R.Fields("Favorite").value
        End If

        R.Close()

        Call GetNutrValues()

    End Sub

    ''' <summary>
    ''' Builds one recipe ingredient from its template PlanFood row (plan 0, client 0, day 0, meal
    ''' time 'Z'). OriginalAmount keeps the stored amount, and Amount is that amount scaled by
    ''' SSize.
    ''' </summary>
    Public Sub New(ByVal FId As Long, ByVal FCode As String, ByVal MCode As String, ByVal MId As Long, ByVal ROnly As Boolean, ByVal SSize As Double, ByVal OAmount As Double)
        ' This constructor for recipes
        Dim R As CADORecordset
        Dim SQL As String

        R = New CADORecordset

        FoodId = FId
        FoodCode = FCode
        MealId = MId
        MealCode = MCode
        FoodReadOnly = ROnly

        SQL = "Select Food.Description, Common, PlanFood.Amount, FoodWeight.Description, FoodWeight.Amount, "
        SQL = SQL & "Grams, PlanFood.WeightId, Favorite from Food, FoodWeight, PlanFood where PlanId = 0 and "
        SQL = SQL & "ClientId = 0 and PlanFood.FoodId = " & FoodId.ToString & " and PlanFood.FoodCode = '" & Replace(FoodCode, "'", "''")
        SQL = SQL & "' and Day = 0 "
        SQL = SQL & "and Food.FoodId = FoodWeight.FoodId and Food.FoodCode = FoodWeight.FoodCode and "
        SQL = SQL & "FoodWeight.WeightId = PlanFood.WeightId and Food.FoodId = "
        SQL = SQL & "PlanFood.FoodId and Food.FoodCode = PlanFood.FoodCode and PlanFood.MealTimeCode = 'Z' and "
        SQL = SQL & "MealId = " & MealId.ToString & " and MealCode = '" & Replace(MealCode, "'", "''") & "' "

        R.Open(SQL, DB)

        If Not R.EOF Then
            Description = R.Fields(0).Value
            Common = IIf(IsDBNull(R.Fields("Common").value), "", R.Fields("Common").value)
            OriginalAmount = R.Fields(2).Value
            Amount = R.Fields(2).Value * SSize
            WeightDescription = R.Fields(3).Value
            FoodWeightAmount = R.Fields(4).Value
            Grams = R.Fields(5).Value
            WeightId = R.Fields("WeightId").Value
            Favorite = R.Fields("Favorite").value
        End If

        R.Close()

        Call GetNutrValues()

    End Sub

    ''' <summary>
    ''' Sums only the first eight nutrients of the children as they currently stand, without
    ''' rescaling them or touching flags; the other eight nutrient values keep whatever they held.
    ''' </summary>
    Public Sub GetRecipeNutrValues()
        Dim Food As CFood

        Protein = 0
        Sodium = 0
        SatFat = 0
        Fat = 0
        Fiber = 0
        Carbs = 0
        Calories = 0
        Cholesterol = 0

        For Each Food In List
            Protein = Protein + Food.Protein
            Sodium = Sodium + Food.Sodium
            SatFat = SatFat + Food.SatFat
            Fat = Fat + Food.Fat
            Fiber = Fiber + Food.Fiber
            Carbs = Carbs + Food.Carbs
            Calories = Calories + Food.Calories
            Cholesterol = Cholesterol + Food.Cholesterol
        Next
    End Sub

    ''' <summary>
    ''' Rescales every child to this recipe's amount and then totals all sixteen nutrients; for
    ''' example, Serving 4 and Amount 6 set each child to 1.5 × its OriginalAmount. A flag is raised
    ''' when any child has it and is never lowered here.
    ''' </summary>
    Private Sub GetMealNutrValues()
        Dim Food As CFood

        Protein = 0
        Sodium = 0
        SatFat = 0
        Fat = 0
        Fiber = 0
        Carbs = 0
        Calories = 0
        Cholesterol = 0
        Sugars = 0
        Iron = 0
        VitaminA = 0
        Zinc = 0
        Calcium = 0
        Selenium = 0
        Magnesium = 0
        Potassium = 0

        For Each Food In List
            ' Food.OriginalAmount is reachable because the child is the same class, so private
            ' members are accessible.
            Food.Amount = Food.OriginalAmount * (Amount / Serving)
            Food.GetNutrValues()
            Protein = Protein + Food.Protein
            If Food.ProteinFlag = True Then ProteinFlag = True
            Sodium = Sodium + Food.Sodium
            If Food.SodiumFlag = True Then SodiumFlag = True
            SatFat = SatFat + Food.SatFat
            If Food.SatFatFlag = True Then SatFatFlag = True
            Fat = Fat + Food.Fat
            If Food.FatFlag = True Then FatFlag = True
            Fiber = Fiber + Food.Fiber
            If Food.FiberFlag = True Then FiberFlag = True
            Carbs = Carbs + Food.Carbs
            If Food.CarbsFlag = True Then CarbsFlag = True
            Calories = Calories + Food.Calories
            If Food.CaloriesFlag = True Then CaloriesFlag = True
            Cholesterol = Cholesterol + Food.Cholesterol
            If Food.CholesterolFlag = True Then CholesterolFlag = True
            Sugars = Sugars + Food.Sugars
            If Food.SugarsFlag = True Then SugarsFlag = True
            Iron = Iron + Food.Iron
            If Food.IronFlag = True Then IronFlag = True
            VitaminA = VitaminA + Food.VitaminA
            If Food.VitaminAFlag = True Then VitaminAFlag = True
            Zinc = Zinc + Food.Zinc
            If Food.ZincFlag = True Then ZincFlag = True
            Calcium = Calcium + Food.Calcium
            If Food.CalciumFlag = True Then CalciumFlag = True
            Selenium = Selenium + Food.Selenium
            If Food.SeleniumFlag = True Then SeleniumFlag = True
            Magnesium = Magnesium + Food.Magnesium
            If Food.MagnesiumFlag = True Then MagnesiumFlag = True
            Potassium = Potassium + Food.Potassium
            If Food.PotassiumFlag = True Then PotassiumFlag = True
        Next

    End Sub
    ''' <summary>
    ''' Converts Amount to grams and scales each stored nutrient value by grams / 100; for example,
    ''' Amount 2, Grams 30 and FoodWeightAmount 1 give 60 grams, so a stored value of 10 becomes 6.
    ''' </summary>
    Private Sub GetNutrValues()
        Dim R As CADORecordset
        Dim SQL As String
        Dim NewAmount As Double
        Dim NutId As Integer

        R = New CADORecordset

        ' Guards the division: a zero FoodWeightAmount makes every returned nutrient zero, but the
        ' matching flags are still set.
        If FoodWeightAmount = 0 Then
            NewAmount = 0
        Else
            NewAmount = Amount * (Grams / FoodWeightAmount)
        End If

        ' The id list must stay in step with the branches below, since only ids that have a branch
        ' are stored. A nutrient with no row keeps its previous value and flag.
        SQL = "Select NutId, Value from FoodNutDef where NutId in "
        SQL = SQL & "(203, 307, 606, 291, 205, 204, 208, 601, 269, 303, 320, 309, 301, 317, 304, 306) and FoodId = "
        SQL = SQL & FoodId.ToString & " and FoodCode = '" & Replace(FoodCode, "'", "''") & "'"

        R.Open(SQL, DB)

        Do While Not R.EOF
            NutId = R.Fields("NutId").Value
            ' The first eight ids are compared through MainNuts constants, and the rest through
            ' literal ids.
            If NutId = MainNuts.Protein Then
                Protein = (NewAmount * R.Fields(1).Value) / 100
                ProteinFlag = True
                GoTo NextRecord
            ElseIf NutId = MainNuts.Sodium Then
                Sodium = (NewAmount * R.Fields(1).Value) / 100
                SodiumFlag = True
                GoTo NextRecord
            ElseIf NutId = MainNuts.SatFat Then
                SatFat = (NewAmount * R.Fields(1).Value) / 100
                SatFatFlag = True
                GoTo NextRecord
            ElseIf NutId = MainNuts.Fat Then
                Fat = (NewAmount * R.Fields(1).Value) / 100
                FatFlag = True
                GoTo NextRecord
            ElseIf NutId = MainNuts.Fiber Then
                Fiber = (NewAmount * R.Fields(1).Value) / 100
                FiberFlag = True
                GoTo NextRecord
            ElseIf NutId = MainNuts.Carbs Then
                Carbs = (NewAmount * R.Fields(1).Value) / 100
                CarbsFlag = True
                GoTo NextRecord
            ElseIf NutId = MainNuts.Calories Then
                Calories = (NewAmount * R.Fields(1).Value) / 100
                CaloriesFlag = True
                GoTo NextRecord
            ElseIf NutId = MainNuts.Cholesterol Then
                Cholesterol = (NewAmount * R.Fields(1).Value) / 100
                CholesterolFlag = True
                GoTo NextRecord
            ElseIf NutId = 269 Then
                Sugars = (NewAmount * R.Fields(1).Value) / 100
                SugarsFlag = True
                GoTo NextRecord
            ElseIf NutId = 303 Then
                Iron = (NewAmount * R.Fields(1).Value) / 100
                IronFlag = True
                GoTo NextRecord
            ElseIf NutId = 320 Then
                VitaminA = (NewAmount * R.Fields(1).Value) / 100
                VitaminAFlag = True
                GoTo NextRecord
            ElseIf NutId = 309 Then
                Zinc = (NewAmount * R.Fields(1).Value) / 100
                ZincFlag = True
                GoTo NextRecord
            ElseIf NutId = 301 Then
                Calcium = (NewAmount * R.Fields(1).Value) / 100
                CalciumFlag = True
                GoTo NextRecord
            ElseIf NutId = 317 Then
                Selenium = (NewAmount * R.Fields(1).Value) / 100
                SeleniumFlag = True
                GoTo NextRecord
            ElseIf NutId = 304 Then
                Magnesium = (NewAmount * R.Fields(1).Value) / 100
                MagnesiumFlag = True
                GoTo NextRecord
            ElseIf NutId = 306 Then
                Potassium = (NewAmount * R.Fields(1).Value) / 100
                PotassiumFlag = True
                GoTo NextRecord
            End If
' Every branch jumps here, and ids without a branch fall through to the same place.
NextRecord:
            R.MoveNext()
        Loop

        R.Close()

    End Sub

    ''' <summary>
    ''' Returns Nothing for recipes. For a food it returns one item per FoodWeight description,
    ''' which are the unit names that the GRUnits setter can look up.
    ''' </summary>
    Public Function GetValueList() As Infragistics.Win.ValueList
        Dim R As CADORecordset
        Dim SQL As String
        Dim VL As Infragistics.Win.ValueList

        VL = New Infragistics.Win.ValueList

        R = New CADORecordset

        If IsRecipe Then
            GetValueList = Nothing
        Else
            SQL = "Select Description from FoodWeight where FoodId = " & FoodId.ToString & " and FoodCode = '"
            SQL = SQL & Replace(FoodCode, "'", "''") & "' "

            R.Open(SQL, DB)

            Do While Not R.EOF
                VL.ValueListItems.Add(R.Fields("Description").value)
                R.MoveNext()
            Loop

            R.Close()

            GetValueList = VL
        End If
    End Function

    ''' <summary>
    ''' Recipes pass the call to each child, so nested recipes are flattened into their foods. A
    ''' food adds its gram amount for day D.
    ''' </summary>
    Public Sub GetNuts(ByRef Nuts As CNuts, Optional ByVal D As Short = 1)
        Dim Food As CFood

        If IsRecipe Then
            For Each Food In List
                Food.GetNuts(Nuts, D)
            Next
        Else
            Nuts.AddFood(FoodId, FoodCode, CDbl(Amount) * (CDbl(Grams) / FoodWeightAmount), D)
        End If

    End Sub

    ''' <summary>
    ''' Writes this object as a row of plan PId with PlanCode 'U' and ClientId 0, inside the
    ''' caller's transaction. Str formats Amount with a period decimal separator whatever the
    ''' locale.
    ''' </summary>
    Public Sub SaveTemplate(ByVal PId As Short, ByRef Trans As OleDbTransaction)
        Dim SQL As String

        SQL = "Insert Into PlanFood (PlanId, PlanCode, MealId, MealCode, [Amount], "
        SQL = SQL & "[Day], MealTimeCode, ClientId, FoodId, FoodCode, WeightId, "
        SQL = SQL & "MealAmt) Values (" & PId.ToString & ", 'U', "
        SQL = SQL & MealId.ToString & ", '"
        SQL = SQL & Replace(MealCode, "'", "''") & "', " & Str(Amount) & ", " & DayNumber.ToString & ", '"
        SQL = SQL & Replace(MealTimeCode, "'", "''") & "', 0, "
        SQL = SQL & FoodId.ToString & ", '"
        SQL = SQL & Replace(FoodCode, "'", "''") & "', "
        SQL = SQL & CStr(WeightId) & ", 0)"

        DC.Execute(SQL, Trans)

    End Sub

    ''' <summary>
    ''' Writes only this object, never its children; without a transaction the insert runs on its
    ''' own.
    ''' </summary>
    Public Sub Save(Optional ByRef Trans As OleDbTransaction = Nothing)
        Dim SQL As String

        SQL = "Insert Into PlanFood (PlanId, PlanCode, MealId, MealCode, [Amount], "
        SQL = SQL & "[Day], MealTimeCode, ClientId, FoodId, FoodCode, WeightId, "
        SQL = SQL & "MealAmt) Values (" & PlanId.ToString & ", '" & Replace(PlanCode, "'", "''") & "', "
        SQL = SQL & MealId.ToString & ", '"
        SQL = SQL & Replace(MealCode, "'", "''") & "', " & Str(Amount) & ", " & DayNumber.ToString & ", '"
        SQL = SQL & Replace(MealTimeCode, "'", "''") & "', " & ClientId.ToString & ", "
        SQL = SQL & FoodId.ToString & ", '"
        SQL = SQL & Replace(FoodCode, "'", "''") & "', "
        SQL = SQL & CStr(WeightId) & ", 0)"

        If Trans Is Nothing Then
            DC.Execute(SQL)
        Else
            DC.Execute(SQL, Trans)
        End If

    End Sub

    ''' <summary>
    ''' Returns False and adds nothing when a child with the same FoodId and FoodCode already
    ''' exists. Otherwise it loads the food at its default weight in this object's plan context and
    ''' announces it at the last index.
    ''' </summary>
    Public Function AddFood(ByVal FId As Long, ByVal FCode As String) As Boolean
        Dim F As CFood

        For Each F In Me.List
            If FId = F.FoodId And FCode = F.FoodCode Then
                AddFood = False
                Exit Function
            End If
        Next F

        F = New CFood(PlanId, PlanCode, ClientId, DayNumber, MealTimeCode, FId, FCode)
        List.Add(F)
        Call OnListChanged(New ListChangedEventArgs(ListChangedType.ItemAdded, List.Count - 1))

        Return True
    End Function

    ''' <summary>
    ''' Always removes the first item, so every deletion event reports index 0.
    ''' </summary>
    Public Sub RemoveAll()
        Do Until List.Count = 0
            List.RemoveAt(0)
            Call OnListChanged(New ListChangedEventArgs(ListChangedType.ItemDeleted, 0))
        Loop
    End Sub

    ''' <summary>
    ''' Matches by FoodId, FoodCode, MealId and MealCode rather than by reference, and removes only
    ''' the first match; the event index is that item's position before removal.
    ''' </summary>
    Public Sub Remove(ByRef F As CFood)
        Dim I As Short
        Dim Food As CFood

        For I = 0 To List.Count - 1
            Food = DirectCast(List.Item(I), CFood)
            If Food.FoodId = F.FoodId And Food.FoodCode = F.FoodCode And Food.MealId = F.MealId And Food.MealCode = F.MealCode Then
                List.Remove(Food)
                Call OnListChanged(New ListChangedEventArgs(ListChangedType.ItemDeleted, I))
                Exit Sub
            End If
        Next I

    End Sub

    ''' <summary>
    ''' Index, sort and search requests are accepted and ignored. Find returns 0 and SortDirection
    ''' returns Ascending, because their bodies are empty; SortProperty and AddNew throw
    ''' NotSupportedException.
    ''' </summary>
    Public Sub AddIndex(ByVal [property] As System.ComponentModel.PropertyDescriptor) Implements System.ComponentModel.IBindingList.AddIndex

    End Sub
    Public Function AddNew() As Object Implements System.ComponentModel.IBindingList.AddNew
        Throw New NotSupportedException
    End Function
    Public Sub ApplySort(ByVal [property] As System.ComponentModel.PropertyDescriptor, ByVal direction As System.ComponentModel.ListSortDirection) Implements System.ComponentModel.IBindingList.ApplySort

    End Sub

    Public Function Find(ByVal [property] As System.ComponentModel.PropertyDescriptor, ByVal key As Object) As Integer Implements System.ComponentModel.IBindingList.Find

    End Function

    Public Sub RemoveIndex(ByVal [property] As System.ComponentModel.PropertyDescriptor) Implements System.ComponentModel.IBindingList.RemoveIndex

    End Sub

    Public Sub RemoveSort() Implements System.ComponentModel.IBindingList.RemoveSort

    End Sub

    Public ReadOnly Property SortDirection() As System.ComponentModel.ListSortDirection Implements System.ComponentModel.IBindingList.SortDirection
        Get
        End Get
    End Property

    Public ReadOnly Property SortProperty() As System.ComponentModel.PropertyDescriptor Implements System.ComponentModel.IBindingList.SortProperty
        Get
            Throw New NotSupportedException
        End Get
    End Property

    ''' <summary>
    ''' Returns False because the getter has no body; SupportsSearching, SupportsSorting and
    ''' IsSorted behave the same way.
    ''' </summary>
    Public ReadOnly Property SupportsChangeNotification() As Boolean Implements System.ComponentModel.IBindingList.SupportsChangeNotification
        Get
        End Get
    End Property

    Public ReadOnly Property SupportsSearching() As Boolean Implements System.ComponentModel.IBindingList.SupportsSearching
        Get
        End Get
    End Property

    Public ReadOnly Property SupportsSorting() As Boolean Implements System.ComponentModel.IBindingList.SupportsSorting
        Get
        End Get
    End Property
    ''' <summary>
    ''' At the top level a grid sees only the browsable properties of CFood, such as GRAmount and
    ''' GRUnits, and none of the public fields such as Calories. For nested lists it describes the
    ''' item type of the last accessor.
    ''' </summary>
    Public Function GetItemProperties(ByVal listAccessors() As System.ComponentModel.PropertyDescriptor) As System.ComponentModel.PropertyDescriptorCollection Implements System.ComponentModel.ITypedList.GetItemProperties
        Dim Props As System.ComponentModel.PropertyDescriptorCollection = Nothing

        If listAccessors Is Nothing Then
            Dim attributes(0) As Attribute
            attributes(0) = New System.ComponentModel.BrowsableAttribute(True)
            Props = System.ComponentModel.TypeDescriptor.GetProperties(GetType(CFood), attributes)
            Return Props
        End If
        Return System.Windows.Forms.ListBindingHelper.GetListItemProperties(listAccessors(listAccessors.Length - 1).PropertyType)
    End Function

    Public ReadOnly Property AllowEdit() As Boolean Implements System.ComponentModel.IBindingList.AllowEdit
        Get
            Return Not Me.FoodReadOnly
        End Get
    End Property

    Public ReadOnly Property AllowNew() As Boolean Implements System.ComponentModel.IBindingList.AllowNew
        Get
            Return False
        End Get
    End Property

    Public ReadOnly Property AllowRemove() As Boolean Implements System.ComponentModel.IBindingList.AllowRemove
        Get
            Return Not Me.FoodReadOnly
        End Get
    End Property

    Public Function GetListName(ByVal listAccessors() As System.ComponentModel.PropertyDescriptor) As String Implements System.ComponentModel.ITypedList.GetListName
        Return Nothing
    End Function

    Public ReadOnly Property IsSorted() As Boolean Implements System.ComponentModel.IBindingList.IsSorted
        Get
        End Get
    End Property

    ''' <summary>
    ''' Updates the Food row for this food first and sets the local field only afterwards, so if
    ''' Execute throws, the field stays unchanged.
    ''' </summary>
    Public Sub MakeFavorite(ByVal IsFavorite As Boolean)
        Dim SQL As String

        SQL = "Update Food Set Favorite = " & IIf(IsFavorite, "True", "False") & " where FoodId = "
        SQL = SQL & FoodId.ToString & " and FoodCode = '" & Replace(FoodCode, "'", "''") & "' "

        DC.Execute(SQL)

        Favorite = IsFavorite
    End Sub
    ''' <summary>
    ''' Applies the day to this object and to every child, calling each child late-bound because it
    ''' is held as Object.
    ''' </summary>
    Public Sub ChangeDayNumber(ByVal D As Short)
        Dim I As Short

        DayNumber = D

        For I = 0 To List.Count - 1
            Dim pvt As Object
            pvt = Me.List.Item(I)
            pvt.ChangeDayNumber(D)
        Next
    End Sub

    ''' <summary>
    ''' Copies every field except ShowGrams, which New reads again from the registry, and clones
    ''' each child so that nested recipes are copied in depth.
    ''' </summary>
    Public Function Clone() As Object Implements ICloneable.Clone
        Dim I As Short
        Dim pvt As CFood

        pvt = New CFood

        pvt.FoodId = FoodId
        pvt.FoodCode = FoodCode
        pvt.MealId = MealId
        pvt.MealCode = MealCode
        pvt.Description = Description
        pvt.Common = Common
        pvt.Amount = Amount
        pvt.FoodWeightAmount = FoodWeightAmount
        pvt.WeightDescription = WeightDescription
        pvt.Recipe = Recipe
        pvt.Tip = Tip
        pvt.Serving = Serving
        pvt.ServingUnits = ServingUnits
        pvt.Grams = Grams
        pvt.Calories = Calories
        pvt.CaloriesFlag = CaloriesFlag
        pvt.Fat = Fat
        pvt.FatFlag = FatFlag
        pvt.Carbs = Carbs
        pvt.CarbsFlag = CarbsFlag
        pvt.Protein = Protein
        pvt.ProteinFlag = ProteinFlag
        pvt.SatFat = SatFat
        pvt.SatFatFlag = SatFatFlag
        pvt.Cholesterol = Cholesterol
        pvt.CholesterolFlag = CholesterolFlag
        pvt.Fiber = Fiber
        pvt.FiberFlag = FiberFlag
        pvt.Sodium = Sodium
        pvt.SodiumFlag = SodiumFlag
        pvt.Sugars = Sugars
        pvt.SugarsFlag = SugarsFlag
        pvt.Iron = Iron
        pvt.IronFlag = IronFlag
        pvt.VitaminA = VitaminA
        pvt.VitaminAFlag = VitaminAFlag
        pvt.Zinc = Zinc
        pvt.ZincFlag = ZincFlag
        pvt.Calcium = Calcium
        pvt.CalciumFlag = CalciumFlag
        pvt.Selenium = Selenium
        pvt.SeleniumFlag = SeleniumFlag
        pvt.Magnesium = Magnesium
        pvt.MagnesiumFlag = MagnesiumFlag
        pvt.Potassium = Potassium
        pvt.PotassiumFlag = PotassiumFlag
        pvt.IsRecipe = IsRecipe
        pvt.DayNumber = DayNumber
        pvt.PlanId = PlanId
        pvt.PlanCode = PlanCode
        pvt.ClientId = ClientId
        pvt.MealTimeCode = MealTimeCode
        pvt.FoodReadOnly = FoodReadOnly
        pvt.MealAmount = MealAmount
        pvt.OriginalAmount = OriginalAmount
        pvt.WeightId = WeightId
        pvt.Favorite = Favorite

        For I = 0 To List.Count - 1
            pvt.List.Add(Me.List(I).clone)
        Next

        Return pvt

    End Function

    Public Function GetAlternatives() As CFood
        Dim R As CADORecordset
        Dim R2 As CADORecordset
        Dim SQL As String
        Dim DoneFlag As Boolean = False
        Dim I As Short
        Dim Groups(5) As String
        Dim J As Short
        Dim Food As CFood
        Dim FoodAddFlag As Boolean
        Dim Ratio As Double
        Dim WValue As Double
        Dim CarbsRatio As Double
        Dim Value As Double
        Dim HighRange As Single = 1.2
        Dim LowRange As Single = 0.8
        Dim TooBigFlag As Boolean = False
        Dim TooSmallFlag As Boolean = False
        Dim IncLowFlag As Boolean = False
        Dim DistValue As Double
        Dim FoodCount As Short = 0

        R = New CADORecordset
        R2 = New CADORecordset

        J = 0

        GetAlternatives = New CFood
        
        ' Collects the FoodCode values of the enabled food sources into Groups, with J counting
        ' them; five switches fit the six slots.
        If GetReg("USDA", "True") = "True" Then Groups(J) = "F" : J = J + 1
        If GetReg("Canada", "False") = "True" Then Groups(J) = "C" : J = J + 1
        If GetReg("Australia", "False") = "True" Then Groups(J) = "A" : J = J + 1
        If GetReg("ElteTo", "True") = "True" Then Groups(J) = "E" : J = J + 1
        If GetReg("UserDatabase", "True") = "True" Then Groups(J) = "U" : J = J + 1

        ' A recipe searches from its first ingredient's nutrient rows, so it needs at least one
        ' child. The target for id 203 is 1, for 204 it is Fat / Protein and for the other ids it
        ' is Carbs / Protein. A single food uses its own weighted values.
        If IsRecipe Then
            WValue = 1
            Ratio = Fat / Protein
            CarbsRatio = Carbs / Protein
            SQL = "Select NutId, WeightedValue from FoodNutDef where NutId in "
            SQL = SQL & "(203, 205, 204) and FoodId = "
            SQL += List(0).FoodId.ToString & " and FoodCode = '" & Replace(List(0).FoodCode, "'", "''") & "'"
        Else
            SQL = "Select NutId, WeightedValue from FoodNutDef where NutId in "
            SQL = SQL & "(203, 205, 204) and FoodId = "
            SQL = SQL & FoodId.ToString & " and FoodCode = '" & Replace(FoodCode, "'", "''") & "'"
        End If

        R.Open(SQL, DB)

        Do
            ' When the first weighted value is null, the user may choose to run
            ' FormatWeightedValue, and the method then returns the empty result without searching.
            If IsDBNull(R.Fields(1).Value) Then
                If MsgBox("Alternative foods has not been set up.  If you would like to set them up push Yes.  It will take about 5 minutes to run. Please allow the process to finish.  It will take some time. This can be done on at a later time if you do not have time. Push No to cancel.", MsgBoxStyle.YesNo, Fitness3.Security.Title) = MsgBoxResult.Yes Then
                    FormatWeightedValue()
                    MsgBox("Done setting up Alternative Foods - You will receive a message saying No Alternative Foods, please check again.", MsgBoxStyle.OkOnly, Fitness3.Security.Title)
                End If
                R.Close()
                Exit Function
            End If

            SQL = ""

            ' Builds one SELECT per source, joined by UNION ALL. Each nutrient row adds a subquery
            ' that keeps foods whose weighted value lies between Value × LowRange and Value ×
            ' HighRange; for example, Value 2 with 0.8 and 1.2 gives 1.6 to 2.4. Single foods are
            ' limited to their own group and exclude their own FoodId.
            For I = 0 To J - 1
                SQL = SQL & "Select FoodId, FoodCode, Description from Food where "
                If Not IsRecipe Then
                    SQL = SQL & "GroupId = (Select GroupId from Food where FoodId = " & FoodId.ToString & " and FoodCode = '" & Replace(FoodCode, "'", "''") & "') and "
                End If
                SQL = SQL & "FoodId <> " & FoodId.ToString & " and FoodCode = '" & Groups(I) & "' "
                R.MoveFirst()
                Do Until R.EOF
                    If IsRecipe Then
                        If R.Fields("NutId").value = 203 Then
                            Value = WValue
                        ElseIf R.Fields("NutId").value = 204 Then
                            Value = Ratio
                        Else
                            Value = CarbsRatio
                        End If
                    Else
                        Value = IIf(IsDBNull(R.Fields(1).Value), 0, R.Fields(1).Value)
                    End If
                    SQL = SQL & "and FoodId in (Select FoodId from FoodNutDef where NutId = " & R.Fields("NutId").value.ToString
                    SQL = SQL & " and WeightedValue >= " & Str(Value * LowRange)
                    SQL = SQL & " and WeightedValue <= " & Str(Value * HighRange) & " and FoodCode = '" & Groups(I) & "') "
                    R.MoveNext()
                Loop
                If I <> J - 1 Then SQL = SQL & "UNION ALL "
            Next I
            R.MoveFirst()

            R2.Open(SQL, DB)

            ' Range tuning starts at ±20%. No matches widens it by 0.1 on each side until LowRange
            ' reaches 0.6; more than 50 narrows it by 0.05. Once the range has moved both ways,
            ' TooSmallFlag blocks further changes, and the next pass ends in the last branch.
            If System.Math.Round(CDbl(LowRange), 2) = 1 And R2.RecordCount > 0 Then
                DoneFlag = True
            ElseIf R2.RecordCount = 0 And System.Math.Round(CDbl(LowRange), 2) <> 0.6 And Not TooSmallFlag Then
                HighRange = HighRange + 0.1
                LowRange = LowRange - 0.1

                If TooBigFlag Then
                    TooSmallFlag = True
                End If

                IncLowFlag = True
            ElseIf R2.RecordCount > 50 And Not TooSmallFlag Then
                HighRange = HighRange - 0.05
                LowRange = LowRange + 0.05

                If IncLowFlag Then
                    TooSmallFlag = True
                End If

                TooBigFlag = True
            Else
                DoneFlag = True
            End If

        Loop Until DoneFlag

        ' Takes at most 50 candidates. Each one is added at its default weight, then picked back
        ' up as the last list item.
        Do Until R2.EOF Or FoodCount = 50
            GetAlternatives.AddFood(R2.Fields("FoodId").value, R2.Fields("FoodCode").value)

            Food = DirectCast(GetAlternatives.List.Item(GetAlternatives.List.Count - 1), CFood)

            'get one 1/4 amt < or > cals

            If Food.Calories > Calories Then
                FoodAddFlag = True
            Else
                FoodAddFlag = False
            End If

            ' Steps the candidate by 0.25 GRAmount units (grams in gram mode) toward this object's
            ' calories, stopping on an exact match or when the candidate has no calorie data. Each
            ' step reloads nutrients from the database.
            Do Until Food.Calories = Calories Or Not Food.CaloriesFlag

                If Food.Calories > Calories Then
                    Food.GRAmount = Food.GRAmount - 0.25
                Else
                    Food.GRAmount = Food.GRAmount + 0.25
                End If

                ' After crossing, it keeps whichever neighbouring amount is closer. For a food
                ' giving 30 calories per unit and a target of 100, the steps reach 3.5 (105). The
                ' amount 3.75 (112.5) is farther, and 3.25 (97.5, 2.5 away) is kept. An amount
                ' that reaches 0 is reset to 0.25.
                If FoodAddFlag And Food.Calories < Calories Or (Not FoodAddFlag And Food.Calories > Calories) Then
                    If Food.GRAmount = 0 Then
                        Food.GRAmount = 0.25
                        GoTo NextRecord
                    End If
                    DistValue = System.Math.Round((Math.Abs(Food.Calories - Calories)), 2)
                    Food.GRAmount = Food.GRAmount + 0.25
                    If System.Math.Round((Math.Abs(Food.Calories - Calories)), 2) > DistValue Then
                        Food.GRAmount = Food.GRAmount - 0.25
                        If Food.GRAmount > 0.25 Then
                            Food.GRAmount = Food.GRAmount - 0.25
                            If System.Math.Round((Math.Abs(Food.Calories - Calories)), 2) > DistValue Then
                                Food.GRAmount = Food.GRAmount + 0.25
                            End If
                        End If
                    End If
                    GoTo NextRecord
                End If
            Loop

NextRecord:
            R2.MoveNext()
            FoodCount = FoodCount + 1
        Loop

        R2.Close()
        R.Close()

    End Function

End Class
