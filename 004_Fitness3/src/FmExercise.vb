' Lets the user browse exercises in a tree grouped by body area, view each exercise's picture, and
' open dialogs to add, edit or delete exercises and their alternatives. PopulateExerciseList
' rebuilds the whole tree from the database. AddBodyAreaNode places each exercise under every area
' its flags mark, and PopulateAlternativeList adds alternatives beneath exercises that are
' primaries. Node keys encode the exercise code and counter, which the button handlers recover by
' scanning the selected key backwards. Node tags carry an alignment letter and a picture name,
' which selection uses to size and load the image.
Imports Infragistics.Win.UltraWinTree


Partial Friend Class FmExercise
    Inherits System.Windows.Forms.Form

    Dim DsExercise As New CADORecordset

    Private Sub FmExercise_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        ' The saved choice defaults to "True" when unset, so the common-name view is the default.
        ' Checking a radio button raises its CheckedChanged handler, which fills the tree.
        If GetReg("ExerciseCommon", "True") = "True" Then
            RBCommon.Checked = True
        Else
            RBAnatomical.Checked = True
        End If

    End Sub

    Private Sub RBAnatomical_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles RBAnatomical.CheckedChanged
        ' Switching buttons raises CheckedChanged both on the button being cleared and on the one
        ' being set. Testing Checked lets only the newly set button rebuild, so the list is filled
        ' once per switch.
        If eventSender.Checked Then
            Call PopulateExerciseList()
        End If
    End Sub

    Private Sub RBCommon_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles RBCommon.CheckedChanged
        ' Same guard as the anatomical handler: only the button that became checked rebuilds the
        ' list.
        If eventSender.Checked Then
            Call PopulateExerciseList()
        End If
    End Sub

    ''' <summary>
    ''' Rebuilds the tree from scratch. One query returns each non-pediatric exercise with its first
    ''' picture (Picture_Seq 0) and a summary of its alternatives. Each row is then added under
    ''' every one of the nine area headings whose flag is set. The LEFT JOIN with Count and Min
    ''' keeps exercises that have no alternative rows, giving them a null PrimaryMin.
    ''' </summary>
    Function PopulateExerciseList() As Boolean
        Dim Temp As CADORecordset, SQL As String, ExerName As String, ExerKey As String

        ExerKey = ""

        'Open the recordset and display.
        Temp = New CADORecordset

        'Common Names
        '
        SQL = "SELECT Exercise.Exercise_Counter, Exercise.Exercise_Code, Exercise_Description, "
        SQL = SQL + "Exercise_Short_Description, "
        SQL = SQL + "Cervical_Flag, Thoracic_Flag, Lumbar_Flag,Shoulder_Flag, Elbow_Flag, "
        SQL = SQL + "Hip_Flag, Knee_Flag, Ankle_Flag, Abdominal_Flag, CommonName, Picture, "
        SQL = SQL + "Alignment, Count([ExerciseAlternative.Exercise_Counter]) AS "
        SQL = SQL + "AlternativeCount, Min(ExerciseAlternative.Primary) as PrimaryMin FROM "
        SQL = SQL + "(Exercise INNER JOIN  Picture ON "
        SQL = SQL + "(Exercise.Exercise_Counter = Picture.Exercise_Counter) AND "
        SQL = SQL + "(Exercise.Exercise_Code = Picture.Exercise_Code)) LEFT JOIN "
        SQL = SQL + "ExerciseAlternative ON (Exercise.Exercise_Code = "
        SQL = SQL + "ExerciseAlternative.Exercise_Code) AND (Exercise.Exercise_Counter "
        SQL = SQL + "= ExerciseAlternative.Exercise_Counter) where "
        ' ModuleSearchCriteria supplies the leading condition of the WHERE clause, and the
        ' remaining filters are appended after it with and.
        SQL = SQL + ModuleSearchCriteria() + " and Pediatrics_Flag = False and Picture_Seq = 0 "
        SQL = SQL + "Group by Exercise.Exercise_Counter, Exercise.Exercise_code, "
        SQL = SQL + "Exercise_Description, Exercise_Short_Description, Picture, Alignment, Cervical_Flag, "
        SQL = SQL + "Thoracic_Flag, Lumbar_Flag, Shoulder_Flag, Elbow_Flag, Hip_Flag, "
        SQL = SQL + "Knee_Flag, Ankle_Flag, Abdominal_Flag, CommonName ORDER BY "
        ' The sort follows the radio buttons, so rows arrive in the order their display names will
        ' appear under each heading.
        If RBCommon.Checked Then
            SQL = SQL + "CommonName, Exercise_Description"
        Else
            SQL = SQL + "Exercise_Description"
        End If

        Temp.Open(SQL, DB)

        'clear the Treeview
        TRExercise.Nodes.Clear()
        'add the level 0 nodes
        TRExercise.Nodes.Add("Shoulder", "Shoulder")
        ' Each heading's key equals its text, and AddBodyAreaNode passes that same text to
        ' FindNode to locate the parent.
        TRExercise.Nodes.Add("Elbow", "Elbow")
        TRExercise.Nodes.Add("Cervical", "Cervical")
        TRExercise.Nodes.Add("Thoracic", "Thoracic")
        TRExercise.Nodes.Add("Lumbar", "Lumbar")
        TRExercise.Nodes.Add("Abdominal", "Abdominal")
        TRExercise.Nodes.Add("Hip", "Hip")
        TRExercise.Nodes.Add("Knee", "Knee")
        TRExercise.Nodes.Add("Ankle", "Ankle")

        While Not Temp.EOF

            ' In common-name mode an empty common name falls back to the description. In
            ' anatomical mode the description is always used.
            If RBCommon.Checked And Len(Temp.Fields("CommonName").Value) > 0 Then
                ExerName = Temp.Fields("CommonName").Value
            Else
                ExerName = Temp.Fields("Exercise_Description").Value
            End If
            ' Example: code "A" and counter 12 give "A12". Each area then adds its own one-letter
            ' prefix (Shoulder "SA12", Knee "KA12"), so an exercise listed under several areas
            ' gets a distinct key in each. The button handlers recover only the last non-digit
            ' character as the code, so this layout relies on a one-character code.
            ExerKey = Trim(Temp.Fields("Exercise_Code").Value) & Trim(Temp.Fields("Exercise_Counter").Value)

            ' A null PrimaryMin, from an exercise with no alternative rows, is passed as 0. The
            ' node is then added plain, with no bolding and no alternatives.
            If Temp.Fields("Shoulder_Flag").Value Then
                Call AddBodyAreaNode("Shoulder", "S" & ExerKey, ExerName, IIf(IsDBNull(Temp.Fields("PrimaryMin").Value), 0, Temp.Fields("PrimaryMin").Value), Temp.Fields("Exercise_Counter").Value, Temp.Fields("Exercise_Code").Value, Temp.Fields("Alignment").Value, Temp.Fields("Picture").Value)
            End If

            If Temp.Fields("Elbow_Flag").Value Then
                Call AddBodyAreaNode("Elbow", "E" & ExerKey, ExerName, IIf(IsDBNull(Temp.Fields("PrimaryMin").Value), 0, Temp.Fields("PrimaryMin").Value), Temp.Fields("Exercise_Counter").Value, Temp.Fields("Exercise_Code").Value, Temp.Fields("Alignment").Value, Temp.Fields("Picture").Value)
            End If

            If Temp.Fields("Cervical_Flag").Value Then
                Call AddBodyAreaNode("Cervical", "C" & ExerKey, ExerName, IIf(IsDBNull(Temp.Fields("PrimaryMin").Value), 0, Temp.Fields("PrimaryMin").Value), Temp.Fields("Exercise_Counter").Value, Temp.Fields("Exercise_Code").Value, Temp.Fields("Alignment").Value, Temp.Fields("Picture").Value)
            End If

            If Temp.Fields("Thoracic_Flag").Value Then
                Call AddBodyAreaNode("Thoracic", "T" & ExerKey, ExerName, IIf(IsDBNull(Temp.Fields("PrimaryMin").Value), 0, Temp.Fields("PrimaryMin").Value), Temp.Fields("Exercise_Counter").Value, Temp.Fields("Exercise_Code").Value, Temp.Fields("Alignment").Value, Temp.Fields("Picture").Value)
            End If

            If Temp.Fields("Lumbar_Flag").Value Then
                Call AddBodyAreaNode("Lumbar", "L" & ExerKey, ExerName, IIf(IsDBNull(Temp.Fields("PrimaryMin").Value), 0, Temp.Fields("PrimaryMin").Value), Temp.Fields("Exercise_Counter").Value, Temp.Fields("Exercise_Code").Value, Temp.Fields("Alignment").Value, Temp.Fields("Picture").Value)
            End If

            ' Abdominal takes prefix B because A belongs to Ankle. The letters must stay distinct
            ' across areas to keep the keys distinct.
            If Temp.Fields("Abdominal_Flag").Value Then
                Call AddBodyAreaNode("Abdominal", "B" & ExerKey, ExerName, IIf(IsDBNull(Temp.Fields("PrimaryMin").Value), 0, Temp.Fields("PrimaryMin").Value), Temp.Fields("Exercise_Counter").Value, Temp.Fields("Exercise_Code").Value, Temp.Fields("Alignment").Value, Temp.Fields("Picture").Value)
            End If

            If Temp.Fields("Hip_Flag").Value Then
                Call AddBodyAreaNode("Hip", "H" & ExerKey, ExerName, IIf(IsDBNull(Temp.Fields("PrimaryMin").Value), 0, Temp.Fields("PrimaryMin").Value), Temp.Fields("Exercise_Counter").Value, Temp.Fields("Exercise_Code").Value, Temp.Fields("Alignment").Value, Temp.Fields("Picture").Value)
            End If

            If Temp.Fields("Knee_Flag").Value Then
                Call AddBodyAreaNode("Knee", "K" & ExerKey, ExerName, IIf(IsDBNull(Temp.Fields("PrimaryMin").Value), 0, Temp.Fields("PrimaryMin").Value), Temp.Fields("Exercise_Counter").Value, Temp.Fields("Exercise_Code").Value, Temp.Fields("Alignment").Value, Temp.Fields("Picture").Value)
            End If

            If Temp.Fields("Ankle_Flag").Value Then
                Call AddBodyAreaNode("Ankle", "A" & ExerKey, ExerName, IIf(IsDBNull(Temp.Fields("PrimaryMin").Value), 0, Temp.Fields("PrimaryMin").Value), Temp.Fields("Exercise_Counter").Value, Temp.Fields("Exercise_Code").Value, Temp.Fields("Alignment").Value, Temp.Fields("Picture").Value)
            End If

            Temp.MoveNext()

        End While

        Temp.Close()

    End Function

    ''' <summary>
    ''' Adds one exercise node under the heading keyed Title. The tag joins alignment and picture
    ''' name, e.g. "V" and "P10" give "VP10". AfterSelect splits that back at the first character,
    ''' so Align must be exactly one character. When APrim is true, the node is bolded and filled
    ''' with the alternatives of its group.
    ''' </summary>
    Public Function AddBodyAreaNode(ByRef Title As String, ByRef Key As String, ByRef ExerName As String,
    ByRef APrim As Boolean, ByRef ECounter As Short, ByRef ECode As String, ByRef Align As String, ByRef Pic As String) As Boolean
        Dim TempN As UltraTreeNode
        Dim N As UltraTreeNode
        TempN = FindNode(TRExercise.Nodes, Title)
        N = New UltraTreeNode(Key, ExerName)
        TempN.Nodes.Add(N)
        N.Tag = (Align & Pic)
        If APrim = True Then
            N.Override.NodeAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
            Call PopulateAlternativeList(N, ECounter, ECode)
        End If
    End Function

    ''' <summary>
    ''' Adds as children of N every non-primary exercise sharing the GroupId of the
    ''' ExerciseAlternative row that marks this exercise as primary, in ExerciseOrder. Child keys
    ''' append code and counter to the parent key: parent "SA12" with alternative code "B" and
    ''' counter 7 gives "SA12B7". Backward parsing of that key yields the alternative's own code and
    ''' counter.
    ''' </summary>
    Public Function PopulateAlternativeList(ByRef N As UltraTreeNode, ByRef ECounter As Short, ByRef ECode As String) As Boolean
        Dim TempA As CADORecordset, Ttext As String, SQLA As String, TempN As UltraTreeNode

        TempA = New CADORecordset

        'The First Level Item will be the Primary
        '
        SQLA = "Select Exercise.Exercise_Counter, Exercise.Exercise_Code, Picture, Alignment, "
        SQLA = SQLA + "Exercise_Description, CommonName, ExerciseOrder From "
        SQLA = SQLA + "ExerciseAlternative, Exercise, Picture where Exercise.Exercise_Counter "
        SQLA = SQLA + "= ExerciseAlternative.Exercise_Counter and Exercise.Exercise_Code = "
        SQLA = SQLA + "ExerciseAlternative.Exercise_Code and Picture.Exercise_Counter = "
        SQLA = SQLA + "Exercise.Exercise_Counter and Picture.Exercise_Code = "
        SQLA = SQLA + "Exercise.Exercise_Code and Picture.Picture_Seq = 0 and Primary = False and "
        SQLA = SQLA + "GroupId = (Select GroupId from ExerciseAlternative where "
        SQLA = SQLA + "Primary = True and Exercise_Counter = " & ECounter & " and Exercise_Code = '"
        ' Single quotes in the code are doubled so the SQL string literal stays well formed.
        SQLA = SQLA + Replace(ECode, "'", "''") & "') order by ExerciseOrder"

        TempA.Open(SQLA, DB)
        While Not TempA.EOF
            ' Any exception while building a row's node drops that row, and the loop continues
            ' with the next one.
            Try
                Ttext = N.Key & TempA.Fields("Exercise_Code").Value & CStr(TempA.Fields("Exercise_Counter").Value)
                ' Unlike the main list, only a null CommonName falls back to the description. An
                ' empty string is shown as it is.
                If RBCommon.Checked And Not IsDBNull(TempA.Fields("CommonName").Value) Then
                    TempN = New UltraTreeNode(Ttext, TempA.Fields("CommonName").Value)
                    N.Nodes.Add(TempN)
                Else
                    TempN = New UltraTreeNode(Ttext, TempA.Fields("Exercise_Description").Value)
                    N.Nodes.Add(TempN)
                End If
                TempN.Tag = TempA.Fields("Alignment").Value & TempA.Fields("Picture").Value
            Catch ex As Exception

            End Try

            TempA.MoveNext()
        End While
        TempA.Close()

        Return True
    End Function

    ''' <summary>
    ''' Opens the alternative dialog for the selected node, for admin users only. Level 0 nodes are
    ''' the area headings, so only exercises or alternatives qualify.
    ''' </summary>
    Private Sub PBAddAlternative_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PBAddAlternative.Click
        Dim AlternativeF As New FmAlternative
        Dim S As String = ""
        Dim C As Short

        If Not Security.IsAdmin Then
            MsgBox("Only Administrative users may add Exercise Alternatives.")
            Exit Sub
        End If

        If TRExercise.ActiveNode Is Nothing OrElse TRExercise.ActiveNode.Level = 0 Then
            MsgBox("Select an Exercise.", MsgBoxStyle.OkOnly, Security.Title)
            Exit Sub
        Else
            ' Scans the key from its end, prepending one character at a time, until the newest
            ' character is one IsNumber rejects. Key "SA12" builds "2", "12", then "A12", giving
            ' code "A" and counter "12", and the area prefix is never reached.
            For C = TRExercise.ActiveNode.Key.Length To 1 Step -1
                S = Mid(TRExercise.ActiveNode.Key, C, 1) & S
                If Not IsNumber(S.Substring(0, 1)) Then
                    AlternativeF.ExerciseCode = S.Substring(0, 1)
                    AlternativeF.ExerciseCounter = S.Substring(1)
                    Exit For
                End If

            Next
        End If

        AlternativeF.ShowDialog(Me)
        ' Rebuilt after the modal dialog closes, so bolding and alternative children reflect any
        ' changes.
        PopulateExerciseList()

    End Sub

    Private Sub PBAddExercise_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PBAddExercise.Click
        Dim NewExercise As New FmEditExercise

        If Not Security.IsAdmin Then
            MsgBox("Only Administrative users may add Exercises.")
            Exit Sub
        End If

        ' The tree is rebuilt after the modal dialog closes, so a newly saved exercise appears.
        NewExercise.ShowDialog(Me)
        Call PopulateExerciseList()
    End Sub

    Private Sub PBCancel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PBCancel.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Deletes the selected exercise only when no row in ExerciseAlternative, ExerciseGroups,
    ''' History_Detail, Protocol or Pyramids refers to its code and counter. Once past the checks,
    ''' the tree is rebuilt whether or not the delete ran.
    ''' </summary>
    Private Sub PBDeleteExercise_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PBDeleteExercise.Click
        Dim Temp As CADORecordset, Code As String = "", S As String = "", Counter As Short, SQl As String

        'Open recordset
        Temp = New CADORecordset

        If Not Security.IsAdmin Then
            MsgBox("Only Administrative users may delete Exercises.")
            Exit Sub
        End If

        If TRExercise.ActiveNode Is Nothing OrElse TRExercise.ActiveNode.Level = 0 Then
            MsgBox("Select an Exercise.", MsgBoxStyle.OkOnly, Security.Title)
            Exit Sub
        Else
            If MsgBoxResult.No = MsgBox("Are you sure you want to delete this Exercise?", MsgBoxStyle.YesNo, Security.Title) Then Exit Sub
            ' Same backward scan as PBAddAlternative_Click, but the loop variable is reused.
            ' Assigning the parsed counter to it does not disturb the loop only because Exit For
            ' follows at once. Afterwards it holds the counter used in the SQL below, converted
            ' from the string by the assignment.
            For Counter = TRExercise.ActiveNode.Key.Length To 1 Step -1
                S = Mid(TRExercise.ActiveNode.Key, Counter, 1) & S
                If Not IsNumber(S.Substring(0, 1)) Then
                    Code = S.Substring(0, 1)
                    Counter = S.Substring(1)
                    Exit For
                End If

            Next

            'can't delete if tied to any other tables.
            SQl = "Select Exercise_Counter from ExerciseAlternative where Exercise_Counter = " & Counter
            ' UNION ALL stacks the matches from all five tables, so a single reference anywhere
            ' yields a row and blocks the delete.
            SQl = SQl & " and Exercise_Code = '" & Replace(Code, "'", "''") & "' union all "
            SQl = SQl & "Select Exercise_Counter from ExerciseGroups where Exercise_Counter = " & Counter
            SQl = SQl & " and Exercise_Code = '" & Replace(Code, "'", "''") & "' union all "
            SQl = SQl & "Select Exercise_Counter from History_Detail where Exercise_Counter = " & Counter
            SQl = SQl & " and Exercise_Code = '" & Replace(Code, "'", "''") & "' union all "
            SQl = SQl & "Select Exercise_Counter from Protocol where Exercise_Counter = " & Counter
            SQl = SQl & " and Exercise_Code = '" & Replace(Code, "'", "''") & "' union all "
            SQl = SQl & "Select Exercise_Counter from Pyramids where Exercise_Counter = " & Counter
            SQl = SQl & " and Exercise_Code = '" & Replace(Code, "'", "''") & "' "

            Temp.Open(SQl, DB)
            If Temp.RecordCount > 0 Then
                MsgBox("This Exercise may not be deleted because it has been associated to Clients and/or Goals.", MsgBoxStyle.OkOnly, Security.Title)
            Else
                Dim Trans As System.Data.OleDb.OleDbTransaction
                ' The three deletes share one transaction and are committed together. Picture and
                ' Exercise_Text rows go before the Exercise row they belong to.
                Trans = DB.BeginTransaction
                SQl = "Delete from Picture where Exercise_Counter = " & Counter
                SQl = SQl & " and Exercise_Code = '" & Replace(Code, "'", "''") & "'"
                DC.Execute(SQl, Trans)

                SQl = "Delete from Exercise_Text where Exercise_Counter = " & Counter
                SQl = SQl & " and Exercise_Code = '" & Replace(Code, "'", "''") & "'"
                DC.Execute(SQl, Trans)

                SQl = "Delete from Exercise where Exercise_Counter = " & Counter
                SQl = SQl & " and Exercise_Code = '" & Replace(Code, "'", "''") & "'"
                DC.Execute(SQl, Trans)
                Trans.Commit()
            End If

        End If
        Temp.Close()
        Call PopulateExerciseList()
    End Sub

    Private Sub PBEditAlternative_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PBEditAlternative.Click
        ' Editing alternatives uses the same dialog and admin check as adding, so this simply
        ' reruns that handler.
        PBAddAlternative_Click(PBAddAlternative, New System.EventArgs())
    End Sub

    ''' <summary>
    ''' Opens the edit dialog with the code and counter parsed from the selected key, using the same
    ''' backward scan as PBAddAlternative_Click.
    ''' </summary>
    Private Sub PBEditExercise_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PBEditExercise.Click
        Dim S As String = "", Counter As Short
        Dim EditExercise As New FmEditExercise
        If TRExercise.ActiveNode Is Nothing OrElse TRExercise.ActiveNode.Level = 0 Then
            MsgBox("Select an Exercise.", MsgBoxStyle.OkOnly, Security.Title)
            Exit Sub
        Else

            For Counter = TRExercise.ActiveNode.Key.Length To 1 Step -1
                S = Mid(TRExercise.ActiveNode.Key, Counter, 1) & S
                If Not IsNumber(S.Substring(0, 1)) Then
                    EditExercise.ExerciseCode = S.Substring(0, 1)
                    EditExercise.ExerciseCounter = S.Substring(1)
                    Exit For
                End If
            Next
        End If

        EditExercise.ShowDialog(Me)
        Call PopulateExerciseList()

    End Sub

    Private Sub PBHelp_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PBHelp.Click
        Call AppHelp(CType(Me, Form), "Add_Exercises.htm", "F")
    End Sub

    Private Sub PBOk_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PBOk.Click
        Me.Close()
    End Sub

    Private Sub TRExercise_AfterSelect(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinTree.SelectEventArgs) Handles TRExercise.AfterSelect
        Dim ANode As UltraTreeNode
        Dim Align As String
        Dim Pic As String

        ' Selection can be cleared, leaving no new node to show.
        If e.NewSelections.Count = 0 Then Exit Sub
        ANode = e.NewSelections(0)

        ' Area headings have no Tag, so Len is 0 and the picture is hidden. Exercise and
        ' alternative tags are split into the alignment letter and the picture name, both
        ' uppercased.
        If Len(ANode.Tag) > 0 Then
            Align = ANode.Tag.Substring(0, 1).ToUpper
            Pic = ANode.Tag.Substring(1).ToUpper

            Call ShowExercisePicture(Align, Pic, IMPic, 140, 140)
        Else
            IMPic.Visible = False
        End If

    End Sub

    ''' <summary>
    ''' Sizes the viewer by alignment letter, then loads the file named Pic with extension .cmp from
    ''' PicPath. With W and H of 140, "S" gives 140 by 140. "V" gives width 87.5, stored as 88 by
    ''' the integer conversion, by height 140. Any other letter gives 140 wide by 88 high.
    ''' </summary>
    Private Sub ShowExercisePicture(ByRef Align As String, ByRef Pic As String, ByRef Im As Leadtools.WinForms.RasterImageViewer, ByVal W As Short, ByVal H As Short)
        'Size picture so that it will completely fit within the specified area maintaining
        'existing aspect ratio.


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

        Call LoadPic(Im, PicPath & Pic & ".cmp")
        ' The viewer is made visible again here because selecting a heading hides it.
        Im.Visible = True

    End Sub

End Class
