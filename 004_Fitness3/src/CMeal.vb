' Models one meal within a client's plan day as a data-bindable list of CFood items, and totals
' their nutrient values. The full constructor reads the meal's note from PlanNotes and, unless
' told to stay empty, its food and dish rows from PlanFood. Each edit method (Add, Insert,
' AddFood, AddDish, Remove, RemoveAll, MoveUp, MoveDown) changes the inner List and then calls
' OnListChanged, so bound controls see the edit. Plan id, day number and saving are passed down to
' every item, so the meal and its foods stay keyed alike.
Imports System.ComponentModel

Public Class CMeal
Inherits CollectionBase
Implements IBindingList
Implements ITypedList
Implements ICloneable

    Public MealTimeCode As String ' B, S, L, T, D, U
    Public Description As String
    ''' <summary>
    ''' Plan, client, day and meal-time code together form the key used in every PlanNotes and
    ''' PlanFood query and are copied into each new item.
    ''' </summary>
    Private PlanId As Int64
    Private PlanCode As String
    Private ClientId As Int64
    Private DayNumber As Int16
    ''' <summary>
    ''' Set from the constructor's ROnly argument; no method in this class reads it.
    ''' </summary>
    Private MealReadOnly As Boolean
    ''' <summary>
    ''' Backing field for MealSelected; both constructors start it at False.
    ''' </summary>
    Private Selected As Boolean
    ''' <summary>
    ''' Filled from PlanNotes by the full constructor; the constructors set it to "" so HasNotes can
    ''' read Length.
    ''' </summary>
    Private Notes As String


    ''' <summary>
    ''' Copies every field, then adds each item's own clone result, so the copy's list holds the
    ''' objects returned by clone rather than this meal's items. No ListChanged is raised on the new
    ''' meal.
    ''' </summary>
    Public Function Clone() As Object Implements System.ICloneable.Clone

        Dim M As New CMeal

        M.MealTimeCode = MealTimeCode
        M.Description = Description
        M.PlanId = PlanId
        M.PlanCode = PlanCode
        M.ClientId = ClientId
        M.DayNumber = DayNumber
        M.MealReadOnly = MealReadOnly
        M.Selected = Selected
        M.Notes = Notes
        For I As Int16 = 0 To List.Count - 1
            M.List.Add(List.Item(I).clone)
        Next
        Return M

    End Function

        ''' <summary>
        ''' With no accessors, bound controls get the browsable properties of CFood, so a grid bound
        ''' to a meal shows food columns, not the meal's own properties. With accessors, the columns
        ''' come from the item type of the last accessor's property.
        ''' </summary>
        Public Function GetItemProperties(ByVal listAccessors() As PropertyDescriptor) As PropertyDescriptorCollection Implements ITypedList.GetItemProperties
                Dim propertyDescriptorCollection As PropertyDescriptorCollection = Nothing
                If listAccessors Is Nothing Then
                        propertyDescriptorCollection = TypeDescriptor.GetProperties(GetType(CFood), New Attribute() {New BrowsableAttribute(True)})
                Else
                        propertyDescriptorCollection = ListBindingHelper.GetListItemProperties(listAccessors(listAccessors.Length - 1).PropertyType)
                End If

                Return propertyDescriptorCollection
        End Function

        Public Function GetListName(ByVal listAccessors() As System.ComponentModel.PropertyDescriptor) As String Implements System.ComponentModel.ITypedList.GetListName
                Return Nothing
        End Function

        Public Property MealSelected() As Boolean
                Get
                        Return Selected
                End Get
                Set(ByVal value As Boolean)
                        Selected = value
                End Set
        End Property

        Public ReadOnly Property MealDescription() As String
                Get
                        ' For example, a meal described as "Lunch" holding 3 items gives "Lunch (3
                        ' items)".
                        Return Description & " (" & List.Count.ToString & " items)"
                End Get
        End Property

        Public ReadOnly Property Foods() As System.Collections.IList
                Get
                        ' Returns the inner list itself, so changes made through it skip the
                        ' duplicate checks and raise no ListChanged.
                        Return List
                End Get
        End Property

        Public ReadOnly Property Calories() As Double
                Get
                        ' Each total sums one member of every item through late binding, since O
                        ' is untyped; an empty meal gives 0. The totals below follow the same
                        ' pattern.
                        Dim C As Double = 0
                        For Each O In List
                                C += O.Calories
                        Next
                        Return C
                End Get
        End Property

        Public ReadOnly Property Fat() As Double
                Get
                        Dim F As Double = 0
                        For Each O In List
                                F += O.Fat
                        Next
                        Return F
                End Get
        End Property

        Public ReadOnly Property Carbs() As Double
                Get
                        Dim C As Double = 0
                        For Each O In List
                                C += O.Carbs
                        Next
                        Return C
                End Get
        End Property

        Public ReadOnly Property Protein() As Double
                Get
                        Dim P As Double = 0

                        For Each O In List
                                P += O.Protein
                        Next
                        Return P
                End Get
        End Property

        Public ReadOnly Property SatFat() As Double
                Get
                        Dim P As Double = 0

                        For Each O In List
                                P += O.SatFat
                        Next
                        Return P
                End Get
        End Property

        Public ReadOnly Property Cholesterol() As Double
                Get
                        Dim C As Double = 0

                        For Each O In List
                                C += O.Cholesterol
                        Next
                        Return C
                End Get
        End Property

        Public ReadOnly Property Fiber() As Double
                Get
                        Dim C As Double = 0

                        For Each O In List
                                C += O.Fiber
                        Next
                        Return C
                End Get
        End Property

        Public ReadOnly Property Sodium() As Double
                Get
                        Dim C As Double = 0

                        For Each O In List
                                C += O.Sodium
                        Next
                        Return C
                End Get
        End Property

        Public ReadOnly Property Sugars() As Double
                Get
                        Dim C As Double = 0

                        For Each O In List
                                C += O.Sugars
                        Next
                        Return C
                End Get
        End Property

        Public ReadOnly Property Iron() As Double
                Get
                        Dim C As Double = 0

                        For Each O In List
                                C += O.Iron
                        Next
                        Return C
                End Get
        End Property

        Public ReadOnly Property VitaminA() As Double
                Get
                        Dim C As Double = 0

                        For Each O In List
                                C += O.VitaminA
                        Next
                        Return C
                End Get
        End Property

        Public ReadOnly Property Zinc() As Double
                Get
                        Dim C As Double = 0

                        For Each O In List
                                C += O.Zinc
                        Next
                        Return C
                End Get
        End Property

        Public ReadOnly Property Calcium() As Double
                Get
                        Dim C As Double = 0

                        For Each O In List
                                C += O.Calcium
                        Next
                        Return C
                End Get
        End Property

        Public ReadOnly Property Selenium() As Double
                Get
                        Dim C As Double = 0

                        For Each O In List
                                C += O.Selenium
                        Next
                        Return C
                End Get
        End Property

        Public ReadOnly Property Magnesium() As Double
                Get
                        Dim C As Double = 0

                        For Each O In List
                                C += O.Magnesium
                        Next
                        Return C
                End Get
        End Property

        Public ReadOnly Property Potassium() As Double
                Get
                        Dim C As Double = 0

                        For Each O In List
                                C += O.Potassium
                        Next
                        Return C
                End Get
        End Property

        Public Property GRNotes() As String
                Get
                        Return Notes
                End Get
                Set(ByVal N As String)
                        Notes = N
                End Set
        End Property

        Public Sub New()
                MealReadOnly = False
                Selected = False
                Notes = ""
        End Sub

        ''' <summary>
        ''' Loads a meal for one plan, client, day and meal-time code. Empty = True loads only the
        ''' note and leaves the meal without foods.
        ''' </summary>
        Public Sub New(ByVal PId As Int64, ByVal PCode As String, ByVal CId As Int64, ByVal D As Int16, ByVal MId As String, ByVal ROnly As Boolean, ByVal Empty As Boolean)

                Dim RS As New CADORecordset
                Dim SQL As String

                MealReadOnly = False
                Selected = False
                Notes = ""
                PlanId = PId
                PlanCode = PCode
                ClientId = CId
                DayNumber = D
                MealTimeCode = MId
                MealReadOnly = ROnly
                ' Maps the one-letter meal-time code to a display name; a code outside B, S, L, T,
                ' D and U leaves Description as Nothing.
                Select Case MealTimeCode
                        Case "B"
                                Description = "Breakfast"
                        Case "S"
                                Description = "Morning Snack"
                        Case "L"
                                Description = "Lunch"
                        Case "T"
                                Description = "Afternoon Snack"
                        Case "D"
                                Description = "Dinner"
                        Case "U"
                                Description = "After Dinner Snack"
                End Select
                ' Single quotes in the text values are doubled so they stay inside the SQL string
                ' literals; numeric keys are inserted with ToString.
                SQL = "Select Description from PlanNotes where PlanId = " & PlanId.ToString & " and PlanCode = '" & Replace(PlanCode, "'", "''") & "' and ClientId = " & ClientId.ToString & " and Day = " & DayNumber.ToString
                SQL = SQL & " and MealTimeCode = '" & Replace(MealTimeCode, "'", "''") & "' "
                RS.Open(SQL, DB)
                Try
                        ' Only the first matching PlanNotes row is read; when none exists Notes
                        ' stays "".
                        If Not RS.EOF Then
                                Notes = RS.Fields("Description").value
                        End If
                Finally
                        ' The recordset is closed in Finally so it can be opened again for the
                        ' food query below, even if reading the note fails.
                        RS.Close()
                End Try

                If Not Empty Then

                        SQL = "Select MealId, MealCode, FoodId, FoodCode, Amount, MealAmt, WeightId From PlanFood where "
                        SQL = SQL & "PlanId = " & PlanId.ToString & " and PlanCode = '" & Replace(PlanCode, "'", "''") & "' and ClientId = " & ClientId.ToString & " and Day = " & DayNumber.ToString & " and MealTimeCode = '"
                        SQL = SQL & Replace(MealTimeCode, "'", "''") & "' "
                        RS.Open(SQL, DB)
                        Try
                                Do While Not RS.EOF
                                        ' A FoodId of 0 marks the row as a dish, which is built
                                        ' from MealId and MealCode with the leading True flag; any
                                        ' other FoodId builds a plain food from FoodId and
                                        ' FoodCode. Items added here raise no ListChanged.
                                        If RS.Fields("FoodId").value = 0 Then
                                                List.Add(New CFood(True, RS.Fields("MealId").value, RS.Fields("MealCode").value, PlanId, PlanCode, ClientId, DayNumber, MealTimeCode, False))
                                        Else
                                                List.Add(New CFood(RS.Fields("FoodId").value, RS.Fields("FoodCode").value, PlanId, PlanCode, ClientId, DayNumber, MealTimeCode, False))
                                        End If
                                        RS.MoveNext()
                                Loop
                        Finally
                                RS.Close()
                        End Try

                End If

        End Sub

        ''' <summary>
        ''' Public so code outside the class can also notify bound controls through the ListChanged
        ''' event.
        ''' </summary>
        Public Sub OnListChanged(ByVal ev As ListChangedEventArgs)

                RaiseEvent ListChanged(Me, ev)

        End Sub

        ''' <summary>
        ''' Keeps the items' day numbers in agreement with the meal's, through a late-bound call on
        ''' each item.
        ''' </summary>
        Public Sub ChangeDayNumber(ByVal D As Int16)
                DayNumber = D
                For I As Int16 = 0 To List.Count - 1

                        List.Item(I).ChangeDayNumber(D)

                Next

        End Sub

        ''' <summary>
        ''' Matches on all four keys, FoodId, FoodCode, MealId and MealCode, removes only the first
        ''' match and reports its former index I. Nothing happens when there is no match.
        ''' </summary>
        Public Sub Remove(ByRef F As CFood)
                Dim F1 As CFood
                For I As Int16 = 0 To List.Count - 1
                        F1 = List.Item(I)
                        If F1.FoodId = F.FoodId And F1.FoodCode = F.FoodCode And F1.MealId = F.MealId And F1.MealCode = F.MealCode Then
                                List.Remove(F1)
                                OnListChanged(New ListChangedEventArgs(ListChangedType.ItemDeleted, I))
                                Exit For
                        End If
                Next

        End Sub

        Public Sub RemoveAll()
                ' Removes from the front one item at a time so that an ItemDeleted event at index
                ' 0 is raised for each item.
                Do While List.Count <> 0
                        List.RemoveAt(0)
                        OnListChanged(New ListChangedEventArgs(ListChangedType.ItemDeleted, 0))
                Loop
        End Sub

        ''' <summary>
        ''' Returns False and leaves the list unchanged when an item with the same FoodId and
        ''' FoodCode is already present; MealId and MealCode are not compared here. Otherwise the
        ''' item takes this meal's time code and day and is appended.
        ''' </summary>
        Public Function Add(ByRef F As CFood) As Boolean
                Dim F1 As CFood
                For Each F1 In List
                        If F.FoodId = F1.FoodId And F.FoodCode = F1.FoodCode Then
                                Add = False
                                Exit Function
                        End If
                Next
                F.MealTimeCode = MealTimeCode
                F.DayNumber = DayNumber
                List.Add(F)
                OnListChanged(New ListChangedEventArgs(ListChangedType.ItemAdded, List.Count - 1))
                Add = True
        End Function

        ''' <summary>
        ''' Same duplicate rule and stamping as Add, but places the item at Pos, which must lie
        ''' between 0 and Count.
        ''' </summary>
        Public Function Insert(ByRef F As CFood, ByVal Pos As Int16) As Boolean
                Dim F1 As CFood
                For Each F1 In List
                        If F.FoodId = F1.FoodId And F.FoodCode = F1.FoodCode Then
                                Insert = False
                                Exit Function
                        End If
                Next
                F.MealTimeCode = MealTimeCode
                F.DayNumber = DayNumber
                List.Insert(Pos, F)
                OnListChanged(New ListChangedEventArgs(ListChangedType.ItemAdded, Pos))
                Insert = True
        End Function

        ''' <summary>
        ''' Adds a clone of each of M's items through Add, so items already present are skipped.
        ''' Returns True if at least one item was added; if none was, the result keeps Boolean's
        ''' default, False.
        ''' </summary>
        Public Function Add(ByRef M As CMeal) As Boolean
                For I As Int16 = 0 To M.List.Count - 1
                        If Me.Add(M.List.Item(I).clone) Then
                                Add = True
                        End If
                Next

        End Function

        ''' <summary>
        ''' Builds a new food item from this meal's keys unless one with the same FoodId and
        ''' FoodCode is present, in which case it returns False.
        ''' </summary>
        Public Function AddFood(ByVal FId As Int64, ByVal FCode As String) As Boolean
                Dim F1 As CFood
                For Each F As CFood In List
                        If FId = F.FoodId And FCode = F.FoodCode Then
                                AddFood = False
                                Exit Function
                        End If
                Next
                F1 = New CFood(PlanId, PlanCode, ClientId, DayNumber, MealTimeCode, FId, FCode)
                List.Add(F1)
                OnListChanged(New ListChangedEventArgs(ListChangedType.ItemAdded, List.Count - 1))
                AddFood = True
        End Function

        ''' <summary>
        ''' Dish counterpart of AddFood: duplicates are judged by MealId and MealCode, and the code
        ''' is passed before the id when building the CFood.
        ''' </summary>
        Public Function AddDish(ByVal MId As Int64, ByVal MCode As String) As Boolean

                Dim F1 As CFood
                For Each F As CFood In List
                        If MId = F.MealId And MCode = F.MealCode Then
                                AddDish = False
                                Exit Function
                        End If
                Next
                F1 = New CFood(PlanId, PlanCode, ClientId, DayNumber, MealTimeCode, MCode, MId)
                List.Add(F1)
                OnListChanged(New ListChangedEventArgs(ListChangedType.ItemAdded, List.Count - 1))
                AddDish = True
        End Function

        ''' <summary>
        ''' Moves the matched item one place earlier. For example, an item at index 2 is removed and
        ''' reinserted at 1, raising ItemMoved with new index 1 and old index 2. The item must not
        ''' be first, since inserting at -1 is out of range.
        ''' </summary>
        Public Sub MoveUp(ByRef FCopy As CFood)
                Dim FO As CFood
                For I As Int16 = 0 To List.Count - 1
                        FO = List.Item(I)
                        If FO.FoodId = FCopy.FoodId And FO.FoodCode = FCopy.FoodCode And FO.MealId = FCopy.MealId And FO.MealCode = FCopy.MealCode Then
                                List.RemoveAt(I)
                                List.Insert(I - 1, FO)
                                OnListChanged(New ListChangedEventArgs(ListChangedType.ItemMoved, I - 1, I))
                                Exit For
                        End If
                Next
        End Sub

        ''' <summary>
        ''' Moves the matched item one place later, raising ItemMoved with new index I + 1 and old
        ''' index I. The item must not be last, since after removal the list has one fewer entry and
        ''' I + 1 would then be past its end.
        ''' </summary>
        Public Sub MoveDown(ByRef FCopy As CFood)
                Dim FO As CFood
                For I As Int16 = 0 To List.Count - 1
                        FO = List.Item(I)
                        If FO.FoodId = FCopy.FoodId And FO.FoodCode = FCopy.FoodCode And FO.MealId = FCopy.MealId And FO.MealCode = FCopy.MealCode Then
                                List.RemoveAt(I)
                                List.Insert(I + 1, FO)
                                OnListChanged(New ListChangedEventArgs(ListChangedType.ItemMoved, I + 1, I))
                                Exit For
                        End If
                Next
        End Sub

        ''' <summary>
        ''' Every item receives the same Nuts object and the same D, which defaults to 1.
        ''' </summary>
        Public Sub GetNuts(ByRef Nuts As CNuts, Optional ByVal D As Int16 = 1)

                For Each FO As CFood In List
                        FO.GetNuts(Nuts, D)
                Next

        End Sub

        Public Function HasFood() As Boolean
                If List.Count > 0 Then
                        Return True
                Else
                        Return False
                End If
        End Function

        ''' <summary>
        ''' Writes nothing for the meal itself and does not save Notes; each item saves under the
        ''' caller's transaction, so the caller decides commit or rollback.
        ''' </summary>
        Public Sub SaveTemplate(ByVal PId As Int16, ByRef Trans As OleDb.OleDbTransaction)


                For Each F As CFood In List
                        F.SaveTemplate(PId, Trans)
                Next

        End Sub

        ''' <summary>
        ''' Delegates to each item's Save under the shared transaction; the meal's note is not
        ''' written here.
        ''' </summary>
        Public Sub Save(ByRef Trans As OleDb.OleDbTransaction)

                For Each F As CFood In List
                        F.Save(Trans)
                Next

        End Sub

        ''' <summary>
        ''' Updates the meal's plan id and each item's, so later saves use the same plan key
        ''' throughout.
        ''' </summary>
        Public Sub SetPlanId(ByVal PId As Int64)
                PlanId = PId
                For Each F As CFood In List
                        F.PlanId = PId
                Next
        End Sub


        ''' <summary>
        ''' Returns the position of the first item matching all four keys, or -1 when there is none.
        ''' </summary>
        Public Function GetIndex(ByRef F As CFood) As Int16

                For I As Int16 = 0 To List.Count - 1
                        If F.FoodId = List.Item(I).FoodId And F.FoodCode = List.Item(I).FoodCode And F.MealId = List.Item(I).MealId And F.MealCode = List.Item(I).MealCode Then
                                Return I
                        End If
                Next
                Return -1


        End Function

        Public Sub AddIndex(ByVal [property] As System.ComponentModel.PropertyDescriptor) Implements System.ComponentModel.IBindingList.AddIndex

        End Sub

        ''' <summary>
        ''' Returns the meal itself; no item is created or added.
        ''' </summary>
        Public Function AddNew() As Object Implements System.ComponentModel.IBindingList.AddNew
                Return Me
        End Function

        Public ReadOnly Property AllowEdit() As Boolean Implements System.ComponentModel.IBindingList.AllowEdit
                Get
                        Return True
                End Get
        End Property

        Public ReadOnly Property AllowNew() As Boolean Implements System.ComponentModel.IBindingList.AllowNew
                Get
                        Return True
                End Get
        End Property

        Public ReadOnly Property AllowRemove() As Boolean Implements System.ComponentModel.IBindingList.AllowRemove
                Get
                        Return True
                End Get
        End Property

        Public Sub ApplySort(ByVal [property] As System.ComponentModel.PropertyDescriptor, ByVal direction As System.ComponentModel.ListSortDirection) Implements System.ComponentModel.IBindingList.ApplySort

        End Sub

        Public Function Find(ByVal [property] As System.ComponentModel.PropertyDescriptor, ByVal key As Object) As Integer Implements System.ComponentModel.IBindingList.Find

        End Function

        Public ReadOnly Property IsSorted() As Boolean Implements System.ComponentModel.IBindingList.IsSorted
                Get
                End Get
        End Property

        ''' <summary>
        ''' Raised only through OnListChanged, which every edit method of this class calls.
        ''' </summary>
        Public Event ListChanged(ByVal sender As Object, ByVal e As System.ComponentModel.ListChangedEventArgs) Implements System.ComponentModel.IBindingList.ListChanged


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
                        ' Throws because SupportsSorting returns False and sorting is not
                        ' supported.
                        Throw New System.NotSupportedException
                End Get
        End Property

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
                        Return False
                End Get
        End Property

        ''' <summary>
        ''' Reads Notes.Length, so Notes is expected to be a string, which both constructors ensure
        ''' by setting it to "".
        ''' </summary>
        Public Function HasNotes() As Boolean

                If Notes.Length > 0 Then
                        Return True
                Else
                        Return False
                End If

        End Function

End Class
