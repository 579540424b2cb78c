''' <summary>
''' Groups a client's exercises into up to three CExercisePrograms collections, chosen by program
''' code "U", "M" or any other code (kept under "D"), and routes every add, remove, move, lookup and
''' save to the matching group. The groups sit in the inherited List in U, M, D order, so a bound
''' grid and the flattened index used by GetExercise both follow that order. A group is created on
''' its first Add and dropped when Remove empties it. CommonFlag is shared, because each group is
''' built with the current value and later changes are pushed to the groups that exist. Save writes
''' one History row, then each group's rows under the same transaction.
''' </summary>
Public Class CExercises
    Inherits CollectionBase
    Public PU As CExercisePrograms = Nothing
    Public PM As CExercisePrograms = Nothing
    Public PD As CExercisePrograms = Nothing
    Private CFlag As Boolean = False
    ''' <summary>
    ''' The setter updates the existing groups before storing the value. Add passes CFlag to each
    ''' new group, so groups created later also start with the current setting.
    ''' </summary>
    Public Property CommonFlag() As Boolean
        Get
            Return CFlag
        End Get
        Set(ByVal Value As Boolean)
            If PU IsNot Nothing Then PU.CommonFlag = Value
            If PM IsNot Nothing Then PM.CommonFlag = Value
            If PD IsNot Nothing Then PD.CommonFlag = Value
            CFlag = Value
        End Set
    End Property

    ''' <summary>
    ''' Any Program other than "U" or "M" goes to the "D" group. The insert positions keep List
    ''' ordered U, M, D whatever order the groups appear in. For example, adding D, then M, then U
    ''' gives [D], then [M, D] (M at 0 because PU is Nothing), then [U, M, D].
    ''' </summary>
    Sub Add(ByVal ExerciseCounter As Int16, ByVal ExerciseCode As String, ByVal Program As String, ByVal ClientId As Int64)
        If Program = "U" Then
            If PU Is Nothing Then
                PU = New CExercisePrograms("U", CFlag)
                List.Insert(0, PU)
            End If
            PU.Add(ExerciseCounter, ExerciseCode, Program, ClientId)
        ElseIf Program = "M" Then
            If PM Is Nothing Then
                PM = New CExercisePrograms("M", CFlag)
                If PU Is Nothing Then
                    List.Insert(0, PM)
                Else
                    List.Insert(1, PM)
                End If
            End If
            PM.Add(ExerciseCounter, ExerciseCode, Program, ClientId)
        Else
            If PD Is Nothing Then
                PD = New CExercisePrograms("D", CFlag)
                ' Inserting at List.Count appends, so the D group always follows any U or M group.
                List.Insert(List.Count, PD)
            End If
            PD.Add(ExerciseCounter, ExerciseCode, Program, ClientId)
        End If
    End Sub

    ''' <summary>
    ''' When a group becomes empty it is taken out of List and its field is cleared, so a later Add
    ''' rebuilds it and puts it back in its ordered slot.
    ''' </summary>
    Sub Remove(ByVal ExerciseCounter As Int16, ByVal ExerciseCode As String, ByVal Program As String)

        If Program = "U" Then
            PU.Remove(ExerciseCounter, ExerciseCode, Program)
            If PU.Count = 0 Then
                List.Remove(PU)
                PU = Nothing
            End If
        ElseIf Program = "M" Then
            PM.Remove(ExerciseCounter, ExerciseCode, Program)
            If PM.Count = 0 Then
                List.Remove(PM)
                PM = Nothing
            End If
        Else
            PD.Remove(ExerciseCounter, ExerciseCode, Program)
            If PD.Count = 0 Then
                List.Remove(PD)
                PD = Nothing
            End If
        End If
    End Sub

    ''' <summary>
    ''' Passes the move to the group for the program code. The reordering happens only inside that
    ''' group's exercises.
    ''' </summary>
    Sub MoveUp(ByVal ExerciseCounter As Int16, ByVal ExerciseCode As String, ByVal Program As String)
        If Program = "U" Then
            PU.MoveUp(ExerciseCounter, ExerciseCode)
        ElseIf Program = "M" Then
            PM.MoveUp(ExerciseCounter, ExerciseCode)
        Else
            PD.MoveUp(ExerciseCounter, ExerciseCode)
        End If
    End Sub

    Sub MoveDown(ByVal ExerciseCounter As Int16, ByVal ExerciseCode As String, ByVal Program As String)
        If Program = "U" Then
            PU.MoveDown(ExerciseCounter, ExerciseCode)
        ElseIf Program = "M" Then
            PM.MoveDown(ExerciseCounter, ExerciseCode)
        Else
            PD.MoveDown(ExerciseCounter, ExerciseCode)
        End If
    End Sub

    ''' <summary>
    ''' Calls Vary on each group that exists. Missing groups are skipped.
    ''' </summary>
    Sub Vary()

        If PU IsNot Nothing Then PU.Vary()
        If PM IsNot Nothing Then PM.Vary()
        If PD IsNot Nothing Then PD.Vary()

    End Sub

    ''' <summary>
    ''' Any code other than "U" or "M" is checked against the D group.
    ''' </summary>
    Function Contains(ByVal ExerciseCounter As Int16, ByVal ExerciseCode As String, ByVal Program As String) As Boolean
        If Program = "U" Then
            Return PU.Contains(ExerciseCounter, ExerciseCode)
        ElseIf Program = "M" Then
            Return PM.Contains(ExerciseCounter, ExerciseCode)
        Else
            Return PD.Contains(ExerciseCounter, ExerciseCode)
        End If
    End Function

    ''' <summary>
    ''' An absent group empties the tree instead of leaving the previous program's nodes on screen.
    ''' The CommonFlag parameter is passed through as given and hides the property of the same name.
    ''' </summary>
    Sub GetList(ByRef TR As Infragistics.Win.UltraWinTree.UltraTree, ByVal Program As String, ByVal CommonFlag As Boolean)
        If Program = "U" Then
            If PU Is Nothing Then
                TR.Nodes.Clear()
            Else
                PU.GetList(TR, CommonFlag)
            End If
        ElseIf Program = "M" Then
            If PM Is Nothing Then
                TR.Nodes.Clear()
            Else
                PM.GetList(TR, CommonFlag)
            End If
        Else
            If PD Is Nothing Then
                TR.Nodes.Clear()
            Else
                PD.GetList(TR, CommonFlag)
            End If
        End If
    End Sub

    ''' <summary>
    ''' The first call binds the grid to List. Later calls reload the rows from the same list so the
    ''' grid shows groups that were added or removed.
    ''' </summary>
    Sub PopulateGR(ByRef GR As Infragistics.Win.UltraWinGrid.UltraGrid)

        Cursor.Current = Cursors.WaitCursor
        If PU Is Nothing And PM Is Nothing And PD Is Nothing Then Exit Sub
        If GR.DataSource Is Nothing Then
            GR.DataSource = List
        Else
            GR.Rows.Refresh(Infragistics.Win.UltraWinGrid.RefreshRow.ReloadData, True)
        End If

        GR.DisplayLayout.Appearance.BackColor = Color.FromArgb(CByte(224), CByte(224), CByte(224))
        ' Band 0 holds one row per group. Its columns come from the group objects' public
        ' properties, so the list and sorting properties below are hidden and only the group rows
        ' show.
        GR.DisplayLayout.Bands(0).HeaderVisible = False
        GR.DisplayLayout.Bands(0).ColHeadersVisible = False
        GR.DisplayLayout.Bands(0).Columns("AllowEdit").Hidden = True
        GR.DisplayLayout.Bands(0).Columns("AllowNew").Hidden = True
        GR.DisplayLayout.Bands(0).Columns("AllowRemove").Hidden = True
        GR.DisplayLayout.Bands(0).Columns("IsSorted").Hidden = True
        GR.DisplayLayout.Bands(0).Columns("SortDirection").Hidden = True
        GR.DisplayLayout.Bands(0).Columns("SortProperty").Hidden = True
        GR.DisplayLayout.Bands(0).Columns("SupportsSearching").Hidden = True
        GR.DisplayLayout.Bands(0).Columns("SupportsChangeNotification").Hidden = True
        GR.DisplayLayout.Bands(0).Columns("SupportsSorting").Hidden = True
        GR.DisplayLayout.Bands(0).Columns("Capacity").Hidden = True
        GR.DisplayLayout.Bands(0).Columns("Count").Hidden = True
        GR.DisplayLayout.Bands(0).Columns("CommonFlag").Hidden = True
        GR.DisplayLayout.Bands(0).Override.RowAppearance.BackColor = Color.FromArgb(CByte(209), CByte(224), CByte(241))
        GR.DisplayLayout.Bands(0).Override.RowAppearance.BackColor2 = Color.FromArgb(CByte(209), CByte(224), CByte(241))
        GR.DisplayLayout.Bands(0).Layout.Rows.ExpandAll(False)

        ' Band 1 holds the exercises of each group. Its columns are set by position (0 to 13), so
        ' changing the property order of the exercise objects would shift these captions and
        ' widths.
        GR.DisplayLayout.Bands(1).HeaderVisible = False
        GR.DisplayLayout.Bands(1).ColHeadersVisible = True
        GR.DisplayLayout.Bands(1).Columns(0).Header.Caption = "Exercise"
        GR.DisplayLayout.Bands(1).Columns(0).MinWidth = 200
        GR.DisplayLayout.Bands(1).Columns(0).Width = 200
        GR.DisplayLayout.Bands(1).Columns(1).Header.Caption = "Sets"
        GR.DisplayLayout.Bands(1).Columns(1).MinWidth = 25
        GR.DisplayLayout.Bands(1).Columns(1).Width = 40
        GR.DisplayLayout.Bands(1).Columns(1).Nullable = Infragistics.Win.UltraWinGrid.Nullable.EmptyString

        GR.DisplayLayout.Bands(1).Columns(2).Header.Caption = "Reps"
        GR.DisplayLayout.Bands(1).Columns(2).MinWidth = 25
        GR.DisplayLayout.Bands(1).Columns(2).Width = 40
        GR.DisplayLayout.Bands(1).Columns(2).Nullable = Infragistics.Win.UltraWinGrid.Nullable.EmptyString

        GR.DisplayLayout.Bands(1).Columns(3).Header.Caption = "Reps Units"
        GR.DisplayLayout.Bands(1).Columns(3).MinWidth = 80
        GR.DisplayLayout.Bands(1).Columns(3).Width = 80
        GR.DisplayLayout.Bands(1).Columns(3).Nullable = Infragistics.Win.UltraWinGrid.Nullable.EmptyString

        GR.DisplayLayout.Bands(1).Columns(4).Header.Caption = "Frequency"
        GR.DisplayLayout.Bands(1).Columns(4).MinWidth = 100
        GR.DisplayLayout.Bands(1).Columns(4).Width = 100
        GR.DisplayLayout.Bands(1).Columns(4).Nullable = Infragistics.Win.UltraWinGrid.Nullable.EmptyString
        GR.DisplayLayout.Bands(1).Columns(5).Header.Caption = "Weight"
        GR.DisplayLayout.Bands(1).Columns(5).MinWidth = 40
        GR.DisplayLayout.Bands(1).Columns(5).Width = 50
        GR.DisplayLayout.Bands(1).Columns(5).Nullable = Infragistics.Win.UltraWinGrid.Nullable.EmptyString
        GR.DisplayLayout.Bands(1).Columns(6).Header.Caption = "Weight Units"
        GR.DisplayLayout.Bands(1).Columns(6).MinWidth = 80
        GR.DisplayLayout.Bands(1).Columns(6).Width = 80
        GR.DisplayLayout.Bands(1).Columns(6).Nullable = Infragistics.Win.UltraWinGrid.Nullable.EmptyString
        GR.DisplayLayout.Bands(1).Columns(7).Header.Caption = "Rest"
        GR.DisplayLayout.Bands(1).Columns(7).MinWidth = 25
        GR.DisplayLayout.Bands(1).Columns(7).Width = 40
        GR.DisplayLayout.Bands(1).Columns(8).Header.Caption = "Rest Units"
        GR.DisplayLayout.Bands(1).Columns(8).MinWidth = 80
        GR.DisplayLayout.Bands(1).Columns(8).Width = 80
        GR.DisplayLayout.Bands(1).Columns(8).Nullable = Infragistics.Win.UltraWinGrid.Nullable.EmptyString
        GR.DisplayLayout.Bands(1).Columns(9).Header.Caption = "Hold"
        GR.DisplayLayout.Bands(1).Columns(9).MinWidth = 25
        GR.DisplayLayout.Bands(1).Columns(9).Width = 40
        GR.DisplayLayout.Bands(1).Columns(10).Header.Caption = "Hold Units"
        GR.DisplayLayout.Bands(1).Columns(10).MinWidth = 80
        GR.DisplayLayout.Bands(1).Columns(10).Width = 80
        GR.DisplayLayout.Bands(1).Columns(10).Nullable = Infragistics.Win.UltraWinGrid.Nullable.EmptyString
        GR.DisplayLayout.Bands(1).Columns(11).Header.Caption = "Reps"
        GR.DisplayLayout.Bands(1).Columns(11).MinWidth = 25
        GR.DisplayLayout.Bands(1).Columns(11).Width = 40
        GR.DisplayLayout.Bands(1).Columns(12).Header.Caption = "Frequency"
        GR.DisplayLayout.Bands(1).Columns(12).MinWidth = 65
        GR.DisplayLayout.Bands(1).Columns(12).Width = 65
        GR.DisplayLayout.Bands(1).Columns(13).Header.Caption = "Rate Units"
        GR.DisplayLayout.Bands(1).Columns(13).MinWidth = 80
        GR.DisplayLayout.Bands(1).Columns(13).Width = 80
        GR.DisplayLayout.Bands(1).Columns(13).Nullable = Infragistics.Win.UltraWinGrid.Nullable.EmptyString

        GR.DisplayLayout.Override.HeaderAppearance.BackColor = Color.FromArgb(CByte(209), CByte(224), CByte(241))
        GR.DisplayLayout.Override.HeaderAppearance.BackColor2 = Color.FromArgb(CByte(209), CByte(224), CByte(241))
        GR.DisplayLayout.Override.RowSelectorAppearance.BackColor = Color.FromArgb(CByte(209), CByte(224), CByte(241))
        GR.DisplayLayout.Override.RowSelectorAppearance.BackColor2 = Color.FromArgb(CByte(209), CByte(224), CByte(241))

        Cursor.Current = Cursors.Default

    End Sub

    ''' <summary>
    ''' The new key is the current maximum History_Key plus 1, or 0 when History has no rows and MAX
    ''' returns NULL. For example, a maximum of 41 gives 42. The key is read before the transaction
    ''' begins.
    ''' </summary>
    Sub Save(ByVal CId As Short, ByVal CName As String, ByVal PName As String)
        Dim rs As CADORecordset = New CADORecordset
        Dim SQLS As String = "Select max(History_Key) from History"
        rs.Open(SQLS, DB)
        Dim HistoryKey As Int64
        If IsDBNull(rs.Fields(0).Value) Then
            HistoryKey = 0
        Else
            HistoryKey = rs.Fields(0).Value + 1
        End If
        rs.Close()
        Dim tr As OleDb.OleDbTransaction = DB.BeginTransaction
        Try
            SQLS = "Insert into History (First_Name, Last_Name, Practitioner_Name, History_Key, [Date], [Language], "
            SQLS = SQLS & "ChartComment, GridStart, GridDays, Office_Code, ClientId) Values (' ', '" & DBQuote(CName)
            SQLS = SQLS & "', '" & DBQuote(PName) & "', " & HistoryKey.ToString
            SQLS = SQLS & ", '" & CStr(Now) & "', 0, ' ', '" & CStr(Now)
            SQLS = SQLS & "', 14, 'MASTER', " & CId.ToString & ") "
            ' The History row is inserted first, and each group then saves its rows under the same
            ' HistoryKey and transaction. A failure at any step rolls back all of them and
            ' rethrows.
            DC.Execute(SQLS, tr)
            If PU IsNot Nothing Then PU.Save(HistoryKey, tr)
            If PM IsNot Nothing Then PM.Save(HistoryKey, tr)
            If PD IsNot Nothing Then PD.Save(HistoryKey, tr)
            tr.Commit()
        Catch
            tr.Rollback()
            Throw
        Finally
            tr.Dispose()
        End Try
        ' This line runs only after a successful commit, because the Catch block rethrows.
        Audit.Add(CId, "Add Exercise Program")

    End Sub

    ''' <summary>
    ''' The sum is the number of exercises across all groups, the same count that GetExercise
    ''' indexes.
    ''' </summary>
    Function ExerciseCount() As Int16
        Dim c As Int16 = 0
        If PU IsNot Nothing Then c += PU.Count
        If PM IsNot Nothing Then c += PM.Count
        If PD IsNot Nothing Then c += PD.Count
        Return c
    End Function

    ''' <summary>
    ''' Maps a flat index across the groups in U, M, D order by subtracting the counts of the groups
    ''' before it. With 3 exercises in U and 2 in M, index 4 gives idiff = 3 and returns
    ''' PM.GetExercise(1). Index 6 gives idiff = 5 and returns PD.GetExercise(1).
    ''' </summary>
    Function GetExercise(ByVal Index As Int16) As CExercise

        Dim idiff As Int16 = 0
        If PU IsNot Nothing Then
            If Index < PU.Count Then
                Return PU.GetExercise(Index)
            Else
                idiff += PU.Count
            End If
        End If
        If PM IsNot Nothing Then
            If Index < PM.Count + idiff Then
                Return PM.GetExercise(Index - idiff)
            Else
                idiff += PM.Count
            End If
        End If
        Return PD.GetExercise(Index - idiff)
    End Function
    ''' <summary>
    ''' Walks the flattened exercises through GetExercise and stops at the first one whose
    ''' Weight_Code equals 2.
    ''' </summary>
    Function HasElastic() As Boolean
        Dim i As Int32
        For i = 0 To ExerciseCount() - 1
            If GetExercise(i).Weight_Code = 2 Then Return True
        Next
        Return False
    End Function


    ''' <summary>
    ''' Finds the client's History row with the latest Date and loads its History_Detail rows
    ''' through Add, so each row goes to the group named by its Program column. If no history exists
    ''' for the client, nothing is added. Rows are added to any groups that already exist, because
    ''' the groups are not cleared first.
    ''' </summary>
    Sub GetLastProgram(ByVal ClientId As Int64)

        Dim rs As CADORecordset = New CADORecordset
        Dim SQLS As String = "Select History_Key from History where ClientId = " & ClientId.ToString & " and Date = (Select Max(Date) from "
        SQLS = SQLS & "History where ClientId = " & ClientId.ToString & ") "
        rs.Open(SQLS, DB)
        ' If several rows share the latest Date, the first row the query returns supplies the key.
        If Not rs.EOF Then
            SQLS = "Select Exercise_Counter, Exercise_Code, Program from History_Detail where History_Key = "
            SQLS = SQLS & rs.Fields("History_Key").value.ToString
            ' The same recordset is closed and reopened for the detail query. The key must be read
            ' before this Close.
            rs.Close()
            rs.Open(SQLS, DB)
            Do While Not rs.EOF
                Add(rs.Fields("Exercise_Counter").value, rs.Fields("Exercise_Code").value, rs.Fields("Program").value, ClientId)
                rs.MoveNext()
            Loop
        End If
        rs.Close()

    End Sub

End Class
