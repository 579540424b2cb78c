Imports Infragistics.Win.UltraWinTree
Imports TxRapidSpell
Imports TXTextControl
Imports Leadtools.WinForms

''' <summary>
''' Dialog that links exercises to one goal, identified by GoalId and GoalCode. The caller must set
''' both before the form loads, because loading queries them. Changed records edits not yet saved.
''' </summary>
Friend Class FmExercises	
	Public GoalId As Short
	Public GoalCode As String
	Private DsExercise As New CADORecordset
	Private Changed As Boolean
	Private Sub EnGoal_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles EnGoal.TextChanged
		Changed = True
	End Sub
	
	Private Sub FmExercises_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load		
        Dim UseCommon As String = "ExerciseCommon"
        Dim Common As String = "True"
		' The designer leaves both buttons unchecked, so this assignment is what triggers the
		' first load of both trees.
		If GetReg(UseCommon, Common) = "True" Then
			RBCommon.Checked = True
		Else
			RBAnatomical.Checked = True
		End If
		' Checking a radio button above raises its CheckedChanged, which fills both trees and sets
		' EnGoal.Text through GetGoal. That raises TextChanged, so Changed must be cleared
		' afterwards or an untouched dialog would ask to save.
		Changed = False
	End Sub
	Public Function PopulateExerciseList() As Boolean
		'**********************************************************************
		'Description: This procedure takes the built criteria sql stmt and then
		'adds the where clause to get all the exercises that meet the selected
		'Criteria.  It then puts them on the screen in a list by their anatomical
		'names.  If the items have a '*' in front, that denotes there is a list
		'of alternative exercises (signifying that more than one exercise can be
		'used to target that body area).
		'
		'Parameters:    none
		'
		'Returns:       True/False
		'
		'Calls:         ModuleSearchCriteria
		'               AddBodyAreaNode
		'
		'Created:       Tuesday, May 21, 2002
		'**********************************************************************
		Dim strExDescription, strExCode As String
		Dim rsExercise As New CADORecordset
        Dim sql As String
        strExCode = ""
		'Initialize the treeview control
        sql = "SELECT Exercise.Exercise_Counter, Exercise.Exercise_Code, Exercise_Description, "
        sql = sql & "Exercise_Short_Description, "
        sql = sql & "Cervical_Flag, Thoracic_Flag, Lumbar_Flag,Shoulder_Flag, Elbow_Flag, "
        sql = sql & "Hip_Flag, Knee_Flag, Ankle_Flag, Abdominal_Flag, CommonName, Picture, "
        sql = sql & "Alignment, Count([ExerciseAlternative.Exercise_Counter]) AS "
        sql = sql & "AlternativeCount, Min(ExerciseAlternative.Primary) as PrimaryMin FROM "
        sql = sql & "(Exercise INNER JOIN  Picture ON "
        sql = sql & "(Exercise.Exercise_Counter = Picture.Exercise_Counter) AND "
        sql = sql & "(Exercise.Exercise_Code = Picture.Exercise_Code)) LEFT JOIN "
        sql = sql & "ExerciseAlternative ON (Exercise.Exercise_Code = "
        sql = sql & "ExerciseAlternative.Exercise_Code) AND (Exercise.Exercise_Counter "
        sql = sql & "= ExerciseAlternative.Exercise_Counter) where "
        ' The criteria text goes straight after where and before and, so it must be a complete
        ' condition on its own.
        sql = sql & ModuleSearchCriteria()
        ' Only the picture with sequence 0 is joined. Picture is in the GROUP BY, so further
        ' pictures would add further rows.
        sql = sql & " and Pediatrics_Flag = False and Picture_Seq = 0 "
        sql = sql & "Group by Exercise.Exercise_Counter, Exercise.Exercise_code, "
        sql = sql & "Exercise_Description, Exercise_Short_Description, Picture, Alignment, Cervical_Flag, "
        sql = sql & "Thoracic_Flag, Lumbar_Flag, Shoulder_Flag, Elbow_Flag, Hip_Flag, "
        sql = sql & "Knee_Flag, Ankle_Flag, Abdominal_Flag, CommonName ORDER BY "
        '
        If RBCommon.Checked Then
            ' Sorting by common name and then description keeps the order close to the names shown
            ' in common mode.
            sql = sql & "CommonName, Exercise_Description"
        Else
            sql = sql & "Exercise_Description"
        End If
        rsExercise.Open(sql, DB)
        '
        TRExercise.Nodes.Clear()
        TRExercise.Nodes.Add("Shoulder", "Shoulder")
        TRExercise.Nodes.Add("Elbow", "Elbow")
        TRExercise.Nodes.Add("Cervical", "Cervical")
        TRExercise.Nodes.Add("Thoracic", "Thoracic")
        TRExercise.Nodes.Add("Lumbar", "Lumbar")
        TRExercise.Nodes.Add("Abdominal", "Abdominal")
        TRExercise.Nodes.Add("Hip", "Hip")
        TRExercise.Nodes.Add("Knee", "Knee")
        TRExercise.Nodes.Add("Ankle", "Ankle")
        '
        Do While Not rsExercise.EOF
            ' In common mode an exercise without a common name falls back to its description.
            If RBCommon.Checked And Len(rsExercise.Fields("CommonName").Value) > 0 Then
                strExDescription = rsExercise.Fields("CommonName").Value
            Else
                strExDescription = rsExercise.Fields("Exercise_Description").Value
            End If
            strExCode = Trim(rsExercise.Fields("Exercise_Code").Value) & Trim(rsExercise.Fields("Exercise_Counter").Value)
            ' Each body-area flag adds a separate node whose key starts with that area's letter,
            ' so an exercise in several areas stays unique in the tree. Abdominal uses "B" because
            ' Ankle uses "A". A Null PrimaryMin, from no alternative rows in the left join, is
            ' passed as 0 so the node is not bolded.
            If rsExercise.Fields("Shoulder_Flag").Value Then
                AddBodyAreaNode("Shoulder", "S" & strExCode, strExDescription, IIf(IsDBNull(rsExercise.Fields("PrimaryMin").Value), 0, rsExercise.Fields("PrimaryMin").Value), rsExercise.Fields("Exercise_Counter").Value, rsExercise.Fields("Exercise_Code").Value, rsExercise.Fields("Alignment").Value, rsExercise.Fields("Picture").Value)
            End If
            If rsExercise.Fields("Elbow_Flag").Value Then
                AddBodyAreaNode("Elbow", "E" & strExCode, strExDescription, IIf(IsDBNull(rsExercise.Fields("PrimaryMin").Value), 0, rsExercise.Fields("PrimaryMin").Value), rsExercise.Fields("Exercise_Counter").Value, rsExercise.Fields("Exercise_Code").Value, rsExercise.Fields("Alignment").Value, rsExercise.Fields("Picture").Value)
            End If
            If rsExercise.Fields("Cervical_Flag").Value Then
                AddBodyAreaNode("Cervical", "C" & strExCode, strExDescription, IIf(IsDBNull(rsExercise.Fields("PrimaryMin").Value), 0, rsExercise.Fields("PrimaryMin").Value), rsExercise.Fields("Exercise_Counter").Value, rsExercise.Fields("Exercise_Code").Value, rsExercise.Fields("Alignment").Value, rsExercise.Fields("Picture").Value)
            End If
            If rsExercise.Fields("Thoracic_Flag").Value Then
                AddBodyAreaNode("Thoracic", "T" & strExCode, strExDescription, IIf(IsDBNull(rsExercise.Fields("PrimaryMin").Value), 0, rsExercise.Fields("PrimaryMin").Value), rsExercise.Fields("Exercise_Counter").Value, rsExercise.Fields("Exercise_Code").Value, rsExercise.Fields("Alignment").Value, rsExercise.Fields("Picture").Value)
            End If
            If rsExercise.Fields("Lumbar_Flag").Value Then
                AddBodyAreaNode("Lumbar", "L" & strExCode, strExDescription, IIf(IsDBNull(rsExercise.Fields("PrimaryMin").Value), 0, rsExercise.Fields("PrimaryMin").Value), rsExercise.Fields("Exercise_Counter").Value, rsExercise.Fields("Exercise_Code").Value, rsExercise.Fields("Alignment").Value, rsExercise.Fields("Picture").Value)
            End If
            If rsExercise.Fields("Abdominal_Flag").Value Then
                AddBodyAreaNode("Abdominal", "B" & strExCode, strExDescription, IIf(IsDBNull(rsExercise.Fields("PrimaryMin").Value), 0, rsExercise.Fields("PrimaryMin").Value), rsExercise.Fields("Exercise_Counter").Value, rsExercise.Fields("Exercise_Code").Value, rsExercise.Fields("Alignment").Value, rsExercise.Fields("Picture").Value)
            End If
            If rsExercise.Fields("Hip_Flag").Value Then
                AddBodyAreaNode("Hip", "H" & strExCode, strExDescription, IIf(IsDBNull(rsExercise.Fields("PrimaryMin").Value), 0, rsExercise.Fields("PrimaryMin").Value), rsExercise.Fields("Exercise_Counter").Value, rsExercise.Fields("Exercise_Code").Value, rsExercise.Fields("Alignment").Value, rsExercise.Fields("Picture").Value)
            End If
            If rsExercise.Fields("Knee_Flag").Value Then
                AddBodyAreaNode("Knee", "K" & strExCode, strExDescription, IIf(IsDBNull(rsExercise.Fields("PrimaryMin").Value), 0, rsExercise.Fields("PrimaryMin").Value), rsExercise.Fields("Exercise_Counter").Value, rsExercise.Fields("Exercise_Code").Value, rsExercise.Fields("Alignment").Value, rsExercise.Fields("Picture").Value)
            End If
            If rsExercise.Fields("Ankle_Flag").Value Then
                AddBodyAreaNode("Ankle", "A" & strExCode, strExDescription, IIf(IsDBNull(rsExercise.Fields("PrimaryMin").Value), 0, rsExercise.Fields("PrimaryMin").Value), rsExercise.Fields("Exercise_Counter").Value, rsExercise.Fields("Exercise_Code").Value, rsExercise.Fields("Alignment").Value, rsExercise.Fields("Picture").Value)
            End If
            rsExercise.MoveNext()
        Loop
        'Close recordset
        rsExercise.Close()
		
	End Function
	Public Function AddBodyAreaNode(ByRef Title As String, ByRef Key As String, ByRef ExerName As String, ByRef APrim As Boolean, ByRef ECounter As Short, ByRef ECode As String, ByRef Align As String, ByRef Pic As String) As Boolean
		'**********************************************************************
		'Description: This procedure adds the nodes to the treeview control.  The
		'BodyArea name is the main node, and then each exercise that is associated
		'with that main node is added.  If the exercise has more than one
		'Alternative, It is bolded, meaning that you can click on it to bring up
		'a list of alternatives to it.
		'
		'Parameters:    Title - GroupName
		'               Key - Key to be entered into the table
		'               ExerName - Exercise Name
		'               APrim - Is there an Alternative list associated with it
		'               ECounter - Exercise Counter
		'               ECode - Exercise Code
		'
		'Returns:       True/False
		'
		'Created:       Tuesday, May 21, 2002
		'**********************************************************************
		'Add nodes to treeview control
		Dim node As UltraTreeNode
		Dim parentnode As UltraTreeNode
		' The body-area parent must already exist; PopulateExerciseList adds all nine before any
		' exercise.
		parentnode = FindNode(TRExercise.Nodes, Title)
		node = New UltraTreeNode(Key, ExerName)
		parentnode.Nodes.Add(node)
		'Add image name that you will use to find the image
		'in the Picture Table.
		'add the tag with the alignment as the first
		'character and the image name as the rest of it
		node.Tag = Align & Pic
		' Bold marks an exercise with alternatives, as Label4 and Label5 tell the user. Its child
		' nodes are the alternatives.
		If APrim Then
			node.Override.NodeAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
			PopulateAlternativeList(node, ECounter, ECode)
		End If
	End Function
	Public Function PopulateAlternativeList(ByRef N As UltraTreeNode, ByRef ECounter As Short, ByRef ECode As String) As Boolean
		'************************************************************************
		'Description:   This Function populates the treeview control with
		'               alternative exercises to the main exercise.
		'
		'Parameters:    N - Node to which to look for alternatives
		'               ECounter - the Exercise Counter of the exercise to
		'                           be checked.
		'               ECode - the Exercise Code of the exercise to be checked
		'
		'Returns:       True
		'
		'Created:       08/12/2002
		'************************************************************************
		Dim sql, Nstr As String
		'Set up variable for the first
		Dim rsAlternative As New CADORecordset
		Dim node As UltraTreeNode
		'Open the alternative exercise list for the one that is chosen
		sql = "Select Exercise.Exercise_Counter, Exercise.Exercise_Code, Picture, Alignment, "
		sql = sql & "Exercise_Description, CommonName, ExerciseOrder From "
		sql = sql & "ExerciseAlternative, Exercise, Picture where Exercise.Exercise_Counter "
		sql = sql & "= ExerciseAlternative.Exercise_Counter and Exercise.Exercise_Code = "
		sql = sql & "ExerciseAlternative.Exercise_Code and Picture.Exercise_Counter = "
		sql = sql & "Exercise.Exercise_Counter and Picture.Exercise_Code = "
		sql = sql & "Exercise.Exercise_Code and Primary = False and "
		' The subquery finds the group in which this exercise is primary. Primary = False then
		' lists the other members, not the exercise itself.
		sql = sql & "GroupId = (Select GroupId from ExerciseAlternative where "
		sql = sql & "Primary = True and Exercise_Counter = " & CStr(ECounter) & " and Exercise_Code = '"
		sql = sql & Replace(ECode, "'", "''") & "') order by ExerciseOrder"
		rsAlternative.Open(sql, DB)
		Do While Not rsAlternative.EOF
			' Child keys extend the parent key, so "SA12" plus "B7" gives "SA12B7". The same
			' alternative under different parents stays unique, and the key still ends in its own
			' code and counter.
			Nstr = N.Key & rsAlternative.Fields("Exercise_Code").Value & CStr(rsAlternative.Fields("Exercise_Counter").Value)
			If RBCommon.Checked And Not IsDBNull(rsAlternative.Fields("CommonName").Value) Then
				node = New UltraTreeNode(Nstr, rsAlternative.Fields("CommonName").Value)
				N.Nodes.Add(node)
			Else
				node = New UltraTreeNode(Nstr, rsAlternative.Fields("Exercise_Description").Value)
				N.Nodes.Add(node)
			End If
			' As for main nodes, Tag is the alignment letter followed by the picture name.
			node.Tag = rsAlternative.Fields("Alignment").Value & rsAlternative.Fields("Picture").Value
			rsAlternative.MoveNext()
		Loop
        'Close recordset
		rsAlternative.Close()
		PopulateAlternativeList = True
	End Function
	Private Sub FmExercises_FormClosing(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
		'This is a new upward if statement to ask to save if the
		'fields have changed.
		Dim response As MsgBoxResult
		' Only administrators are asked; for others the dialog closes and edits are dropped.
		' Cancel, or a failed validation after Yes, keeps the form open.
		If Changed And Security.IsAdmin Then
			response = MsgBox("Do you wish to save before exiting?", MsgBoxStyle.YesNoCancel, Security.Title)
			If response = MsgBoxResult.Yes Then
				If ValidateExercise() Then
					SaveExercise()
				Else
					eventArgs.Cancel = True
				End If
			ElseIf response = MsgBoxResult.Cancel Then
				eventArgs.Cancel = True
			End If
		End If
	End Sub
	
	Private Sub PBAlternative_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PBAlternative.Click
        '**********************************************************************
		'Description: This shows the Alternative form.
		'Parameters:
		'
		'Returns:       True/False
		'
		'Created:       Tuesday, May 21, 2002
		'**********************************************************************
		Dim ff As New FmAlternative
        Dim KeyTemp As String = ""
        If TRExercise.ActiveNode Is Nothing Then
            MsgBox("Select an Exercise on the left.", MsgBoxStyle.OkOnly, Security.Title)
        ElseIf TRExercise.ActiveNode.Level = 0 Then
            MsgBox("Select an Exercise not a category.", MsgBoxStyle.OkOnly, Security.Title)
        Else
            Dim count As Short
            For count = TRExercise.ActiveNode.Key.Length To 1 Step -1
                KeyTemp = Mid(TRExercise.ActiveNode.Key, count, 1) & KeyTemp
                If Not IsNumber(KeyTemp.Substring(0, 1)) Then
                    ff.ExerciseCode = KeyTemp.Substring(0, 1)
                    ff.ExerciseCounter = KeyTemp.Substring(1)
                    Exit For
                End If
            Next
            ' After the alternatives dialog closes, the left tree is rebuilt so bolding and child
            ' nodes reflect any changes made there. Pending edits are saved only for administrators
            ' and only if they validate.
            ' GetGoal then reloads the name and the right list from the database, replacing
            ' anything left unsaved.
            ff.ShowDialog(Me)
            PopulateExerciseList()
            If Changed And Security.IsAdmin Then
                If ValidateExercise() Then
                    SaveExercise()
                End If
            End If
            GetGoal()
        End If
        ff.Dispose()
	End Sub
	Private Sub PBCancel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PBCancel.Click
		Me.Close()
	End Sub
	Private Sub PBDownTest_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PBDownTest.Click
		'******************************************************************************
		'Description:   This Procedure allows the User to Switch an
		'               exercise with the one after it in the list.
		'
        'Parameters:    Event Args Stuff
        '
        'Returns:       none
        '******************************************************************************
        Dim tmpNum As Short
		Dim tmpNode As UltraTreeNode

		If TRSelected.ActiveNode Is Nothing Then
			MsgBox("Select an Exercise on the right to change the order.", MsgBoxStyle.OkOnly, Security.Title)
			'check to see if the node is at the end of the list, if it
			'is already then don't do anything.
		ElseIf TRSelected.ActiveNode.Index = TRSelected.Nodes.Count - 1 Then
			MsgBox("The Exercise is already at the bottom of the list", MsgBoxStyle.OkOnly, Security.Title)
		Else
			tmpNode = TRSelected.ActiveNode
			' The index is read before removal so the node can go back one place lower. The check
			' above keeps tmpNum + 1 inside the list.
			tmpNum = tmpNode.Index
			TRSelected.Nodes.Remove(tmpNode)
			TRSelected.Nodes.Insert(tmpNum + 1, tmpNode)
            ' The moved node is reselected and made active so repeated clicks keep moving the same
            ' exercise.
            TRSelected.Nodes(tmpNum + 1).Selected = True
			TRSelected.ActiveNode = TRSelected.Nodes(tmpNum + 1)
		End If
		
	End Sub
	Private Sub PBHelp_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PBHelp.Click
		Call AppHelp(Me, "Assoc_Ex_Goal.htm", "F")
	End Sub
	
	Private Sub PBLeft_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PBLeft.Click
		'This procedure moves one from the right side of the form to the
		'left side just removing it from the treeview control on the right.
		If TRSelected.ActiveNode Is Nothing Then
			MsgBox("Select an Exercise on the right to move it.", MsgBoxStyle.OkOnly, Security.Title)
			Exit Sub
		Else
			' Removing an exercise here only drops it from the goal; the left tree is not touched.
			TRSelected.ActiveNode.Remove()
		End If
		Changed = True
	End Sub
	Private Sub PBOk_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PBOk.Click
        '***********************************************************************************************
        'Description:   This event is the click for the OK button.  It first calls the function
        '               ValidateExercise to make sure that all fields have been filled in characters.
        '               If everything checks out then it calls the function SaveExercise to save them.
        'Parameters:    none
        'Returns:       True or False
        '
        'Created:       Tuesday, May 21, 2002
        '***********************************************************************************************
        If Not Security.IsAdmin Then
            MsgBox("Only Administrative users may add Exercises to Goals.")
        ElseIf ValidateExercise() Then
            ' SaveExercise clears Changed, so the Close below does not ask again in FormClosing.
            SaveExercise()
            Me.Close()
        End If
    End Sub
	Private Sub PBRight_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PBRight.Click
		'This function moves a node from the left description to the
		'right Selected treeview control
		Dim tmpExerciseCode As String = ""
		Dim tmpAlign As String
		Dim tmpPic As String
		Dim KeyTemp As String
		Dim tmpExerciseCounter As Short
        Dim KeyTemp2 As String = ""
        Dim count As Short
		Dim tmpNode As UltraTreeNode
        If TRExercise.ActiveNode Is Nothing Then
            MsgBox("Select an Exercise on the left to move it.", MsgBoxStyle.OkOnly, Security.Title)
        ElseIf Not IsNumber((TRExercise.ActiveNode.Key.Substring(TRExercise.ActiveNode.Key.Length - 1))) Then
            MsgBox("Select an Exercise on the left to move it.", MsgBoxStyle.OkOnly, Security.Title)
        Else
            tmpNode = TRExercise.ActiveNode
            For count = tmpNode.Key.Length To 1 Step -1
                KeyTemp2 = Mid(tmpNode.Key, count, 1) & KeyTemp2
                ' Left keys are a body-area letter, then the exercise code, then the counter.
                ' Alternatives append their own code and counter. Walking back from the end until
                ' the collected text starts with a non-digit gives the last code and counter. For
                ' "SA12" the walk stops at "A12", giving code "A" and counter 12. For the
                ' alternative "SA12B7" it stops at "B7". Only one character is taken as the code.
                If Not IsNumber(KeyTemp2.Substring(0, 1)) Then
                    tmpExerciseCode = KeyTemp2.Substring(0, 1)
                    tmpExerciseCounter = KeyTemp2.Substring(1)
                    Exit For
                End If
            Next
            ' The right-hand key is code plus counter with no area letter, the same form
            ' GetGoalExercises builds. An exercise picked under two body areas, or already saved,
            ' therefore gets the same key.
            KeyTemp = Trim(tmpExerciseCode) & Trim(CStr(tmpExerciseCounter))
            tmpAlign = tmpNode.Tag.substring(0, 1)
            tmpPic = tmpNode.Tag.Substring(1)
            Try
                ' Nodes.Add throws on a duplicate key, and that exception is what reports an
                ' exercise as already chosen.
                TRSelected.Nodes.Add(KeyTemp, tmpNode.Text)
            Catch ex As Exception
                MsgBox("This Exercise has already been selected.", MsgBoxStyle.OkOnly, Security.Title)
                Exit Sub
            End Try
            TRSelected.Nodes(KeyTemp).Tag = tmpNode.Tag
            Changed = True
        End If
    End Sub
    Private Sub PBUpTest_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PBUpTest.Click
        '******************************************************************************
        'Description:   This Procedure allows the User to Switch an
        '               exercise with the one before it on the list.
        '
        'Parameters:    Event Args Stuff
        '
        'Returns:       none
        '******************************************************************************
        Dim tmpNum As Short
        Dim tmpNode As UltraTreeNode
        If TRSelected.ActiveNode Is Nothing Then
            MsgBox("Select an Exercise on the right to change the order.", MsgBoxStyle.OkOnly, Security.Title)
        ElseIf TRSelected.ActiveNode.Index = 0 Then
            MsgBox("The Exercise is already at the top of the list", MsgBoxStyle.OkOnly, Security.Title)
        Else
            tmpNode = TRSelected.ActiveNode
            ' The index is read before removal. The check above keeps tmpNum - 1 at 0 or more.
            tmpNum = tmpNode.Index
            TRSelected.Nodes.Remove(tmpNode)
            TRSelected.Nodes.Insert(tmpNum - 1, tmpNode)
            TRSelected.Nodes(tmpNum - 1).Selected = True
            TRSelected.ActiveNode = TRSelected.Nodes(tmpNum - 1)
        End If
    End Sub
    Private Sub RBAnatomical_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles RBAnatomical.CheckedChanged
        'If the radio button is clicked (Anatomical Names) then 
        '      the list is populated with anatomical names
        '
        'Created    Tuesday, May 21, 2002

        If eventSender.Checked Then
            ' Both buttons raise CheckedChanged on a switch, and only the newly checked one gets
            ' here, so the reload runs once. GetGoal rebuilds the right list so its names follow
            ' the chosen naming.
            PopulateExerciseList()
            If Changed And Security.IsAdmin Then
                If ValidateExercise() Then
                    SaveExercise()
                End If
            End If
            GetGoal()
        End If
    End Sub
    Private Sub RBCommon_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles RBCommon.CheckedChanged
        'if the radio Button is clicked (Common Names) then 
        '      the list is populated with common names
        '
        'Created    Tuesday, May 21, 2002

        If eventSender.Checked Then
            ' Same reload as for anatomical names, run only for the newly checked button.
            PopulateExerciseList()
            If Changed And Security.IsAdmin Then
                If ValidateExercise() Then
                    SaveExercise()
                End If
            End If
            GetGoal()
        End If
    End Sub
    Private Sub TRExercise_DoubleClick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TRExercise.DoubleClick
        PBRight_Click(PBRight, New System.EventArgs())
    End Sub
    Private Sub TRExercise_AfterSelect(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinTree.SelectEventArgs) Handles TRExercise.AfterSelect
        'This function takes the selected node and reads its tag to get
        'which Alignment to use (horizontal or vertical) and the picture name,
        'then shows the picture.
        'Set up variables
        Dim Align, Pic As String
        ' Body-area nodes carry no Tag, so the picture is hidden when one of them is picked.
        If e.NewSelections.Count = 0 Then
            Exit Sub
        ElseIf Len(e.NewSelections(0).Tag) > 0 Then
            Align = e.NewSelections(0).Tag.Substring(0, 1).ToUpper
            Pic = e.NewSelections(0).Tag.Substring(1).ToUpper
            ShowExercisePicture(Align, Pic, ImPic, 100, 100)
        Else
            ImPic.Visible = False
        End If
    End Sub
    Private Sub ShowExercisePicture(ByRef Align As String, ByRef Pic As String, ByRef Im As Leadtools.WinForms.RasterImageViewer, ByVal W As Short, ByVal H As Short)
        'Loads a picture into a form-up to 3 views
        'Parameters:    Align - Alignment (Horizontal or vertical)
        '               Pic - name of the picutre
        '               Im - the viewer on the screen
        '               w - width it is to be shown
        '               h - height it is to be shown
        'Returns:       none
        'Modifies:      none
        'Calls:         LoadPic
        '
        'Created:       07/03/02
        '***************************************************************************
        If Align = "S" Then
            Im.Width = W
            Im.Height = H
        ElseIf Align = "V" Then
            ' Vertical pictures keep the height and narrow the width; other non-square ones keep
            ' the width and lose height. With 100 the viewer becomes 62 by 100, since 62.5 rounds
            ' to the even integer when converted.
            Im.Width = W * 0.625
            Im.Height = H
        Else
            Im.Width = W
            Im.Height = H * 0.625
        End If
        LoadPic(Im, PicPath & Pic & ".cmp")
        Im.Visible = True
    End Sub
    Public Function GetGoal() As Boolean
        'this function gets the GoalName for the screen
        'Parameters -   none
        'Returns - True or False for success
        '
        Dim Goals As New CADORecordset
        Dim Sql As String
        Sql = "Select Description from Goals where GoalId = " & CStr(GoalId) & " and "
        Sql = Sql & "GoalCode = '" & Replace(GoalCode, "'", "''") & "'"
        Goals.Open(Sql, DB)
        EnGoal.Text = Goals.Fields("Description").Value
        Goals.Close()
        ' The name and the selected exercises are refreshed together; callers rely on GetGoal to
        ' reload both.
        GetGoalExercises()
        GetGoal = True
    End Function
    Public Function GetGoalExercises() As Boolean
        'this function gets the Goal Specific Information
        'Parameters -   none
        'Returns - True or False for success
        'Created    8/01/02
        'Modified   08/12/02 - added the check for primary exercises
        Dim GoalEx As New CADORecordset
        Dim Node As UltraTreeNode
        Dim Temp As String
        Dim Sql As String
        Sql = "SELECT Exercise.Exercise_Counter, Exercise.Exercise_Code, "
        Sql = Sql & "Exercise.Exercise_Description, Exercise.CommonName, "
        Sql = Sql & "Picture.Picture, Picture.Alignment, "
        Sql = Sql & "Count(ExerciseAlternative.Exercise_Counter) AS ExerciseCount, "
        Sql = Sql & "Min(ExerciseAlternative.Primary) As PrimaryMin, "
        Sql = Sql & "ExerciseGroups.ExerciseOrder FROM ((Exercise INNER JOIN Picture "
        Sql = Sql & "ON (Exercise.Exercise_Code = Picture.Exercise_Code) AND "
        Sql = Sql & "(Exercise.Exercise_Counter = Picture.Exercise_Counter)) INNER JOIN "
        Sql = Sql & "ExerciseGroups ON (Exercise.Exercise_Code = "
        Sql = Sql & "ExerciseGroups.Exercise_Code) AND (Exercise.Exercise_Counter = "
        Sql = Sql & "ExerciseGroups.Exercise_Counter)) LEFT JOIN ExerciseAlternative ON "
        Sql = Sql & "(Exercise.Exercise_Code = ExerciseAlternative.Exercise_Code) AND "
        Sql = Sql & "(Exercise.Exercise_Counter = ExerciseAlternative.Exercise_Counter) "
        Sql = Sql & "where Picture.Picture_Seq = 0 and ExerciseGroups.GoalId = " & CStr(GoalId) & " and "
        Sql = Sql & "ExerciseGroups.GoalCode = '" & Replace(GoalCode, "'", "''") & "' "
        Sql = Sql & "GROUP BY Exercise.Exercise_Counter, "
        Sql = Sql & "Exercise.Exercise_Code, Exercise.Exercise_Description, "
        Sql = Sql & "Exercise.CommonName, Picture.Picture, Picture.Alignment, "
        Sql = Sql & "ExerciseGroups.ExerciseOrder order by ExerciseGroups.ExerciseOrder"
        GoalEx.Open(Sql, DB)
        TRSelected.Nodes.Clear()
        Do While Not GoalEx.EOF
            ' Code plus counter is the key form PBRight builds, so adding an exercise already
            ' saved for the goal is caught as a duplicate.
            Temp = GoalEx.Fields("Exercise_Code").value & GoalEx.Fields("Exercise_Counter").value.ToString
            If RBCommon.Checked And Not IsDBNull(GoalEx.Fields("CommonName").Value) Then
                Node = TRSelected.Nodes.Add(Temp, GoalEx.Fields("CommonName").Value)
            Else
                Node = TRSelected.Nodes.Add(Temp, GoalEx.Fields("Exercise_Description").Value)
            End If
            Node.Tag = GoalEx.Fields("Alignment").value & GoalEx.Fields("Picture").value
            GoalEx.MoveNext()
        Loop
        GoalEx.Close()
        GetGoalExercises = True
    End Function
    Private Sub TRSelected_AfterSelect(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinTree.SelectEventArgs) Handles TRSelected.AfterSelect
        'This function takes the selected node and reads its tag to get
        'which Alignment to use (horizontal or vertical) and the picture name,
        'then shows the picture.
        If TRSelected.ActiveNode Is Nothing Then Exit Sub
        ' Both ways of adding to the right tree, PBRight and GetGoalExercises, set Tag. The
        ' alignment letter is passed here as stored.
        ShowExercisePicture(TRSelected.ActiveNode.Tag.substring(0, 1), TRSelected.ActiveNode.Tag.substring(1), ImPic, 100, 100)
    End Sub
    Public Function ValidateExercise() As Boolean
        '***********************************************************************************************
        'Description:   This function checks for errors in filling out the form.  It also checks
        '               to make sure that all of the fields are filled in.
        'Parameters:    none
        '
        'Returns:       True or False
        '
        'Created:       Tuesday, May 21, 2002
        '***********************************************************************************************
        If Len(Trim(EnGoal.Text)) < 1 Then
            ' A blank or whitespace-only name fails, and so does an empty right list, since a save
            ' would then leave the goal with no exercises.
            MsgBox("Goal Name is required.", MsgBoxStyle.OkOnly, Security.Title)
            EnGoal.Focus()
            ValidateExercise = False
            Exit Function
        ElseIf TRSelected.Nodes.Count < 1 Then
            MsgBox("Select at least one Exercise for the Goal.", MsgBoxStyle.OkOnly, Security.Title)
            ValidateExercise = False
            Exit Function
        End If
        ValidateExercise = True
    End Function
    Public Function SaveExercise() As Boolean
        '***********************************************************************************************
        'Description:   This Function saves the goal name and its exercises in the database
        '***********************************************************************************************
        Dim SQL As String
        Dim ExCounter As Short
        Dim ExCode As String
        Dim Node As UltraTreeNode
        SQL = "Update Goals Set Description = '"
        SQL &= Trim(DeQuote(EnGoal.Text, False)) & "' where "
        SQL = SQL & "GoalId = " & CStr(GoalId)
        ' Quotes in GoalCode are doubled for the SQL literal, so a'b is sent as a''b.
        SQL &= " and GoalCode = '" & Replace(GoalCode, "'", "''") & "'"
        DC.Execute(SQL)
        ' Add the Goals Exercises into the GoalExercises Table
        SQL = "Delete from ExerciseGroups where GoalId = " & CStr(GoalId) & " and GoalCode = '"
        SQL &= Replace(GoalCode, "'", "''") & "'"
        DC.Execute(SQL)
        ' ExerciseOrder is the node's zero-based position, so three exercises are stored as 0, 1
        ' and 2 in the order shown.
        For Each Node In TRSelected.Nodes
            ' Right-hand keys are a one-character code followed by the counter, so "A12" gives
            ' code "A" and counter 12.
            ExCounter = CInt(Node.Key.Substring(1))
            ExCode = Node.Key.Substring(0, 1)

            SQL = "Insert into ExerciseGroups (GoalId, GoalCode, Exercise_Counter, Exercise_Code, "
            SQL = SQL & "ExerciseOrder) values (" & CStr(GoalId) & ", '" & Replace(GoalCode, "'", "''") & "', "
            SQL = SQL & ExCounter.ToString & ", '" & Replace(ExCode, "'", "''") & "', " & Node.Index.ToString & ")"
            DC.Execute(SQL)
        Next
        Changed = False
        SaveExercise = True
    End Function
End Class
