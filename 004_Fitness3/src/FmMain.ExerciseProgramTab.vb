' Drives the exercise-program tab of the main form. The left tree, TRExercise, is filled from the
' database; for protocols, each row becomes a child under a parent node for its protocol.
' Selecting a node on the left shows its picture. Select, copy, remove and move-down buttons then
' place exercises into the warm-up, workout and cool-down trees. Each change to those trees is
' matched by a call on the Exercises collection with type "U", "M" or "D", and sets Changed. Node
' keys are a letter followed by a number, and tags are an alignment letter followed by a picture
' name; several methods parse these two formats back.
Partial Public Class FmMain
    Inherits System.Windows.Forms.Form

    Public WithEvents RBCommon As System.Windows.Forms.RadioButton
    Public WithEvents CMSearch As System.Windows.Forms.ComboBox
    Public WithEvents PBDownWarmup As System.Windows.Forms.Button
    Public WithEvents PBSelectWarmUp As System.Windows.Forms.Button
    Public WithEvents PBRemoveWarmUp As System.Windows.Forms.Button
    Public WithEvents PBRemoveWorkout As System.Windows.Forms.Button
    Public WithEvents PBSelectCoolDown As System.Windows.Forms.Button
    Public WithEvents PBDownWorkout As System.Windows.Forms.Button
    Public WithEvents PBCopy As System.Windows.Forms.Button
    Public WithEvents LExerciseTitle As System.Windows.Forms.Label

    ''' <summary>
    ''' Makes one parent node for each run of consecutive rows that share the same Exercise code and
    ''' counter. For example, rows for P/12, P/12 and Q/3 give parents "P12" and "Q3", with two
    ''' children and one child.
    ''' </summary>
    Public Function PopulateProtocolList() As Boolean
        Dim RS As New CADORecordset
        Dim A, B As String
        Dim ENode, RNode As Infragistics.Win.UltraWinTree.UltraTreeNode

        ENode = Nothing
        RNode = Nothing

        LExerciseTitle.Text = "Protocols:"

        RS.Open(GetExerciseSQL(4), DB)
        TRExercise.Nodes.Clear()

        ' A holds the key of the latest parent node, so a new parent is made only when that key
        ' changes.
        A = ""

        Do While Not RS.EOF
            If A <> RS.Fields("Exercise.Exercise_Code").Value & CStr(RS.Fields("Exercise.Exercise_Counter").Value) Then
                A = RS.Fields("Exercise.Exercise_Code").Value & CStr(RS.Fields("Exercise.Exercise_Counter").Value)
                ENode = New Infragistics.Win.UltraWinTree.UltraTreeNode(A, RS.Fields("Exercise.Exercise_Short_Description").Value & "-" & RS.Fields("Exercise.Exercise_Description").Value)
                TRExercise.Nodes.Add(ENode)
            End If
            ' Each child key is its parent key followed by the child's own code and counter, for
            ' example "P12" and "M7" give "P12M7". The same exercise can then sit under several
            ' protocols without a key clash.
            B = A & RS.Fields("Exercise1.Exercise_Code").Value & CStr(RS.Fields("Exercise1.Exercise_Counter").Value)

            ' Uses the common name only when the Common option is checked and the field is not
            ' null; otherwise it uses the description.
            If RBCommon.Checked And Not IsDBNull(RS.Fields("Exercise1.CommonName").Value) Then
                RNode = New Infragistics.Win.UltraWinTree.UltraTreeNode(B, RS.Fields("Exercise1.CommonName").Value)
                ENode.Nodes.Add(RNode)
            Else
                RNode = New Infragistics.Win.UltraWinTree.UltraTreeNode(B, RS.Fields("Exercise1.Exercise_Description").Value)
                ENode.Nodes.Add(RNode)

            End If
            ' The tag is the alignment letter followed by the picture name. TRExercise_AfterSelect
            ' and SelectExercise split it at the first character.
            RNode.Tag = RS.Fields("Alignment").Value & RS.Fields("Picture").Value
            ' A PrimaryMin of -1 makes the child bold, and PopulateAlternativeList is called for
            ' it with the child's counter and code. SelectExercise carries the bold style over to
            ' the target tree.
            If RS.Fields("PrimaryMin").Value = -1 Then
                RNode.Override.NodeAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
                PopulateAlternativeList(RNode, RS.Fields("Exercise1.Exercise_Counter").Value, RS.Fields("Exercise1.Exercise_Code").Value)

            End If
            RS.MoveNext()
        Loop
        ' Runs after the loop, so the message shows only when the query returned no rows. The
        ' function still returns True.
        If RS.RecordCount = 0 Then MsgBox("No Protocols found. Use Exercise Expert to create protocols.", MsgBoxStyle.OkOnly, Security.Title)

        RS.Close()
        Return True

    End Function
    ''' <summary>
    ''' Sizes the viewer by alignment. "S" uses W by H, "V" narrows the width and any other letter
    ''' shortens the height, both to 62.5 percent. With 100 by 100 and "V", the width is 62.5, which
    ''' becomes 62 when rounded to the integer Width.
    ''' </summary>
    Private Function ShowExercisePicture(ByRef Align As String, ByRef Pic As String, ByRef Im As Leadtools.WinForms.RasterImageViewer, ByVal W As Short, ByVal H As Short) As Boolean
        Dim Dir As String

        If Align = "S" Then
            Im.Width = W
            Im.Height = H
        ElseIf Align = "V" Then
            Im.Width = W * 0.625
            Im.Height = H
        Else
            Im.Width = W
            Im.Height = H * 0.625
        End If
        ' If the picture does not load from PicPath, the PicPath registry settings of the listed
        ' applications are tried in order, and the first non-empty one is used. The result of that
        ' second load is not checked, and the viewer is made visible either way.
        If Not LoadPic(Im, PicPath & Pic & ".cmp") Then
            Dir = GetSetting("Exercise Pro V6", "ExercisePro", "PicPath", "")
            If Dir = "" Then Dir = GetSetting("Exercise Pro - Active Care V6", "ActiveCare", "PicPath", "")
            If Dir = "" Then Dir = GetSetting("Exercise Expert V6", "ExerciseExpert", "PicPath", "")
            If Dir = "" Then Dir = GetSetting("Exercise Pro V5", "ExercisePro", "PicPath", "")
            If Dir = "" Then Dir = GetSetting("Exercise Pro - Active Care V5", "ActiveCare", "PicPath", "")
            If Dir = "" Then Dir = GetSetting("Exercise Expert V5", "ExerciseExpert", "PicPath", "")
            If Dir = "" Then Dir = GetSetting("Exercise Pro", "ExercisePro", "PicPath", "")
            If Dir = "" Then Dir = GetSetting("Exercise Pro - Active Care", "ActiveCare", "PicPath", "")
            If Dir = "" Then Dir = GetSetting("Exercise Expert", "ExerciseExpert", "PicPath", "")
            If Dir <> "" Then LoadPic(Im, Dir & Pic & ".cmp")
        End If
        Im.Visible = True
        Return True

    End Function

    ''' <summary>
    ''' Adds the double-clicked node to the workout tree only if it has a tag. Protocol parent nodes
    ''' built above have none, so they are ignored.
    ''' </summary>
    Private Sub TRExercise_DoubleClick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TRExercise.DoubleClick

        If Not TRExercise.ActiveNode Is Nothing Then
            If Not (TRExercise.ActiveNode.Tag = "") Then SelectExercise(TRExercise.ActiveNode, TRWorkout)

        End If
    End Sub
    ''' <summary>
    ''' Splits the tag into its alignment letter and picture name, both upper-cased, and shows the
    ''' picture at 100 by 100. A node with an empty tag hides the picture instead.
    ''' </summary>
    Private Sub TRExercise_AfterSelect(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinTree.SelectEventArgs) Handles TRExercise.AfterSelect
        Dim A, B As String
        Dim N As Infragistics.Win.UltraWinTree.UltraTreeNode



        If e.NewSelections.Count = 0 Then Exit Sub
        N = e.NewSelections(0)

        If Len(N.Tag) > 0 Then

            A = N.Tag.Substring(0, 1).ToUpper()
            B = N.Tag.Substring(1).ToUpper()

            ShowExercisePicture(A, B, ImPic, 100, 100)
        Else
            ImPic.Visible = False


        End If
    End Sub
    ''' <summary>
    ''' CheckedChanged fires on the button that is unchecked as well, so the guard makes only the
    ''' newly checked button reload the list. Search index 0 or 1 goes to GetExercises, 2 to the
    ''' popular list, 3 to the exercise list and any other value to protocols.
    ''' </summary>
    Private Sub RBAnatomical_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles RBAnatomical.CheckedChanged

        If Not (eventSender.Checked) Then Exit Sub
        If TRExercise.Visible Then
            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor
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
            RefreshExerciseNames()
            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
        End If


    End Sub
    ''' <summary>
    ''' Mirrors the anatomical handler. Both must map search indexes the same way, or switching name
    ''' style would load a different list.
    ''' </summary>
    Private Sub RBCommon_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles RBCommon.CheckedChanged

        If Not (eventSender.Checked) Then Exit Sub
        If TRExercise.Visible Then
            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor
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
            RefreshExerciseNames()
            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
        End If

    End Sub

    Public Function SelectExercise(ByRef N As Infragistics.Win.UltraWinTree.UltraTreeNode, ByRef TR As Infragistics.Win.UltraWinTree.UltraTree) As Boolean
        Dim A, K, G, P As String
        Dim I, W As Short
        P = ""
        K = ""
        W = N.Key.Length

        Do While W <> 0
            K = Mid(N.Key, W, 1) & K
            If Not IsNumber((K.Substring(0, 1))) Then
                P = K.Substring(0, 1)
                I = K.Substring(1)
                W = 0
            Else
                W = W - 1
            End If
        Loop

        G = Trim(P) & Trim(CStr(I))
        A = N.Tag.substring(0, 1)
        K = N.Tag.Substring(1)
        ' Adding a key already in the target tree throws. Returning False here means Exercises is
        ' not updated for the duplicate.
        Try
            TR.Nodes.Add(G, N.Text)
        Catch Ex As Exception
            Return False
        End Try
        ' Copies the tag so the picture can still be found from the right-hand node.
        TR.Nodes(G).Tag = N.Tag
        If N.Override.NodeAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True Then TR.Nodes(G).Override.NodeAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
        ' The tree name picks the type code. TRWarmUp gives "U", TRWorkout gives "M" and any other
        ' tree gives "D"; PBRemove_Click and PBDown_Click use the same letters.
        If TR.Name = "TRWarmUp" Then
            Exercises.Add(I, P, "U", Client.ClientId)
        ElseIf TR.Name = "TRWorkout" Then
            Exercises.Add(I, P, "M", Client.ClientId)
        Else
            Exercises.Add(I, P, "D", Client.ClientId)
        End If
        Changed = True
        Return True

    End Function
    ''' <summary>
    ''' A node whose text is a date, or whose key after its first character is a date while Previous
    ''' Program is searched, is passed to PBCopy_Click to copy the whole program. Otherwise the key
    ''' must end in a digit to count as an exercise.
    ''' </summary>
    Private Sub PBSelect_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PBSelectWarmUp.Click, PBSelectWorkout.Click, PBSelectCoolDown.Click

        If TRExercise.ActiveNode Is Nothing Then
            MsgBox("Select an Exercise on the left to move it.", MsgBoxStyle.OkOnly, Security.Title)

            Exit Sub
        End If

        If IsDate(TRExercise.ActiveNode.Text) Or (IsDate(TRExercise.ActiveNode.Key.Substring(1)) And CMSearch.SelectedIndex = 1) Then
            PBCopy_Click(PBCopy, New System.EventArgs())

            Exit Sub

        End If

        If Not (IsNumber(TRExercise.ActiveNode.Key.Substring(TRExercise.ActiveNode.Key.Length - 1))) Then
            MsgBox("Select an Exercise on the left to move it.", MsgBoxStyle.OkOnly, Security.Title)
            Exit Sub
        End If

        Dim TR As Infragistics.Win.UltraWinTree.UltraTree
        Dim Obj As Object
        Obj = eventSender
        If Obj.name = "PBSelectCoolDown" Then
            TR = TRCoolDown
        ElseIf Obj.name = "PBSelectWarmUp" Then
            TR = TRWarmUp
        Else
            TR = TRWorkout
        End If



        ' Changed is set even when the exercise was rejected as a duplicate.
        If Not SelectExercise(TRExercise.ActiveNode, TR) Then
            MsgBox("This Exercise has already been selected.", MsgBoxStyle.OkOnly, Security.Title)
        End If
        Changed = True

    End Sub
    ''' <summary>
    ''' Reads the key in the letter-plus-number form that SelectExercise builds, then removes the
    ''' node and the matching Exercises entry for this tree's type.
    ''' </summary>
    Private Sub PBRemove_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PBRemoveWarmUp.Click, PBRemoveWorkout.Click, PBRemoveCoolDown.Click
        Dim A As String
        Dim I As Short
        Dim Typ As String
        Dim TR As Infragistics.Win.UltraWinTree.UltraTree

        If eventSender.Name = "PBRemoveWarmUp" Then
            TR = TRWarmUp
            Typ = "U"
        ElseIf eventSender.Name = "PBRemoveWorkout" Then
            TR = TRWorkout
            Typ = "M"
        Else
            TR = TRCoolDown
            Typ = "D"
        End If
        If TR.ActiveNode Is Nothing Then
            MsgBox("Select an Exercise on the right to move it.", MsgBoxStyle.OkOnly, Security.Title)
            Exit Sub
        End If
        A = TR.ActiveNode.Key.Substring(0, 1)
        I = TR.ActiveNode.Key.Substring(1)
        TR.ActiveNode.Remove()
        Exercises.Remove(I, A, Typ)
        Changed = True


    End Sub
    ''' <summary>
    ''' Works only when the search type is Previous Program. A node whose text is a date holds
    ''' categories with exercises below them, so two levels are walked. A node whose key holds a
    ''' date holds its exercises directly, so only one level is walked.
    ''' </summary>
    Private Sub PBCopy_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PBCopy.Click
        Dim N As Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim Nd As Infragistics.Win.UltraWinTree.UltraTreeNode

        If CMSearch.SelectedIndex <> 1 Then
            MsgBox("The Search Type must specify Previous Program in order to move it.", MsgBoxStyle.OkOnly, Security.Title)
            Exit Sub
        End If


        If TRExercise.ActiveNode Is Nothing Then
            MsgBox("Select an Exercise Program on the left to move it.", MsgBoxStyle.OkOnly, Security.Title)

            Exit Sub
        End If

        If Not (IsDate(TRExercise.ActiveNode.Text)) And Not (IsDate(TRExercise.ActiveNode.Key.Substring(1))) Then
            MsgBox("Select an Exercise Program Date or Category on the left to move it.", MsgBoxStyle.OkOnly, Security.Title)
            Exit Sub
        End If
        If IsDate(TRExercise.ActiveNode.Text) Then
            For Each Nd In TRExercise.ActiveNode.Nodes

                For Each N In Nd.Nodes
                    ' The first letter of the key routes the exercise. "U" goes to warm-up, "M" to
                    ' workout and anything else to cool-down. SelectExercise's result is ignored
                    ' here, so duplicates are skipped without a message.
                    If N.Key.Substring(0, 1) = "U" Then
                        SelectExercise(N, TRWarmUp)
                    ElseIf N.Key.Substring(0, 1) = "M" Then
                        SelectExercise(N, TRWorkout)
                    Else
                        SelectExercise(N, TRCoolDown)

                    End If
                Next N

            Next Nd
        Else

            For Each N In TRExercise.ActiveNode.Nodes

                If N.Key.Substring(0, 1) = "U" Then
                    SelectExercise(N, TRWarmUp)
                ElseIf N.Key.Substring(0, 1) = "M" Then
                    SelectExercise(N, TRWorkout)
                Else
                    SelectExercise(N, TRCoolDown)


                End If
            Next N
        End If

        Changed = True


    End Sub
    ''' <summary>
    ''' Moves the active node one place down, both in Exercises and in the tree. The last node
    ''' cannot move.
    ''' </summary>
    Private Sub PBDown_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PBDownWarmup.Click, PBDownWorkout.Click, PBDownCoolDown.Click
        Dim A As String
        Dim I, IL As Short
        Dim TR As Infragistics.Win.UltraWinTree.UltraTree
        Dim CurNode As Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim Typ As String


        If eventSender.Name = "PBDownWarmup" Then
            TR = TRWarmUp
            Typ = "U"
        ElseIf eventSender.Name = "PBDownWorkout" Then
            TR = TRWorkout
            Typ = "M"
        Else
            TR = TRCoolDown
            Typ = "D"
        End If
        If TR.ActiveNode Is Nothing Then
            MsgBox("Select an Exercise on the right to change the order.", MsgBoxStyle.OkOnly, Security.Title)
            Exit Sub
        End If
        If TR.ActiveNode.Index = TR.Nodes.Count - 1 Then
            MsgBox("The Exercise is already at the bottom of the list", MsgBoxStyle.OkOnly, Security.Title)
            Exit Sub
        End If
        CurNode = TR.ActiveNode
        A = CurNode.Key.Substring(0, 1)
        I = CurNode.Key.Substring(1)
        ' Exercises is updated before the tree, using the same letter, number and type that
        ' PBRemove_Click parses.
        Exercises.MoveDown(I, A, Typ)
        IL = CurNode.Index
        ' Removing the node shifts the later nodes up by one, so reinserting at IL+1 places it
        ' after its former next node. For example, [a,b,c] with a at 0 becomes [b,c], then
        ' [b,a,c].
        TR.Nodes.Remove(CurNode)
        TR.Nodes.Insert(IL + 1, CurNode)
        ' Selects and activates the moved node again, so the next click moves the same exercise.
        TR.Nodes(IL + 1).Selected = True
        TR.ActiveNode = TR.Nodes(IL + 1)
        Changed = True


    End Sub
End Class
