' Drives the program and settings tabs of the main form. Three Infragistics trees list the
' warm-up, workout and cool-down exercises under type codes U, M and D, and a grid holds each
' exercise's settings. Button handlers update the shared Exercises collection first, then either
' move a tree node directly or rebuild all three trees with Exercises.GetList, so the trees follow
' the collection. Grid handlers bulk-edit a column through an FmGrid dialog and offer database
' alternatives from a right-click menu. They also style rows when they load and check numeric
' cells before an edit ends. RBCommon chooses common names over descriptions throughout, and
' PBUp_Click sets the form's Changed flag.
Partial Public Class FmMain
    Inherits System.Windows.Forms.Form

#Region "Declarations"

    Public WithEvents PBUpWarmUp As System.Windows.Forms.Button
    Public WithEvents PBUpWorkout As System.Windows.Forms.Button
#End Region

#Region "Buttons"
    ''' <summary>
    ''' One handler serves all three up buttons. The sender's Name picks the tree and type code, and
    ''' any sender that is neither of the first two names is treated as the cool-down button.
    ''' </summary>
    Private Sub PBUp_Click(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles PBUpWarmUp.Click, PBUpWorkout.Click, PBUpCoolDown.Click
        Dim Counter As Short
        Dim Code As String
        Dim Index As Short
        Dim [Type] As String
        Dim Node As Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim Tree As Infragistics.Win.UltraWinTree.UltraTree
        If eventSender.Name = "PBUpWarmUp" Then
            Tree = TRWarmUp
            [Type] = "U"
        ElseIf eventSender.Name = "PBUpWorkout" Then
            Tree = TRWorkout
            [Type] = "M"
        Else
            Tree = TRCoolDown
            [Type] = "D"
        End If
        ' Both guards return before the collection is touched, so a failed move leaves the
        ' collection and the tree unchanged.
        If Tree.ActiveNode Is Nothing Then
            MsgBox("Select an Exercise on the right to change the order.", , Security.Title)
            Exit Sub
        End If
        If Tree.ActiveNode.Index = 0 Then
            MsgBox("The Exercise is already at the top of the list", , Security.Title)
            Exit Sub
        End If

        Node = Tree.ActiveNode
        ' Node keys are a one-character exercise code followed by the numeric counter. For
        ' example, key "A12" gives Code "A" and Counter 12.
        Code = Node.Key.Substring(0, 1)
        Counter = CShort(Node.Key.Substring(1))
        ' The collection is reordered first, and then the tree node is moved by hand to match,
        ' without rebuilding the tree. A node at index 3 is removed and reinserted at index 2,
        ' then selected and made active.
        Exercises.MoveUp(Counter, Code, [Type])
        Index = CShort(Node.Index)
        Tree.Nodes.Remove(Node)
        Tree.Nodes.Insert(Index - 1, Node)
        Tree.Nodes(Index - 1).Selected = True
        Tree.ActiveNode = Tree.Nodes(Index - 1)
        Changed = True
    End Sub

    Private Sub PBVary_Click(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles PBVary.Click
        ' Vary changes the collection as a whole, so all three trees are rebuilt instead of
        ' patching individual nodes.
        Exercises.Vary()
        Exercises.GetList(TRWarmUp, "U", RBCommon.Checked)
        Exercises.GetList(TRWorkout, "M", RBCommon.Checked)
        Exercises.GetList(TRCoolDown, "D", RBCommon.Checked)
    End Sub

    Private Sub PBNext_Click(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles PBNext.Click
        ' Moving to the next tab needs at least one exercise in any of the three lists, and the
        ' next tab is the one directly after the current one.
        If TRWarmUp.Nodes.Count > 0 Or TRWorkout.Nodes.Count > 0 Or TRCoolDown.Nodes.Count > 0 Then
            TBMain.SelectedTab = TBMain.Tabs(TBMain.SelectedTab.Index + 1)
        Else
            MsgBox("Exercises must be selected before settings may be specified.", , Security.Title)
        End If
    End Sub

    Private Sub PBViewExercises_Click(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles PBViewExercises.Click
        ' The dialog is modal, so the client's exercises are reloaded only after it closes.
        FmExercise.ShowDialog()
        GetClientExercises()
    End Sub

    Private Sub PBExpert_Click(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles PBExpert.Click
        Dim Version As String
        Dim Path As String
        ' The ElteTo folder is read from an ini file beside the executable, and the registry value
        ' Link is used when the ini gives an empty string. The exe name is appended directly to
        ' it, so the stored folder must end with a path separator.
        Dim ElteTo As String = GetIni("ElteTo", "Link", My.Application.Info.DirectoryPath & "\ElteTo.ini")
        If ElteTo = "" Then ElteTo = GetReg("Link", "")

        If ElteTo <> "" Then
            ' Registry sections are probed newest first, and the first one with a non-empty
            ' DBMPath decides the version name and subfolder. If none matches, the last branch
            ' chooses the oldest version with no subfolder.
            If GetSetting("Total PT Fitness Exercise V6", "OBVETRAExercise", "DBMPath", "") <> "" Then
                Version = "Total PT Fitness Exercise V6"
                Path = "\TPTFEX"
            ElseIf GetSetting("Exercise Expert V6", "ExerciseExpert", "DBMPath", "") <> "" Then
                Version = "Exercise Expert V6"
                Path = "\EXPERT"
            ElseIf GetSetting("Exercise Pro - Active Care V6", "ActiveCare", "DBMPath", "") <> "" Then
                Version = "Exercise Pro - Active Care V6"
                Path = "\ACTIVE"
            ElseIf GetSetting("Exercise Pro V6", "ExercisePro", "DBMPath", "") <> "" Then
                Version = "Exercise Pro V6"
                Path = ""
            ElseIf GetSetting("Exercise Expert V5", "ExerciseExpert", "DBMPath", "") <> "" Then
                Version = "Exercise Expert V5"
                Path = "\EXPERT"
            ElseIf GetSetting("Exercise Pro - Active Care V5", "ActiveCare", "DBMPath", "") <> "" Then
                Version = "Exercise Pro - Active Care V5"
                Path = "\ACTIVE"
            ElseIf GetSetting("Exercise Pro V5", "ExercisePro", "DBMPath", "") <> "" Then
                Version = "Exercise Pro V5"
                Path = ""
            ElseIf GetSetting("Exercise Expert", "ExerciseExpert", "DBMPath", "") <> "" Then
                Version = "Exercise Expert"
                Path = "\EXPERT"
            ElseIf GetSetting("Exercise Pro - Active Care", "ActiveCare", "DBMPath", "") <> "" Then
                Version = "Exercise Pro - Active Care"
                Path = "\ACTIVE"
            Else
                Version = "Exercise Pro"
                Path = ""
            End If

            ' InStr returns a position, and any nonzero position counts as True. A version name
            ' containing "V5" therefore launches Expro5.exe. The form's window handle and the
            ' current client id go to the launched program.
            If InStr(1, Version, "V6") Then
                LaunchApp(Version, ElteTo & "Expro6.exe", Path, Me.Handle.ToInt32, Client.ClientId)
            ElseIf InStr(1, Version, "V5") Then
                LaunchApp(Version, ElteTo & "Expro5.exe", Path, Me.Handle.ToInt32, Client.ClientId)
            Else
                LaunchApp(Version, ElteTo & "Expro4.exe", Path, Me.Handle.ToInt32, Client.ClientId)
            End If
        Else
            MsgBox("Purchase Exercise Expert or upgrade Exercise Expert to use this functionality. Contact " & GetReg("Supplier", "ElteTo Systems, Inc.") & " at " & GetReg("SupplierPhone", "(800)555-0100") & " for more information.", , Security.Title)
        End If
    End Sub
#End Region

#Region "Functional Methods"
    ''' <summary>
    ''' Reloads the three trees using the current name choice, then stores that choice in
    ''' Exercises.CommonFlag. It always returns True.
    ''' </summary>
    Public Function RefreshExerciseNames() As Boolean
        Exercises.GetList(TRWarmUp, "U", RBCommon.Checked)
        Exercises.GetList(TRWorkout, "M", RBCommon.Checked)
        Exercises.GetList(TRCoolDown, "D", RBCommon.Checked)
        Exercises.CommonFlag = RBCommon.Checked
        Return True
    End Function
#End Region

#Region "Help"
    Private Sub PBHelpProgram_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PBHelpProgram.Click
        AppHelp(Me, "Create_New_Program.htm", "F")
    End Sub
#End Region

#Region "GRExercises"

    ''' <summary>
    ''' A click on a column header applies one value to every row under that header. The Exercise
    ''' column is excluded, and the local Client variable here refers to the FmGrid dialog.
    ''' </summary>
    Private Sub GRExercises_MouseClick(ByVal sender As Object, ByVal e As MouseEventArgs) Handles GRExercises.MouseClick
        Dim ACurrentElement As Infragistics.Win.UIElement
        Dim ACurrentHeaderElement As Infragistics.Win.UltraWinGrid.HeaderUIElement
        Dim AColumnHeader As Infragistics.Win.UltraWinGrid.ColumnHeader
        Dim Client As FmGrid
        Dim Exercise As CExercise

        ACurrentElement = GRExercises.DisplayLayout.UIElement.ElementFromPoint(e.Location)
        AColumnHeader = ACurrentElement.GetContext(GetType(Infragistics.Win.UltraWinGrid.ColumnHeader))
        If Not AColumnHeader Is Nothing Then
            ACurrentHeaderElement = ACurrentElement.Parent
            If AColumnHeader.Caption = "Exercise" Then Exit Sub

            Client = New FmGrid
            Client.ColNum = AColumnHeader.Column.Index
            Client.ShowDialog(Me)
            ' An empty Answer means the dialog was dismissed, so no rows are changed.
            If Client.Answer = "" Then Exit Sub
            ' The rows come from the header element's RowsCollection context, so the value reaches
            ' every row in that collection.
            For Each Row As Infragistics.Win.UltraWinGrid.UltraGridRow In ACurrentHeaderElement.GetContext(GetType(Infragistics.Win.UltraWinGrid.RowsCollection))
                Exercise = Row.ListObject

                ' Grid column 0 is the exercise name, so the index is shifted by one. For example,
                ' column index 9 gives case 8 and sets GRHold. The hold, rest and rate values are
                ' converted to Short, and the other columns take the answer as text.
                Select Case AColumnHeader.Column.Index - 1
                    Case 0 : Exercise.GRSets = Client.Answer
                    Case 1 : Exercise.GRReps = Client.Answer
                    Case 2 : Exercise.GRRepUnits = Client.Answer
                    Case 3 : Exercise.GRFrequency = Client.Answer
                    Case 8 : Exercise.GRHold = CShort(Client.Answer)
                    Case 9 : Exercise.GRHoldUnits = Client.Answer
                    Case 6 : Exercise.GRRest = CShort(Client.Answer)
                    Case 7 : Exercise.GRRestUnits = Client.Answer
                    Case 4 : Exercise.GRWeight = Client.Answer
                    Case 5 : Exercise.GRWeightUnits = Client.Answer
                    Case 10 : Exercise.GRRate = CShort(Client.Answer)
                    Case 11 : Exercise.GRRate2 = CShort(Client.Answer)
                    Case 12 : Exercise.GRRateUnits = Client.Answer
                End Select
            Next
            ' ReloadData makes the grid show the values just written to the bound CExercise
            ' objects.
            GRExercises.Rows.Refresh(Infragistics.Win.UltraWinGrid.RefreshRow.ReloadData, True)
        End If
    End Sub

    Private Sub GRExercises_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs) Handles GRExercises.MouseDown
        'Brings up the ABMenu
        Dim MSQL As String
        Dim RS As New CADORecordset
        Dim Element As Infragistics.Win.UIElement
        Dim Cell As Infragistics.Win.UltraWinGrid.UltraGridCell
        Dim Point1 As Point
        Dim Item As MenuItem
        Dim Exercise As CExercise
        Point1 = New Point(e.X, e.Y)
        Element = CType(sender, Infragistics.Win.UltraWinGrid.UltraGrid).DisplayLayout.UIElement.ElementFromPoint(Point1)
        Cell = Element.GetContext(GetType(Infragistics.Win.UltraWinGrid.UltraGridCell))
        ' The menu opens only on exercise cells that are bold. InitializeRow makes a cell bold
        ' when its exercise has alternatives.
        If Not Cell Is Nothing AndAlso Cell.Column.Key = "GRExercise" AndAlso Cell.Appearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True Then
            If e.Button <> Windows.Forms.MouseButtons.Right Then Exit Sub   'Only the right mouse should bring up the ABMenu
            Exercise = CType(Cell.Row.ListObject, CExercise)
            ' The query finds the non-primary exercises in the same alternative group as this
            ' exercise's primary entry, in ExerciseOrder. The code is quoted with any apostrophes
            ' doubled, and the counter is inserted as a number.
            MSQL = "Select Exercise.Exercise_Counter, Exercise.Exercise_Code, Picture, Alignment, "
            MSQL &= "Exercise_Description, CommonName, ExerciseOrder From "
            MSQL &= "ExerciseAlternative, Exercise, Picture where Exercise.Exercise_Counter "
            MSQL &= "= ExerciseAlternative.Exercise_Counter and Exercise.Exercise_Code = "
            MSQL &= "ExerciseAlternative.Exercise_Code and Picture.Exercise_Counter = "
            MSQL &= "Exercise.Exercise_Counter and Picture.Exercise_Code = "
            MSQL &= "Exercise.Exercise_Code and Primary = False and "
            MSQL &= "GroupId = (Select GroupId from ExerciseAlternative where "
            MSQL &= "Primary = True and Exercise_Counter = " & Exercise.ExerciseCounter.ToString
            MSQL &= " and Exercise_Code = '" & Replace(Exercise.ExerciseCode, "'", "''")
            MSQL &= "') order by ExerciseOrder"
            RS.Open(MSQL, DB)
            ABMenu = New ContextMenu
            ' The row is stored on the menu because ABExercise_Click gets only the clicked item
            ' and reads the row back from ABMenu.Tag.
            ABMenu.Tag = Cell.Row
            Do While Not RS.EOF
                Item = New MenuItem(CStr(IIf(RBCommon.Checked, RS.Fields("CommonName").value, RS.Fields("Exercise_Description").value)))
                ' The tag uses the same code-then-counter format as the tree node keys and is
                ' parsed the same way in ABExercise_Click.
                Item.Tag = RS.Fields("Exercise_Code").value & RS.Fields("Exercise_Counter").value.ToString
                AddHandler Item.Click, AddressOf ABExercise_Click
                ABMenu.MenuItems.Add(Item)
                RS.MoveNext()
            Loop
            RS.Close()
            ABMenu.Show(GRExercises, Point1)
        End If
    End Sub

    Private Sub ABExercise_Click(ByVal sender As Object, ByVal e As EventArgs)
        'Replace item with chosen alternate
        Dim Exercise As CExercise
        Dim Row As Infragistics.Win.UltraWinGrid.UltraGridRow
        Row = ABMenu.Tag
        Exercise = CType(Row.ListObject, CExercise)
        ' An alternative already in the same program is refused, so a program does not hold the
        ' same exercise twice.
        If Exercises.Contains(CShort(sender.tag.substring(1)), CStr(sender.tag.substring(0, 1)), Exercise.Program) Then
            MsgBox("Exercise is already part of the program.", , Security.Title)
            Exit Sub
        End If
        Exercise.Vary(CShort(sender.tag.substring(1)), CStr(sender.tag.substring(0, 1)))
        GRExercises.Rows.Refresh(Infragistics.Win.UltraWinGrid.RefreshRow.ReloadData, True)
        ' Once the exercise has no more alternatives, the bold mark is cleared, which also stops
        ' the right-click menu for that cell.
        If Not Exercise.HasVary Then Row.Cells("GRExercise").Appearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.False
        'Update ui
        Exercises.GetList(TRWarmUp, "U", RBCommon.Checked)
        Exercises.GetList(TRWorkout, "M", RBCommon.Checked)
        Exercises.GetList(TRCoolDown, "D", RBCommon.Checked)
    End Sub

    Private Sub GRExercises_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles GRExercises.InitializeRow
        Dim Exercise As CExercise
        ' The type is compared by full name, so only rows bound to a CExercise get the alternative
        ' and pyramid styling.
        If e.Row.ListObject.GetType.ToString = "Fitness3.CExercise" Then
            Exercise = CType(e.Row.ListObject, CExercise)
            If Exercise.HasVary() Then e.Row.Cells("GRExercise").Appearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
            ' Blue sets and reps show that the exercise uses pyramids. BeforeExitEditMode turns
            ' them back to black when the pyramids are removed.
            If Exercise.HasPyramids Then
                e.Row.Cells("GRSets").Appearance.ForeColor = Color.Blue
                e.Row.Cells("GRReps").Appearance.ForeColor = Color.Blue
            End If
        End If
    End Sub

    Private Sub GRExercises_BeforeExitEditMode(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.BeforeExitEditModeEventArgs) Handles GRExercises.BeforeExitEditMode
        Dim Exercise As CExercise

        'Checks to see whether the state of the Sets or Reps cell is pyramids, if so,
        'ask the user if they want to remove the pyramids

        If Not GRExercises.ActiveCell.Value Is Nothing Then
            ' The cell value "PYR" stands for a pyramid setting. This branch runs only when the
            ' user has typed a plain number over it.
            If (GRExercises.ActiveCell.Column.Key = "GRSets" Or GRExercises.ActiveCell.Column.Key = "GRReps") And GRExercises.ActiveCell.Value.ToString = "PYR" And IsNumber(GRExercises.ActiveCell.Text.Trim) Then
                If MsgBox("Are you sure you want to remove the pyramids from this exercise?", MsgBoxStyle.YesNo, Security.Title) = MsgBoxResult.Yes Then
                    Exercise = CType(GRExercises.ActiveRow.ListObject, CExercise)
                    ' With the pyramids cleared, the other cell shows the exercise's plain Sets or
                    ' Repetitions value again.
                    Exercise.Pyramids = Nothing
                    GRExercises.ActiveCell.Appearance.ForeColor = Color.Black
                    If GRExercises.ActiveCell.Column.Key = "GRSets" Then
                        GRExercises.ActiveRow.Cells("GRReps").Appearance.ForeColor = Color.Black
                        GRExercises.ActiveRow.Cells("GRReps").Value = Exercise.Repetitions
                    Else
                        GRExercises.ActiveRow.Cells("GRSets").Appearance.ForeColor = Color.Black
                        GRExercises.ActiveRow.Cells("GRSets").Value = Exercise.Sets
                    End If
                Else
                    ' On No, both cells are set back to the Edit style and the typed value is
                    ' discarded.
                    GRExercises.ActiveRow.Cells("GRSets").Style = Infragistics.Win.UltraWinGrid.ColumnStyle.Edit
                    GRExercises.ActiveRow.Cells("GRReps").Style = Infragistics.Win.UltraWinGrid.ColumnStyle.Edit
                    GRExercises.ActiveCell.CancelUpdate()
                End If
                ' Leaving here skips the range check below, which applies only to ordinary edits.
                Exit Sub
            End If
        End If
        ' These numeric columns must hold a non-blank number from 0 to 999. Setting e.Cancel keeps
        ' the cell in edit mode until a valid value is entered.
        If GRExercises.ActiveCell.Column.Key = "GRSets" Or GRExercises.ActiveCell.Column.Key = "GRReps" Or GRExercises.ActiveCell.Column.Key = "GRRest" _
        Or GRExercises.ActiveCell.Column.Key = "GRHold" Or GRExercises.ActiveCell.Column.Key = "GRRate" Or GRExercises.ActiveCell.Column.Key = "GRRate2" Then
            If (GRExercises.ActiveCell.Text.Trim <> "" AndAlso IsNumber(GRExercises.ActiveCell.Text.Trim)) = False Then
                MsgBox("A valid number must be entered.", , Security.Title)
                e.Cancel = True
            ElseIf CInt(GRExercises.ActiveCell.Text) < 0 Or CInt(GRExercises.ActiveCell.Text) > 999 Then
                MsgBox("A number from 0 to 999 must be entered.", , Security.Title)
                e.Cancel = True
            Else
            End If
        Else
        End If
    End Sub

#End Region

End Class
