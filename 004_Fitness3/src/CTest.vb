Option Strict Off
Option Explicit On
''' <summary>
''' One test: its definition (a Tests row) and, when a client is given, one of the client's results
''' (a ClientTests row). Without a client (ClientId 0) it stands for the definition alone, which
''' FmEditTest edits and Save writes back. Members are properties so a list of tests can be bound.
''' </summary>
Public Class CTest

    ' Definition (Tests). The property names are the column names, so loading and saving go by name.
    Public Property TestId As Short
    Public Property TestCode As String = ""
    Public Property Description As String = ""
    Public Property SubDescription As String = ""
    Public Property Description2 As String = ""
    Public Property PlusDescription As String = ""
    Public Property NegDescription As String = ""
    Public Property HelpText As String = ""
    Public Property Source As String = ""
    Public Property CalculatorId As Integer
    Public Property UnitId As Short
    Public Property CategoryId As Short
    Public Property TestDirectionUp As Boolean
    ''' <summary>The ListCode 2 description of UnitId, and that unit's list of alternative units (0 = none).</summary>
    Public Property UnitDescription As String = ""
    Public Property SubList As Short

    ' Result (ClientTests). Key -1 is a result not saved yet (as in FmAddWeight); TestUnitsCode -1
    ' is the default unit.
    Public Property ClientId As Long
    Public Property Key As Integer = -1
    Public Property CreateDate As Date = Now
    Public Property Value As Double
    Public Property Value2 As Double?
    Public Property Goal As Double?
    Public Property Goal2 As Double?
    Public Property TestUnitsCode As Short = -1
    Public Property Notes As String = ""

    ' Calculator inputs (FmCalculator.GetFValues): the values, the second halves of "a/b" entries and
    ' the unit codes. A field the calculator does not use stays empty.
    Public Property F0 As Double?
    Public Property F1 As Double?
    Public Property F2 As Double?
    Public Property F3 As Double?
    Public Property F4 As Double?
    Public Property F5 As Double?
    Public Property F6 As Double?
    Public Property F7 As Double?
    Public Property F8 As Double?
    Public Property F9 As Double?
    Public Property F10 As Double?
    Public Property F11 As Double?
    Public Property F12 As Double?
    Public Property F13 As Double?
    Public Property F14 As Double?
    Public Property F15 As Double?
    Public Property F16 As Double?
    Public Property F17 As Double?
    Public Property F18 As Double?
    Public Property F19 As Double?
    Public Property F20 As Double?
    Public Property FSub0 As Double?
    Public Property FSub1 As Double?
    Public Property F0Code As Short?
    Public Property F1Code As Short?
    Public Property F2Code As Short?
    Public Property F3Code As Short?
    Public Property F4Code As Short?
    Public Property F5Code As Short?
    Public Property F6Code As Short?
    Public Property F7Code As Short?
    Public Property F8Code As Short?
    Public Property F9Code As Short?
    Public Property F10Code As Short?
    Public Property F11Code As Short?
    Public Property F12Code As Short?
    Public Property F13Code As Short?
    Public Property F14Code As Short?
    Public Property F15Code As Short?
    Public Property F16Code As Short?
    Public Property F17Code As Short?
    Public Property F18Code As Short?
    Public Property F19Code As Short?
    Public Property F20Code As Short?

    Private Shared ReadOnly DefinitionColumns() As String = {"Description", "SubDescription", "Description2", "PlusDescription", _
        "NegDescription", "HelpText", "Source", "CalculatorId", "UnitId", "CategoryId", "TestDirectionUp"}

    ''' <summary>
    ''' CreateDate to Notes, then F0-F20, FSub0, FSub1 and F0Code-F20Code.
    ''' </summary>
    Private Shared Function ResultColumns() As List(Of String)
        Dim L As New List(Of String)({"CreateDate", "Value", "Value2", "Goal", "Goal2", "TestDirectionUp", "TestUnitsCode", "Notes"})
        Dim N As Short
        For N = 0 To 20 : L.Add("F" & N) : Next
        L.Add("FSub0") : L.Add("FSub1")
        For N = 0 To 20 : L.Add("F" & N & "Code") : Next
        Return L
    End Function

    ''' <summary>
    ''' A new test definition; Save gives it its id.
    ''' </summary>
    Public Sub New()
    End Sub

    Public Sub New(ByVal TestId As Short, ByVal TestCode As String)
        Me.TestId = TestId
        Me.TestCode = TestCode
        GetDefinition()
    End Sub

    ''' <summary>
    ''' A new result for the client, dated now, with the goal and units of the client's latest result
    ''' of this test.
    ''' </summary>
    Public Sub New(ByVal TestId As Short, ByVal TestCode As String, ByVal ClientId As Long)
        Me.New(TestId, TestCode)
        Me.ClientId = ClientId
        If ClientId = 0 Then Exit Sub
        Dim T As DataTable = DBTable("Select Goal, Goal2, TestUnitsCode from ClientTests where ClientId = ? and TestId = ? and TestCode = ? order by CreateDate desc, [Key] desc", ClientId, TestId, TestCode)
        If T.Rows.Count > 0 Then
            SetColumn("Goal", T.Rows(0)("Goal"))
            SetColumn("Goal2", T.Rows(0)("Goal2"))
            SetColumn("TestUnitsCode", T.Rows(0)("TestUnitsCode"))
        End If
    End Sub

    ''' <summary>
    ''' The client's saved result with this Key.
    ''' </summary>
    Public Sub New(ByVal TestId As Short, ByVal TestCode As String, ByVal ClientId As Long, ByVal Key As Integer)
        Me.New(TestId, TestCode)
        Me.ClientId = ClientId
        Me.Key = Key
        Dim T As DataTable = DBTable("Select * from ClientTests where ClientId = ? and TestId = ? and TestCode = ? and [Key] = ?", ClientId, TestId, TestCode, Key)
        If T.Rows.Count = 0 Then Exit Sub
        For Each C As String In ResultColumns()
            SetColumn(C, T.Rows(0)(C))
        Next
    End Sub

    Private Sub GetDefinition()
        Dim T As DataTable = DBTable("Select * from Tests where TestId = ? and TestCode = ?", TestId, TestCode)
        If T.Rows.Count = 0 Then Exit Sub
        For Each C As String In DefinitionColumns
            SetColumn(C, T.Rows(0)(C))
        Next
        T = DBTable("Select Description, SubList from ListCode where ListCode = 2 and Code = ?", UnitId)
        If T.Rows.Count > 0 Then
            SetColumn("UnitDescription", T.Rows(0)("Description"))
            SetColumn("SubList", T.Rows(0)("SubList"))
        End If
    End Sub

    ''' <summary>
    ''' Sets the property named C from a column value; a null leaves a text empty and a number unset.
    ''' </summary>
    Private Sub SetColumn(ByVal C As String, ByVal V As Object)
        Dim P As Reflection.PropertyInfo = GetType(CTest).GetProperty(C)
        Dim T As Type = If(Nullable.GetUnderlyingType(P.PropertyType), P.PropertyType)
        If IsDBNull(V) Then
            If T Is GetType(String) Then P.SetValue(Me, "", Nothing) Else If T IsNot P.PropertyType Then P.SetValue(Me, Nothing, Nothing)
        Else
            P.SetValue(Me, Convert.ChangeType(V, T), Nothing)
        End If
    End Sub

    Private Function ColumnValues(ByVal Columns As IEnumerable(Of String)) As List(Of Object)
        ColumnValues = New List(Of Object)
        For Each C As String In Columns
            ColumnValues.Add(GetType(CTest).GetProperty(C).GetValue(Me, Nothing))
        Next
    End Function

    Public Function HasNorms() As Boolean
        Return DBTable("Select TestId from TestNorms where TestId = ? and TestCode = ?", TestId, TestCode).Rows.Count > 0
    End Function

    ''' <summary>
    ''' With a client, writes the result (a new one gets the client's next Key for the test, from 0);
    ''' without one, writes the definition. A new definition goes under code "E" on a master copy
    ''' (registry Master, as FMTestList's copy does) and "U" otherwise, with the next TestId of that
    ''' code.
    ''' </summary>
    Public Sub Save()
        Dim Cols As List(Of String), Vals As List(Of Object), T As DataTable

        If ClientId <> 0 Then
            Cols = ResultColumns()
            Vals = ColumnValues(Cols)
            If Key < 0 Then
                T = DBTable("Select Max([Key]) from ClientTests where ClientId = ? and TestId = ? and TestCode = ?", ClientId, TestId, TestCode)
                Key = If(IsDBNull(T.Rows(0)(0)), 0, T.Rows(0)(0) + 1)
                Cols.InsertRange(0, {"ClientId", "TestId", "TestCode", "Key"})
                Vals.InsertRange(0, {ClientId, TestId, TestCode, Key})
                DBExecute("Insert into ClientTests ([" & String.Join("], [", Cols) & "]) Values (" & String.Join(", ", Cols.ConvertAll(Function(C) "?")) & ")", Vals.ToArray)
            Else
                Vals.AddRange({ClientId, TestId, TestCode, Key})
                DBExecute("Update ClientTests set [" & String.Join("] = ?, [", Cols) & "] = ? where ClientId = ? and TestId = ? and TestCode = ? and [Key] = ?", Vals.ToArray)
            End If
            Exit Sub
        End If

        Cols = New List(Of String)(DefinitionColumns)
        Vals = ColumnValues(Cols)
        If TestId = 0 Then
            TestCode = If(GetReg("Master", "False") = "True", "E", "U")
            T = DBTable("Select Max(TestId) from Tests where TestCode = ?", TestCode)
            TestId = If(IsDBNull(T.Rows(0)(0)), 1, T.Rows(0)(0) + 1)
            Cols.InsertRange(0, {"TestId", "TestCode", "CreateDate", "Deleted", "Module"})
            Vals.InsertRange(0, {TestId, TestCode, Now, False, 0})
            DBExecute("Insert into Tests ([" & String.Join("], [", Cols) & "]) Values (" & String.Join(", ", Cols.ConvertAll(Function(C) "?")) & ")", Vals.ToArray)
        Else
            Vals.AddRange({TestId, TestCode})
            DBExecute("Update Tests set [" & String.Join("] = ?, [", Cols) & "] = ? where TestId = ? and TestCode = ?", Vals.ToArray)
        End If
    End Sub

End Class
