' Represents one day of a plan as a bindable list of meals; the full constructor creates six of
' them, one per meal-time code. Nutrient totals are summed from the meal list each time they are
' read: the first eight are rounded to whole numbers and the rest are left unrounded. Plan, client
' and day identity values are copied into each meal at construction, and ChangeDayNumber and
' SetPlanId push them down again so the day and its meals stay in step. Food and dish additions go
' to one meal, chosen by code or by its selected flag. Saving calls each meal in list order within
' the caller's OleDb transaction.
Imports System.Data.OleDb
Imports System.ComponentModel
Imports System.ComponentModel.Design

Public Class CDay
    Inherits CollectionBase
    Implements IBindingList, ICloneable
    Public DayNumber As Short
    Dim PlanId As Long
    Dim PlanCode As String
    Dim ClientId As Long
    ''' <summary>
    ''' Assigned only in the constructor and Clone; it decides AllowEdit and AllowRemove and is
    ''' handed to each meal the constructor creates.
    ''' </summary>
    Dim DayReadOnly As Boolean

    ''' <summary>
    ''' Copies the identity fields, then adds the result of each meal's own clone call rather than
    ''' the meal reference itself, so the copy holds its own meal objects.
    ''' </summary>
    Public Function Clone() As Object Implements ICloneable.Clone
        Dim NewDay As New CDay
        NewDay.DayNumber = DayNumber
        NewDay.PlanId = PlanId
        NewDay.PlanCode = PlanCode
        NewDay.ClientId = ClientId
        NewDay.DayReadOnly = DayReadOnly
        For i As Short = 0 To List.Count - 1
            NewDay.List.Add(List(i).clone)
        Next i
        Return NewDay
    End Function

    ''' <summary>
    ''' CollectionBase.List is the collection object itself, so this cast reaches this class's own
    ''' IBindingList members and callers see the live meals, not a snapshot.
    ''' </summary>
    Public ReadOnly Property Meals() As IBindingList
        Get
            Return Me.List
        End Get
    End Property

    ''' <summary>
    ''' Sums every meal's value, then rounds; Math.Round on a Double uses banker's rounding, so a
    ''' total of 2.5 gives 2 and 3.5 gives 4. An empty day gives 0.
    ''' </summary>
    Public ReadOnly Property Calories() As Double
        Get
            Dim TotalValue As Double = 0
            For Each Row As CMeal In Me.List
                TotalValue += Row.Calories
            Next
            Return Math.Round(TotalValue)
        End Get
    End Property
    ''' <summary>
    ''' Same sum-then-round pattern as Calories.
    ''' </summary>
    Public ReadOnly Property Fat() As Double
        Get
            Dim TotalValue As Double = 0
            For Each Row As CMeal In Me.List
                TotalValue += Row.Fat
            Next
            Return Math.Round(TotalValue)
        End Get
    End Property
    Public ReadOnly Property Carbs() As Double
        Get
            Dim TotalValue As Double = 0D
            For Each Row As CMeal In Me.List
                TotalValue += Row.Carbs
            Next
            Return Math.Round(TotalValue)
        End Get
    End Property
    Public ReadOnly Property Protein() As Double
        Get
            Dim TotalValue As Double = 0D
            For Each Row As CMeal In Me.List
                TotalValue += Row.Protein
            Next
            Return Math.Round(TotalValue)
        End Get
    End Property
    Public ReadOnly Property SatFat() As Double
        Get
            Dim TotalValue As Double = 0D
            For Each Row As CMeal In Me.List
                TotalValue += Row.SatFat
            Next
            Return Math.Round(TotalValue)
        End Get
    End Property
    Public ReadOnly Property Cholesterol() As Double
        Get
            Dim TotalValue As Double = 0
            For Each Row As CMeal In Me.List
                TotalValue += Row.Cholesterol
            Next
            Return Math.Round(TotalValue)
        End Get
    End Property
    Public ReadOnly Property Fiber() As Double
        Get
            Dim TotalValue As Double = 0
            For Each Row As CMeal In Me.List
                TotalValue += Row.Fiber
            Next
            Return Math.Round(TotalValue)
        End Get
    End Property
    Public ReadOnly Property Sodium() As Double
        Get
            Dim TotalValue As Double = 0D
            For Each Row As CMeal In Me.List
                TotalValue += Row.Sodium
            Next
            Return Math.Round(TotalValue)
        End Get
    End Property
    ''' <summary>
    ''' Unlike the totals above, this and the totals below return the raw sum with no rounding, so
    ''' meals of 1.25 and 2.5 give 3.75. Row is typed Object here, so each item is resolved at run
    ''' time by member name.
    ''' </summary>
    Public ReadOnly Property Sugars() As Double
        Get
            Dim TotalValue As Double = 0R
            For Each Row In Me.List
                TotalValue += Row.Sugars
            Next
            Return TotalValue
        End Get
    End Property
    Public ReadOnly Property Iron() As Double
        Get
            Dim TotalValue As Double = 0R
            For Each Row In Me.List
                TotalValue += Row.Iron
            Next
            Return TotalValue
        End Get
    End Property
    Public ReadOnly Property VitaminA() As Double
        Get
            Dim TotalValue As Double = 0R
            For Each Row In Me.List
                TotalValue += Row.VitaminA
            Next
            Return TotalValue
        End Get
    End Property
    Public ReadOnly Property Zinc() As Double
        Get
            Dim TotalValue As Double = 0R
            For Each Row In Me.List
                TotalValue += Row.Zinc
            Next
            Return TotalValue
        End Get
    End Property
    Public ReadOnly Property Calcium() As Double
        Get
            Dim TotalValue As Double = 0R
            For Each Row In Me.List
                TotalValue += Row.Calcium
            Next
            Return TotalValue
        End Get
    End Property
    Public ReadOnly Property Selenium() As Double
        Get
            Dim TotalValue As Double = 0
            For Each Row In Me.List
                TotalValue += Row.Selenium
            Next
            Return TotalValue
        End Get
    End Property
    Public ReadOnly Property Magnesium() As Double
        Get
            Dim TotalValue As Double = 0
            For Each Row In Me.List
                TotalValue += Row.Magnesium
            Next
            Return TotalValue
        End Get
    End Property
    Public ReadOnly Property Potassium() As Double
        Get
            Dim TotalValue As Double = 0
            For Each Row In Me.List
                TotalValue += Row.Potassium
            Next
            Return TotalValue
        End Get
    End Property
    ''' <summary>
    ''' Creates a day with no meals and default identity values; Clone starts from this before
    ''' copying fields across.
    ''' </summary>
    Sub New()
        MyBase.New()
    End Sub
    ''' <summary>
    ''' Builds six meals in the fixed order B, S, L, T, D, U, each carrying the day's plan, client,
    ''' day number and read-only flag; Empty is passed through unchanged. This order is the order
    ''' every scan below follows.
    ''' </summary>
    Sub New(ByVal PId As Long, ByVal Pcode As String, ByVal CId As Long, ByVal D As Short, ByVal ROnly As Boolean, ByVal Empty As Boolean)
        MyBase.New()
        DayNumber = D
        PlanId = PId
        PlanCode = Pcode
        ClientId = CId
        DayReadOnly = ROnly
        List.Add(New CMeal(PlanId, PlanCode, ClientId, DayNumber, "B", DayReadOnly, Empty))
        List.Add(New CMeal(PlanId, PlanCode, ClientId, DayNumber, "S", DayReadOnly, Empty))
        List.Add(New CMeal(PlanId, PlanCode, ClientId, DayNumber, "L", DayReadOnly, Empty))
        List.Add(New CMeal(PlanId, PlanCode, ClientId, DayNumber, "T", DayReadOnly, Empty))
        List.Add(New CMeal(PlanId, PlanCode, ClientId, DayNumber, "D", DayReadOnly, Empty))
        List.Add(New CMeal(PlanId, PlanCode, ClientId, DayNumber, "U", DayReadOnly, Empty))
    End Sub
    ''' <summary>
    ''' Passes the same Nuts accumulator by reference to each meal in turn, with D forwarded
    ''' unchanged (default 1).
    ''' </summary>
    Sub GetNuts(ByRef Nuts As CNuts, Optional ByVal D As Short = 1)
        For Each row As CMeal In List
            row.GetNuts(Nuts, D)
        Next
    End Sub
    Public Function GetIList() As System.Collections.IList
        Return List
    End Function
    ''' <summary>
    ''' Sets the day number on the day and on every meal so lookups by day agree.
    ''' </summary>
    Sub ChangeDayNumber(ByVal D As Short)
        DayNumber = D
        For i As Short = 0 To List.Count - 1
            List.Item(i).ChangeDayNumber(D)
        Next i
    End Sub
    ''' <summary>
    ''' Returns the first meal whose MealTimeCode equals MTimeCode, or Nothing when no meal matches.
    ''' </summary>
    Public Function GetMeal(ByVal MTimeCode As String) As CMeal
        Dim x As CMeal = Nothing
        For Each row As CMeal In List
            x = row
            If x.MealTimeCode = MTimeCode Then
                Return x
            End If
        Next
        Return Nothing
    End Function
    ''' <summary>
    ''' With an empty MTimeCode the target is the first meal flagged selected. If none is flagged,
    ''' the loop leaves Meal on the last meal, whose flag is False, so the method returns False and
    ''' adds nothing. With a code, GetMeal finds the meal and that meal's AddFood result is
    ''' returned.
    ''' </summary>
    Public Function AddFood(ByVal FId As Long, ByVal FCode As String, Optional ByVal MTimeCode As String = "") As Boolean
        Dim Meal As CMeal = Nothing
        Select Case MTimeCode
            Case ""
                For Each Meal In List
                    If Meal.MealSelected Then
                        Exit For
                    End If
                Next
                If Meal.MealSelected = False Then
                    Return False
                End If
            Case Else
                Meal = GetMeal(MTimeCode)
        End Select
        Return Meal.AddFood(FId, FCode)
    End Function
    ''' <summary>
    ''' Picks the target meal exactly as AddFood does, then returns the meal's own AddDish result.
    ''' </summary>
    Public Function AddDish(ByVal MId As Long, ByVal MCode As String, Optional ByVal MTimeCode As String = "") As Boolean
        Dim Meal As CMeal = Nothing
        Select Case MTimeCode
            Case ""
                For Each Meal In List
                    If Meal.MealSelected Then
                        Exit For
                    End If
                Next
                If Meal.MealSelected = False Then
                    Return False
                End If
            Case Else
                Meal = GetMeal(MTimeCode)
        End Select
        Return Meal.AddDish(MId, MCode)
    End Function

    ''' <summary>
    ''' Raises ListChanged for bound controls; nothing in this class calls it, so change notices
    ''' arrive only when a caller invokes this.
    ''' </summary>
    Public Sub OnListChanged(ByVal ev As ListChangedEventArgs)
        RaiseEvent ListChanged(Me, ev)
    End Sub
    ''' <summary>
    ''' Returns the first selected meal in list order, or Nothing if no meal is flagged.
    ''' </summary>
    Function GetSelectedMeal() As CMeal
        Dim Meal As CMeal
        For Each Meal In List
            If Meal.MealSelected Then
                Return Meal
            End If
        Next
        Return Nothing
    End Function

    ''' <summary>
    ''' Flags every meal whose code matches and clears the rest, so with the constructor's six
    ''' distinct codes at most one meal stays selected; an unknown code clears all of them.
    ''' </summary>
    Public Sub SetSelectedMeal(ByVal MTimeCode As String)
        For Each Meal As CMeal In List
            If Meal.MealTimeCode = MTimeCode Then
                Meal.MealSelected = True
            Else
                Meal.MealSelected = False
            End If
        Next
    End Sub
    ''' <summary>
    ''' Stops at the first meal that reports food; an empty day returns False.
    ''' </summary>
    Public Function HasFood() As Boolean
        For Each Row As CMeal In List
            If Row.HasFood Then
                Return True
            End If
        Next
        Return False
    End Function

    ''' <summary>
    ''' Saves each meal as a template under PId in the caller's transaction; PId is Short here while
    ''' the day holds its plan id as Long.
    ''' </summary>
    Public Sub SaveTemplate(ByVal PId As Short, ByRef Trans As OleDbTransaction)
        For Each Meal As CMeal In List
            Meal.SaveTemplate(PId, Trans)
        Next
    End Sub

    ''' <summary>
    ''' Saves meals in list order on the caller's transaction; commit or rollback is left to the
    ''' caller, so meals saved before a failure depend on that transaction's outcome.
    ''' </summary>
    Public Sub Save(ByRef Trans As OleDbTransaction)
        For Each Meal As CMeal In List
            Meal.Save(Trans)
        Next
    End Sub

    ''' <summary>
    ''' Keeps the day's PlanId and every meal's plan id equal.
    ''' </summary>
    Sub SetPlanId(ByVal PId As Long)
        PlanId = PId
        For Each Meal As CMeal In List
            Meal.SetPlanId(PId)
        Next
    End Sub

    Sub AddIndex(ByVal property1 As PropertyDescriptor) Implements System.ComponentModel.IBindingList.AddIndex
    End Sub

    ''' <summary>
    ''' Adding rows through binding is refused, in line with AllowNew returning False.
    ''' </summary>
    Function AddNew() As Object Implements System.ComponentModel.IBindingList.AddNew
        Throw New NotSupportedException
    End Function

    ''' <summary>
    ''' Edit and remove permissions follow the one read-only flag set at construction. Adding is never allowed.
    ''' </summary>
    ReadOnly Property AllowEdit() As Boolean Implements System.ComponentModel.IBindingList.AllowEdit
        Get
            Return DayReadOnly = False
        End Get
    End Property
    Public ReadOnly Property AllowNew() As Boolean Implements System.ComponentModel.IBindingList.AllowNew
        Get
            Return False
        End Get
    End Property

    Public ReadOnly Property AllowRemove() As Boolean Implements System.ComponentModel.IBindingList.AllowRemove
        Get
            Return DayReadOnly = False
        End Get
    End Property
    Sub ApplySort(ByVal Property1 As System.ComponentModel.PropertyDescriptor, ByVal Direction As System.ComponentModel.ListSortDirection) Implements System.ComponentModel.IBindingList.ApplySort
    End Sub

    ''' <summary>
    ''' Nothing is assigned, so this returns 0 for any key.
    ''' </summary>
    Function Find(ByVal Key1 As System.ComponentModel.PropertyDescriptor, ByVal Key2 As Object) As Integer Implements System.ComponentModel.IBindingList.Find
    End Function

    ReadOnly Property IsSorted() As Boolean Implements System.ComponentModel.IBindingList.IsSorted
        Get
            IsSorted = False
        End Get
    End Property

    Public Event ListChanged(ByVal sender As Object, ByVal e As ComponentModel.ListChangedEventArgs) Implements IBindingList.ListChanged

    Sub RemoveIndex(ByVal Property1 As System.ComponentModel.PropertyDescriptor) Implements System.ComponentModel.IBindingList.RemoveIndex

    End Sub

    Sub RemoveSort() Implements System.ComponentModel.IBindingList.RemoveSort
    End Sub

    ''' <summary>
    ''' Nothing is assigned, so this returns the enum default, Ascending.
    ''' </summary>
    ReadOnly Property SortDirection() As System.ComponentModel.ListSortDirection Implements System.ComponentModel.IBindingList.SortDirection
        Get

        End Get
    End Property

    ReadOnly Property SortProperty() As System.ComponentModel.PropertyDescriptor Implements System.ComponentModel.IBindingList.SortProperty
        Get
            Throw New NotSupportedException
        End Get
    End Property

    ''' <summary>
    ''' An empty getter returns the Boolean default, so this and the next two properties report
    ''' False.
    ''' </summary>
    ReadOnly Property SupportsChangeNotification() As Boolean Implements System.ComponentModel.IBindingList.SupportsChangeNotification
        Get

        End Get
    End Property
    ReadOnly Property SupportsSearching() As Boolean Implements System.ComponentModel.IBindingList.SupportsSearching
        Get

        End Get
    End Property

    ReadOnly Property SupportsSorting() As Boolean Implements System.ComponentModel.IBindingList.SupportsSorting
        Get

        End Get
    End Property

End Class
