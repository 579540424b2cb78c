Imports Infragistics.Win.UltraWinTree
Partial Public Class FmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fills the exercise tree for the search type chosen in CMSearch and shows the program chosen
    ''' so far in the warm-up, workout and cool-down lists.
    ''' </summary>
    Public Function GetClientExercises() As Boolean
        ' The wait cursor covers every branch below and is put back to the default only after
        ' RefreshExerciseNames has run.
        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor
        ImPic.Visible = False
        ' Index 0 lists goal exercises and 1 lists previous programs, both through GetExercises.
        ' Index 2 fills the popular list and 3 fills the full list. Any other index, including -1
        ' when nothing is selected, falls through to the protocol list.
        If CMSearch.SelectedIndex = 0 Then
            GetExercises(0)
        ElseIf CMSearch.SelectedIndex = 1 Then
            GetExercises(1)
        ElseIf CMSearch.SelectedIndex = 2 Then
            PopulatePopularList()
        ElseIf CMSearch.SelectedIndex = 3 Then
            PopulateExerciseList()
        Else
            PopulateProtocolList()
        End If
        ' This runs after whichever tree was just built, so it sees the new nodes.
        RefreshExerciseNames()
        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
        Return True
    End Function

    Private Sub CMSearch_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CMSearch.SelectedIndexChanged
        ' With no client loaded the search box does nothing. Or evaluates both sides, which is
        ' harmless here because Client is only compared with Nothing.
        If NoClient Or Client Is Nothing Then Exit Sub
        GetClientExercises()
    End Sub

    ''' <summary>
    ''' 2 = popular list (the fifteen muscle-group flags), 3 = all exercises (the nine body-area
    ''' flags), 4 = protocols: each exercise named in Protocol with the other members of the
    ''' alternative group it heads.
    ''' </summary>
    Public Function GetExerciseSQL(ByVal N As Short) As String
        Dim Flags, SQL As String
        ' The protocol query returns early and ignores the flag columns. Its joins are all inner,
        ' so a protocol exercise that heads no alternative group (no A row with Primary True)
        ' yields no rows at all. Rows come grouped by protocol exercise, then in each group's
        ' ExerciseOrder.
        If N = 4 Then
            SQL = "SELECT Exercise.Exercise_Counter, Exercise.Exercise_Code, Exercise.Exercise_Short_Description, "
            SQL = SQL & "Exercise.Exercise_Description, Exercise.CommonName, Exercise1.Exercise_Counter, "
            SQL = SQL & "Exercise1.Exercise_Code, Exercise1.Exercise_Short_Description, Exercise1.Exercise_Description, "
            SQL = SQL & "Exercise1.CommonName, Picture.Alignment, Picture.Picture, (Select Min(B.[Primary]) from "
            SQL = SQL & "ExerciseAlternative B where B.Exercise_Counter = Exercise1.Exercise_Counter and "
            SQL = SQL & "B.Exercise_Code = Exercise1.Exercise_Code) as PrimaryMin FROM Protocol, Exercise, "
            SQL = SQL & "ExerciseAlternative A, ExerciseAlternative A1, Exercise AS Exercise1, Picture where "
            SQL = SQL & "Exercise.Exercise_Counter = Protocol.Exercise_Counter and Exercise.Exercise_Code = Protocol.Exercise_Code "
            SQL = SQL & "and A.Exercise_Counter = Exercise.Exercise_Counter and A.Exercise_Code = Exercise.Exercise_Code "
            SQL = SQL & "and A.[Primary] = True and A1.GroupId = A.GroupId and A1.[Primary] = False "
            SQL = SQL & "and Exercise1.Exercise_Counter = A1.Exercise_Counter and Exercise1.Exercise_Code = A1.Exercise_Code "
            SQL = SQL & "and Picture.Exercise_Counter = Exercise1.Exercise_Counter and Picture.Exercise_Code = "
            SQL = SQL & "Exercise1.Exercise_Code and Picture_Seq = 0 order by Exercise.Exercise_Description, "
            SQL = SQL & "Exercise.Exercise_Code, Exercise.Exercise_Counter, A1.ExerciseOrder"
            Return SQL
        End If
        ' Only N = 2 uses the muscle-group flags. Every other N, 3 included, gets the body-area
        ' flags.
        If N = 2 Then
            Flags = "Neck_Flag, Pectoral_Flag, Back_Flag, Gluteals_Flag, Deltoid_Flag, Biceps_Flag, Triceps_Flag, "
            Flags = Flags & "Forearm_Flag, Quadriceps_Flag, Hamstring_Flag, AbductorThigh_Flag, AdductorThigh_Flag, "
            Flags = Flags & "Calf_Flag, PAbdominal_Flag, PCardiovascular_Flag"
        Else
            Flags = "Cervical_Flag, Thoracic_Flag, Lumbar_Flag, Shoulder_Flag, Elbow_Flag, "
            Flags = Flags & "Hip_Flag, Knee_Flag, Ankle_Flag, Abdominal_Flag"
        End If
        SQL = "SELECT Exercise.Exercise_Counter, Exercise.Exercise_Code, Exercise_Description, "
        SQL = SQL & "Exercise_Short_Description, " & Flags & ", CommonName, Picture, "
        ' The LEFT JOIN keeps exercises that belong to no alternative group, giving them an
        ' AlternativeCount of 0 and a null PrimaryMin. Jet stores True as -1, so Min(Primary) is
        ' -1 when any of the exercise's rows is primary.
        SQL = SQL & "Alignment, Count([ExerciseAlternative.Exercise_Counter]) AS "
        SQL = SQL & "AlternativeCount, Min(ExerciseAlternative.Primary) as PrimaryMin FROM "
        SQL = SQL & "(Exercise INNER JOIN  Picture ON "
        SQL = SQL & "(Exercise.Exercise_Counter = Picture.Exercise_Counter) AND "
        SQL = SQL & "(Exercise.Exercise_Code = Picture.Exercise_Code)) LEFT JOIN "
        SQL = SQL & "ExerciseAlternative ON (Exercise.Exercise_Code = "
        SQL = SQL & "ExerciseAlternative.Exercise_Code) AND (Exercise.Exercise_Counter "
        SQL = SQL & "= ExerciseAlternative.Exercise_Counter) where "
        ' The criteria text sits directly after "where" and is followed by " and", so it must be
        ' one complete condition.
        SQL = SQL & ModuleSearchCriteria()
        SQL = SQL & " and Pediatrics_Flag = False and Picture_Seq = 0 "
        SQL = SQL & "Group by Exercise.Exercise_Counter, Exercise.Exercise_code, "
        ' Every non-aggregated column in the SELECT must also appear in GROUP BY, which is why
        ' Flags is appended here as well as in the column list.
        SQL = SQL & "Exercise_Description, Exercise_Short_Description, Picture, Alignment, " & Flags
        SQL = SQL & ", CommonName ORDER BY "
        ' Sorting on CommonName first matches the labels shown when common names are chosen.
        ' Description breaks ties, including those between exercises with no common name.
        If RBCommon.Checked Then
            SQL = SQL & "CommonName, Exercise_Description"
        Else
            SQL = SQL & "Exercise_Description"
        End If
        Return SQL
    End Function

    ''' <summary>
    ''' Adds an exercise under its body-area parent. Tag is the alignment letter and the picture
    ''' name; an exercise heading an alternative group is bold and gets its alternatives as children.
    ''' </summary>
    Public Function AddBodyAreaNode(ByRef Title As String, ByRef Key As String, ByRef ExerName As String, ByRef APrim As Boolean, ByRef ECounter As Short, ByRef ECode As String, ByRef Align As String, ByRef Pic As String) As Boolean
        Dim Node As UltraTreeNode
        ' The node gets its key here and is attached to the parent whose title FindNode finds in
        ' TRExercise.
        Node = New UltraTreeNode(Key, ExerName)
        FindNode(TRExercise.Nodes, Title).Nodes.Add(Node)
        Node.Tag = Align & Pic
        ' APrim marks an exercise that heads an alternative group. Its alternatives are added as
        ' children after the node is already in the tree, so their keys can extend this node's
        ' key.
        If APrim Then
            Node.Override.NodeAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
            PopulateAlternativeList(Node, ECounter, ECode)
        End If
        Return True
    End Function

    ''' <summary>
    ''' Adds to N the other members of the alternative group in which the exercise is primary. Child
    ''' keys extend N's key and end in the member's code and counter.
    ''' </summary>
    Public Function PopulateAlternativeList(ByRef N As UltraTreeNode, ByRef ECounter As Short, ByRef ECode As String) As Boolean
        Dim T As DataTable
        Dim Node As UltraTreeNode
        ' The two ? placeholders are filled in order by ECounter and ECode. If the exercise is
        ' primary in no group, the subquery finds no GroupId and the table comes back empty, so N
        ' gets no children.
        T = DBTable("Select Exercise.Exercise_Counter, Exercise.Exercise_Code, Picture, Alignment, Exercise_Description, CommonName, ExerciseOrder " & _
            "From ExerciseAlternative, Exercise, Picture where Exercise.Exercise_Counter = ExerciseAlternative.Exercise_Counter " & _
            "and Exercise.Exercise_Code = ExerciseAlternative.Exercise_Code and Picture.Exercise_Counter = Exercise.Exercise_Counter " & _
            "and Picture.Exercise_Code = Exercise.Exercise_Code and Picture_Seq = 0 and [Primary] = False and GroupId = (Select GroupId " & _
            "from ExerciseAlternative where [Primary] = True and Exercise_Counter = ? and Exercise_Code = ?) order by ExerciseOrder", ECounter, ECode)
        For Each R As DataRow In T.Rows
            ' For example, parent key "G5A", member code "XY" and counter 3 give the child key
            ' "G5AXY3".
            Node = New UltraTreeNode(N.Key & R("Exercise_Code") & CStr(R("Exercise_Counter")), ExerciseText(R))
            N.Nodes.Add(Node)
            Node.Tag = R("Alignment") & R("Picture")
        Next
        Return True
    End Function

    Private Function ExerciseText(ByVal R As DataRow) As String
        ' Falls back to Exercise_Description when anatomical names are chosen, or when CommonName
        ' is null or empty.
        If RBCommon.Checked AndAlso Not IsDBNull(R("CommonName")) AndAlso Len(R("CommonName")) > 0 Then Return R("CommonName")
        Return R("Exercise_Description")
    End Function

    ''' <summary>
    ''' 0 = the exercises attached to the client's selected goals, one parent per goal.
    ''' 1 = the client's previous programs: a node per program date (newest first), under it the
    ''' warm-up, workout and cool-down sections (key = program letter and date), under those the
    ''' exercises (key = program letter, history key, exercise code and counter).
    ''' </summary>
    Public Function GetExercises(ByVal N As Short) As Boolean
        Dim T, D As DataTable
        Dim GNode, SNode, Node As UltraTreeNode
        Dim K, DateText As String
        ' Both branches below share this column list. PrimaryMin comes from a correlated subquery,
        ' so it is null for an exercise in no alternative group and -1 when the exercise is
        ' primary in at least one.
        Const ExerciseFields As String = "E.Exercise_Counter, E.Exercise_Code, E.Exercise_Description, E.CommonName, P.Alignment, P.Picture, " & _
            "(Select Min(B.[Primary]) from ExerciseAlternative B where B.Exercise_Counter = E.Exercise_Counter and B.Exercise_Code = E.Exercise_Code) as PrimaryMin"
        ' This join text assumes the source table is aliased X, the exercise table E and the
        ' picture table P. Picture_Seq = 0 limits each exercise to one picture row.
        Const ExerciseJoin As String = "E.Exercise_Counter = X.Exercise_Counter and E.Exercise_Code = X.Exercise_Code and " & _
            "P.Exercise_Counter = E.Exercise_Counter and P.Exercise_Code = E.Exercise_Code and P.Picture_Seq = 0"

        ImPic.Visible = False
        TRExercise.Nodes.Clear()
        If N = 0 Then
            LExerciseTitle.Text = "Exercises Related to Goals:"
            T = DBTable("Select G.GoalId, G.GoalCode, G.Description from ClientGoals C, Goals G where C.ClientId = ? and C.Status = 'S' " & _
                "and G.GoalId = C.GoalId and G.GoalCode = C.GoalCode order by G.Description", Client.ClientId)
            For Each GR As DataRow In T.Rows
                ' The goal key ends in the goal code letter, so PBSelect never takes it for an exercise.
                K = "G" & CStr(GR("GoalId")) & GR("GoalCode")
                GNode = TRExercise.Nodes.Add(K, GR("Description"))
                D = DBTable("Select " & ExerciseFields & " from ExerciseGroups X, Exercise E, Picture P where X.GoalId = ? and X.GoalCode = ? and " & _
                    ExerciseJoin & " order by X.ExerciseOrder", GR("GoalId"), GR("GoalCode"))
                For Each R As DataRow In D.Rows
                    AddExerciseNode(GNode, K & R("Exercise_Code") & CStr(R("Exercise_Counter")), R)
                Next
            Next
        Else
            LExerciseTitle.Text = "Previous Programs:"
            ' Sessions are listed newest first, and the key breaks ties between sessions on the
            ' same date.
            T = DBTable("Select History_Key, [Date] from History where ClientId = ? order by [Date] desc, History_Key desc", Client.ClientId)
            For Each HR As DataRow In T.Rows
                DateText = CStr(HR("Date"))
                ' The "H" prefix and the history key make each session's key unique, even when two
                ' sessions share a date.
                GNode = TRExercise.Nodes.Add("H" & CStr(HR("History_Key")), DateText)
                ' This query has no ORDER BY because each section is sorted by ProgramOrder in
                ' D.Select below.
                D = DBTable("Select X.Program, X.ProgramOrder, " & ExerciseFields & " from History_Detail X, Exercise E, Picture P where X.History_Key = ? and " & _
                    ExerciseJoin, HR("History_Key"))
                ' Sections always appear in the order warm-up, workout, cool-down. Rows whose
                ' Program is not U, M or D are never shown.
                For Each P As String In New String() {"U", "M", "D"}
                    Dim Rows() As DataRow = D.Select("Program = '" & P & "'", "ProgramOrder")
                    ' A section with no exercises in this session gets no node.
                    If Rows.Length = 0 Then Continue For
                    ' The section key is the program letter followed by the session's date text.
                    SNode = GNode.Nodes.Add(P & DateText, IIf(P = "U", "Warm Up", IIf(P = "M", "Workout", "Cool Down")))
                    For Each R As DataRow In Rows
                        ' For example, program "M", history key 57, code "AB" and counter 2 give
                        ' the key "M57AB2".
                        AddExerciseNode(SNode, P & CStr(HR("History_Key")) & R("Exercise_Code") & CStr(R("Exercise_Counter")), R)
                    Next
                Next
            Next
        End If
        Return True
    End Function

    ''' <summary>
    ''' Both GetExercises branches add their exercise leaves here, so labels, tags and alternatives
    ''' are handled the same way in both.
    ''' </summary>
    Private Sub AddExerciseNode(ByVal Parent As UltraTreeNode, ByVal Key As String, ByVal R As DataRow)
        Dim Node As UltraTreeNode = Parent.Nodes.Add(Key, ExerciseText(R))
        ' The tag joins the alignment letter and the picture name, in the same layout
        ' AddBodyAreaNode and PopulateAlternativeList use.
        Node.Tag = R("Alignment") & R("Picture")
        ' A null PrimaryMin means no alternative group. Only -1, primary in some group, makes the
        ' node bold and loads its alternatives.
        If Not IsDBNull(R("PrimaryMin")) AndAlso CInt(R("PrimaryMin")) = -1 Then
            Node.Override.NodeAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
            PopulateAlternativeList(Node, R("Exercise_Counter"), R("Exercise_Code"))
        End If
    End Sub

End Class
