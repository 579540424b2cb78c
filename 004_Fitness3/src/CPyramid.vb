''' <summary>
''' Represents one set of a pyramid exercise, holding the planned repetitions and weight next to the
''' actual ones, a set index and a units label. An instance is built by the constructor, copied with
''' Clone and read or edited through the GR properties. Save inserts the planned row into the
''' Pyramids table using the caller's transaction. SaveResults later updates that same row with the
''' actual values, finding it by history key, exercise counter, exercise code, program, set and
''' program order.
''' </summary>
Public Class CPyramid : Implements ICloneable

    Public Repetitions, ActualRepetitions As Short
    Public Weight, ActualWeight As Short
    Public SetVal As Short
    Public Units As String
    Public Overloads Function Clone() As Object Implements ICloneable.Clone
        ' Weight is passed through CStr because the constructor takes weight as text, and CShort
        ' turns it back into the same Short, so the copy has the same values.
        Dim NSet As New CPyramid(Repetitions, ActualRepetitions, CStr(Weight), ActualWeight, SetVal, Units)

        Clone = NSet
    End Function
    Public ReadOnly Property GRSet() As Short
        Get
            ' Adds one to SetVal, so a stored 0 reads as 1, while Save and SaveResults write and
            ' match the unadjusted SetVal.
            GRSet = SetVal + 1
        End Get
    End Property
    Public Property GRRepetitions() As Short
        Get
            GRRepetitions = Repetitions
        End Get
        Set(ByVal Value As Short)
            Repetitions = Value
        End Set
    End Property
    Public Property GRActualReps() As Short
        Get
            GRActualReps = ActualRepetitions
        End Get
        Set(ByVal Value As Short)
            ActualRepetitions = Value
        End Set
    End Property
    Public Property GRWeight() As Short
        Get
            GRWeight = Weight
        End Get
        Set(ByVal Value As Short)
            Weight = Value
        End Set
    End Property
    Public Property GRActualWeight() As Short
        Get
            GRActualWeight = ActualWeight
        End Get
        Set(ByVal Value As Short)
            ActualWeight = Value
        End Set
    End Property
    Public ReadOnly Property GRUnits() As String
        Get
            GRUnits = Units
        End Get
    End Property
    Sub New(ByVal Reps As Short, ByVal ActualReps As Short, ByVal WeightAmt As String, ByVal AWeight As Short, ByVal S As Short, ByVal Unit As String)
        SetVal = S
        Repetitions = Reps
        ActualRepetitions = ActualReps
        ' CShort throws if WeightAmt is not numeric or falls outside the Short range of -32768 to
        ' 32767, and "45" becomes 45.
        Weight = CShort(WeightAmt)
        ActualWeight = AWeight
        Units = Unit
    End Sub
    Public Sub Save(ByVal HistoryKey As Long, ByVal ExerciseCounter As Short, ByVal ExerciseCode As String, ByVal Weight_Code As Short, ByVal Program As String, ByVal POrder As Short, ByRef Tran As System.Data.OleDb.OleDbTransaction)
        Dim SQLString As String

        SQLString = "Insert into Pyramids (History_Key, Exercise_Counter, Exercise_Code, [Set], Repetitions, Weight, "
        SQLString = SQLString & "Weight_Code, Program, ProgramOrder) Values ("
        SQLString = SQLString & HistoryKey.ToString & ", "
        SQLString = SQLString & ExerciseCounter.ToString & ", '"
        ' Doubling single quotes keeps the value inside its quoted SQL literal, so O'Neil is
        ' written as O''Neil.
        SQLString = SQLString & Replace(ExerciseCode, "'", "''") & "', "
        SQLString = SQLString & SetVal.ToString & ", "
        SQLString = SQLString & Repetitions.ToString & ", '"
        SQLString = SQLString & Weight.ToString & "', "
        SQLString = SQLString & Weight_Code.ToString & ", '"
        SQLString = SQLString & Replace(Program, "'", "''") & "', "
        SQLString = SQLString & POrder.ToString & ")"

        DC.Execute(SQLString, Tran)
    End Sub
    Public Sub SaveResults(ByVal HistoryKey As Long, ByVal ExerciseCounter As Short, ByVal ExerciseCode As String, ByVal Program As String, ByVal POrder As Short)
        Dim SQLString As String

        ' Only ARepetitions and AWeight change, and if no row matches all six key values, no row
        ' is updated.
        SQLString = "Update Pyramids Set ARepetitions = " & ActualRepetitions.ToString & ", AWeight = "
        SQLString = SQLString & ActualWeight.ToString & " where History_Key = "
        SQLString = SQLString & HistoryKey.ToString & " and "
        SQLString = SQLString & "Exercise_Counter = " & ExerciseCounter.ToString & " and Exercise_Code = '"
        SQLString = SQLString & Replace(ExerciseCode, "'", "''") & "' and Program = '"
        SQLString = SQLString & Replace(Program, "'", "''") & "' and [Set] = " & SetVal.ToString
        SQLString = SQLString & " and ProgramOrder = " & POrder.ToString

        DC.Execute(SQLString)
    End Sub
End Class
