Option Strict Off
Option Explicit On
''' <summary>
''' The pyramid sets of one exercise in set order (table Pyramids). A grid bound to the list edits the
''' sets in place through CPyramid's GR properties (FmPyramids).
''' </summary>
Public Class CPyramids
    Inherits CollectionBase
    Implements ICloneable

    ''' <summary>
    ''' ProgramOrder of the exercise's History_Detail row, which the Pyramids rows carry as part of
    ''' their key: found by Save, remembered by GetResults for SaveResults.
    ''' </summary>
    Private ProgramOrder As Short

    Public Sub Add(ByVal P As CPyramid)
        List.Add(P)
    End Sub

    Default Public ReadOnly Property Item(ByVal Index As Integer) As CPyramid
        Get
            Return List.Item(Index)
        End Get
    End Property

    ''' <summary>
    ''' A copy with copies of the sets, so a dialog can edit it and drop the edits on Cancel.
    ''' </summary>
    Public Function Clone() As Object Implements ICloneable.Clone
        Dim C As New CPyramids
        For Each P As CPyramid In List
            C.Add(P.Clone())
        Next
        C.ProgramOrder = ProgramOrder
        Return C
    End Function

    ''' <summary>
    ''' Writes every set with the exercise's History_Detail row, which CExercise.Save has just
    ''' inserted in the same transaction; that row gives the ProgramOrder.
    ''' </summary>
    Public Sub Save(ByVal HistoryKey As Long, ByVal ExerciseCounter As Short, ByVal ExerciseCode As String, ByVal Weight_Code As Short, ByVal Program As String, ByRef Tran As OleDb.OleDbTransaction)
        Dim Cmd As New OleDb.OleDbCommand("Select Max(ProgramOrder) from History_Detail where History_Key = ? and Program = ? and Exercise_Counter = ? and Exercise_Code = ?", DB, Tran)
        Cmd.Parameters.AddWithValue("?", HistoryKey)
        Cmd.Parameters.AddWithValue("?", Program)
        Cmd.Parameters.AddWithValue("?", ExerciseCounter)
        Cmd.Parameters.AddWithValue("?", ExerciseCode)
        Dim O As Object = Cmd.ExecuteScalar()
        ProgramOrder = If(O Is Nothing OrElse IsDBNull(O), 0, O)
        For Each P As CPyramid In List
            P.Save(HistoryKey, ExerciseCounter, ExerciseCode, Weight_Code, Program, ProgramOrder, Tran)
        Next
    End Sub

    ''' <summary>
    ''' Loads the sets saved for the exercise (of its first place in the program section when it
    ''' stands there twice). A set with no result yet takes the prescribed repetitions and weight as
    ''' its actual ones.
    ''' </summary>
    Public Sub GetResults(ByVal HistoryKey As Long, ByVal ExerciseCounter As Short, ByVal ExerciseCode As String, ByVal Program As String)
        Dim T As DataTable, R As DataRow, Units As String, W As String
        Clear()
        T = DBTable("Select [Set], Repetitions, Weight, Weight_Code, ARepetitions, AWeight, ProgramOrder from Pyramids where History_Key = ? and Exercise_Counter = ? and Exercise_Code = ? and Program = ? order by ProgramOrder, [Set]", HistoryKey, ExerciseCounter, ExerciseCode, Program)
        If T.Rows.Count = 0 Then Exit Sub
        ProgramOrder = If(IsDBNull(T.Rows(0)("ProgramOrder")), 0, T.Rows(0)("ProgramOrder"))
        For Each R In T.Rows
            If (If(IsDBNull(R("ProgramOrder")), 0, R("ProgramOrder"))) <> ProgramOrder Then Continue For
            Units = ""
            For Each U As DataRow In DsWeight.DataTable.Select("Code = " & Val(R("Weight_Code") & "").ToString)
                Units = U("Description") & ""
            Next
            W = R("Weight") & ""
            If Not IsNumeric(W) Then W = "0"
            List.Add(New CPyramid(Val(R("Repetitions") & ""), If(IsDBNull(R("ARepetitions")), Val(R("Repetitions") & ""), R("ARepetitions")), W, If(IsDBNull(R("AWeight")), CShort(W), R("AWeight")), R("Set"), Units))
        Next
    End Sub

    ''' <summary>
    ''' Writes the actual repetitions and weight of every set loaded by GetResults.
    ''' </summary>
    Public Sub SaveResults(ByVal HistoryKey As Long, ByVal ExerciseCounter As Short, ByVal ExerciseCode As String, ByVal Program As String)
        For Each P As CPyramid In List
            P.SaveResults(HistoryKey, ExerciseCounter, ExerciseCode, Program, ProgramOrder)
        Next
    End Sub

End Class
