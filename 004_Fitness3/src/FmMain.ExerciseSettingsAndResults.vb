' Supports two parts of the main form: building and saving a client's exercise program, and
' entering results against the client's exercise history. Program grid cells get their editors the
' first time they are activated, using the lookup recordsets DsRep, DsTimes, DsWeight and DsTime
' (the results combos use DsRep, DsTimes and DsWeight). The Exercises collection is saved, printed
' or viewed, and then cleared. GetClientExerciseResults resets the input fields, fills the combos
' and rebuilds the history tree, in that order. The tree selection handlers share CurrentNode and
' the Changed flag. BeforeSelect deals with unsaved results on the node being left, and
' AfterSelect records the new node.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic

Partial Public Class FmMain
    Inherits System.Windows.Forms.Form

	Public WithEvents PBPrintExercise As System.Windows.Forms.Button
	Public WithEvents RBRAnatomical As System.Windows.Forms.RadioButton


    ''' <summary>
    ''' Sets up a cell's editor on its first activation. Unit columns get a drop-down list that
    ''' stores Code and shows Description, taken only from lookup rows with LanguageCode 0. Count
    ''' columns get a numeric editor limited to 0–999.
    ''' </summary>
    Private Sub GRExercises_BeforeCellActivate(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CancelableCellEventArgs) Handles GRExercises.BeforeCellActivate
        'Exit if dropdown already defined
        Dim Dropdown As Infragistics.Win.ValueList

        ' A cell that already has a value list was set up earlier, so each cell builds its list
        ' only once.
        If Not e.Cell.ValueList Is Nothing Then Exit Sub

        If e.Cell.Column.Key = "GRRepUnits" Then
            e.Cell.Style = Infragistics.Win.UltraWinGrid.ColumnStyle.DropDownList
            Dropdown = New Infragistics.Win.ValueList
            ' The lookup recordsets are shared with PopulateResultsCombo, so the cursor may
            ' already be at EOF and has to be rewound before each pass.
            DsRep.MoveFirst()
            Do While Not DsRep.EOF
                If DsRep.Fields("LanguageCode").value = 0 Then Dropdown.ValueListItems.Add(DsRep.Fields("Code").value, DsRep.Fields("Description").value)
                DsRep.MoveNext()
            Loop
            e.Cell.ValueList = Dropdown
        ElseIf e.Cell.Column.Key = "GRFrequency" Then
            e.Cell.Style = Infragistics.Win.UltraWinGrid.ColumnStyle.DropDownList
            Dropdown = New Infragistics.Win.ValueList
            DsTimes.MoveFirst()
            Do While Not DsTimes.EOF
                If DsTimes.Fields("LanguageCode").value = 0 Then Dropdown.ValueListItems.Add(DsTimes.Fields("Code").value, DsTimes.Fields("Description").value)
                DsTimes.MoveNext()
            Loop
            e.Cell.ValueList = Dropdown
        ElseIf e.Cell.Column.Key = "GRWeightUnits" Then
            e.Cell.Style = Infragistics.Win.UltraWinGrid.ColumnStyle.DropDownList
            Dropdown = New Infragistics.Win.ValueList
            DsWeight.MoveFirst()
            Do While Not DsWeight.EOF
                If DsWeight.Fields("LanguageCode").value = 0 Then Dropdown.ValueListItems.Add(DsWeight.Fields("Code").value, DsWeight.Fields("Description").value)
                DsWeight.MoveNext()
            Loop
            e.Cell.ValueList = Dropdown
        ElseIf e.Cell.Column.Key = "GRRestUnits" Or e.Cell.Column.Key = "GRHoldUnits" _
                Or e.Cell.Column.Key = "GRRateUnits" Then
            ' The rest, hold and rate unit columns all draw their lists from the same time-unit
            ' recordset.
            e.Cell.Style = Infragistics.Win.UltraWinGrid.ColumnStyle.DropDownList
            Dropdown = New Infragistics.Win.ValueList
            DsTime.MoveFirst()
            Do While Not DsTime.EOF
                If DsTime.Fields("LanguageCode").value = 0 Then Dropdown.ValueListItems.Add(DsTime.Fields("Code").value, DsTime.Fields("Description").value)
                DsTime.MoveNext()
            Loop
            e.Cell.ValueList = Dropdown
        ElseIf e.Cell.Column.Key = "GRSets" Or e.Cell.Column.Key = "GRReps" _
          Or e.Cell.Column.Key = "GRRest" Or e.Cell.Column.Key = "GRHold" _
           Or e.Cell.Column.Key = "GRRate" Or e.Cell.Column.Key = "GRRate2" Then
            e.Cell.Style = Infragistics.Win.UltraWinGrid.ColumnStyle.NumericValid
            ' MinValue and MaxValue are set on the column, so the 0–999 range applies to every
            ' cell in that column, not just the active one.
            e.Cell.Column.MinValue = 0
            e.Cell.Column.MaxValue = 999
            e.Cell.Column.PromptChar = Chr(0)
        End If
    End Sub
	
    ''' <summary>
    ''' Needs an active row whose bound object's type name is exactly "Fitness3.CExercise". The
    ''' pyramid dialog edits that exercise object directly, and the row is restyled afterwards based
    ''' on the object's state.
    ''' </summary>
    Private Sub PBPyramid_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PBPyramid.Click
        Dim f As FmPyramids = New FmPyramids()
        If GRExercises.ActiveRow Is Nothing OrElse GRExercises.ActiveRow.ListObject.GetType.ToString <> "Fitness3.CExercise" Then
            MsgBox("Select an Exercise in the Workout section to set Pyramids.", MsgBoxStyle.OkOnly, Security.Title)
            Exit Sub
        End If
        f.PyramidResults = False
        f.Exercise = GRExercises.ActiveRow.ListObject
        f.ShowDialog(Me)
        ' When pyramids now exist, Sets is set to -1 and the Sets and Reps cells turn blue with a
        ' plain edit style in place of the numeric one.
        If f.Exercise.HasPyramids Then
            f.Exercise.Sets = -1
            GRExercises.ActiveRow.Cells("GRSets").Appearance.ForeColor = Color.Blue
            GRExercises.ActiveRow.Cells("GRReps").Appearance.ForeColor = Color.Blue
            GRExercises.ActiveRow.Cells("GRSets").Style = Infragistics.Win.UltraWinGrid.ColumnStyle.Edit
            GRExercises.ActiveRow.Cells("GRReps").Style = Infragistics.Win.UltraWinGrid.ColumnStyle.Edit
        End If
    End Sub
	
    ''' <summary>
    ''' The PU, PM and PD sub-collections are cleared only if they exist, and are then set to
    ''' Nothing. Any later code must therefore handle them being Nothing. The grid is unbound and
    ''' all three trees are emptied, so no stale exercises stay on screen.
    ''' </summary>
    Private Sub ClearExerciseProgram()

        If Not Exercises.PU Is Nothing Then Exercises.PU.Clear()
        If Not Exercises.PM Is Nothing Then Exercises.PM.Clear()
        If Not Exercises.PD Is Nothing Then Exercises.PD.Clear()
        Exercises.Clear()
        Exercises.PU = Nothing
        Exercises.PM = Nothing
        Exercises.PD = Nothing
        ImPic.Visible = False
        GRExercises.DataSource = Nothing
        TRWarmUp.Nodes.Clear()
        TRWorkout.Nodes.Clear()
        TRCoolDown.Nodes.Clear()
        Me.Changed = False
    End Sub

    ''' <summary>
    ''' Saves under the current client and practitioner, then clears the form, so the saved program
    ''' is no longer shown afterwards.
    ''' </summary>
    Private Sub SaveExerciseProgram()
        Exercises.Save(Client.ClientId, Me.Client.Name, Security.Practitioner)
        Call Me.ClearExerciseProgram()
        Me.Changed = False
    End Sub

    ''' <summary>
    ''' Refuses to save an empty program. After a save, the main tab control moves on to the tab
    ''' that follows the current one.
    ''' </summary>
    Private Sub PBSave_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PBSave.Click

        If Exercises.Count = 0 Then
            MsgBox("Select at least one Exercise to save it.", MsgBoxStyle.OkOnly, Security.Title)
        Else
            Call SaveExerciseProgram()
            TBMain.SelectedTab = TBMain.Tabs(TBMain.SelectedTab.Index + 1)
        End If

    End Sub

    ''' <summary>
    ''' One handler serves both the print and view buttons. Option Strict Off lets eventSender.Name
    ''' be read late-bound. When the sender is PBPrintExercise, the flag named Preview is set and
    ''' the document goes straight to the printer. Otherwise the report settings are shown in
    ''' FmReport.
    ''' </summary>
    Private Sub PBPrintExercise_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PBPrintExercise.Click, PBViewExercise.Click
        Dim Preview As Boolean = False
        Dim R As CReport = New CReport()

        If eventSender.Name = "PBPrintExercise" Then
            Preview = True
        End If

        ' The demo-copy block applies only to the direct-print path. Viewing the report is still
        ' allowed.
        If Security.Demo = True And Preview = True Then
            MsgBox("Reports may not be printed from the Demonstration Copy. Please contact " & GetReg("Supplier", "Sample Supplier Ltd.") & " at " & GetReg("SupplierPhone", "(555)010-0199") & " to purchase " & Security.Title & ".", MsgBoxStyle.OkOnly, Security.Title)
            Exit Sub
        ElseIf Exercises.ExerciseCount = 0 Then
            MsgBox("Select at least one Exercise to print it.", MsgBoxStyle.OkOnly, Security.Title)
            Exit Sub
        Else

            If RBCommon.Checked = True Then Exercises.CommonFlag = True
            R.Exercises = Exercises
            R.Client = Client
            R.RPExerciseGrid = True
            If Preview = True Then
                R.GetReport.Document.Print(True, True)
            Else
                Dim f As FmReport = New FmReport()
                f.RptSettings = R
                f.ShowDialog(Me)
            End If
        End If
    End Sub

    Private Sub PBHelpSettings_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PBHelpSettings.Click
        AppHelp(Me, "Create_New_Program.htm", "F")
    End Sub
    
    ''' <summary>
    ''' If results are pending, asks whether to save them for the tree's active node, then reloads
    ''' the results page from scratch. Returns True.
    ''' </summary>
    Function GetClientExerciseResults() As Boolean
        Dim Response As MsgBoxResult
        If Changed = True Then
            Response = MsgBox("Do you wish to save the Exercise Results?", MsgBoxStyle.YesNo, Security.Title)
            If Response = MsgBoxResult.Yes Then
                SaveExerciseResults(TRRExercise.ActiveNode)
            ElseIf Response = MsgBoxResult.Cancel Then
                Return False
            End If
        End If

        ClearExerciseResults()

        ' Any registry value other than the string "True" selects anatomical names. The radio must
        ' be set before GetResultsExercises, because that method reads RBRCommon to label the leaf
        ' nodes.
        If GetReg("ExerciseCommon", "True") = "True" Then
            RBRCommon.Checked = True
        Else
            RBRAnatomical.Checked = True
        End If
        EnExerciseNotes.Text = Client.ExerciseNotes
        PopulateResultsCombo()
        GetResultsExercises()
        Changed = False
        Return True
    End Function

    ''' <summary>
    ''' Clears the labels, picture and entry controls and disables the entry controls. They stay
    ''' disabled until AfterSelect picks a leaf node. The True result is returned by assigning to
    ''' the function name.
    ''' </summary>
    Function ClearExerciseResults() As Boolean
        'Initialize the text and data entry fields in the input area

        LUse.Text = ""
        LSets.Text = ""
        LEName.Text = ""
        EnUse.Text = ""
        CmWeight.SelectedIndex = -1
        EnSets.Value = 0
        EnReps.Value = 0
        CMTimes.SelectedIndex = -1
        CMRepetitions.SelectedIndex = -1
        IMRExercise.Image = Nothing
        ClearExerciseResults = True
        EnUse.Enabled = False
        CmWeight.Enabled = False
        EnSets.Enabled = False
        EnReps.Enabled = False
        CMRepetitions.Enabled = False
        CMTimes.Enabled = False
        Changed = False

    End Function

    ''' <summary>
    ''' Unlike the grid drop-downs, these combos hold only Description text and no codes. A selected
    ''' index therefore matches the position among LanguageCode 0 rows in recordset order.
    ''' </summary>
    Function PopulateResultsCombo() As Boolean


        CmWeight.Items.Clear()
        DsWeight.MoveFirst()
        Do While Not DsWeight.EOF
            If DsWeight.Fields("LanguageCode").Value = 0 Then CmWeight.Items.Add(DsWeight.Fields("Description").Value)
            DsWeight.MoveNext()
        Loop

        CMTimes.Items.Clear()
        DsTimes.MoveFirst()
        Do While Not DsTimes.EOF
            If DsTimes.Fields("LanguageCode").Value = 0 Then CMTimes.Items.Add(DsTimes.Fields("Description").Value)
            DsTimes.MoveNext()
        Loop

        CMRepetitions.Items.Clear()
        DsRep.MoveFirst()
        Do While Not DsRep.EOF
            If DsRep.Fields("LanguageCode").Value = 0 Then CMRepetitions.Items.Add(DsRep.Fields("Description").Value)
            DsRep.MoveNext()
        Loop

        Return True

    End Function

    ''' <summary>
    ''' Rebuilds the results tree with three levels: one session node per History_Key (labelled with
    ''' its date), one section per program code, and one leaf per exercise. It relies on the ORDER
    ''' BY so that rows for each session and section arrive together.
    ''' </summary>
    Function GetResultsExercises() As Boolean
        Dim Rs As New CADORecordset
        Dim Sql, NodeName, Parent As String
        Dim P, H, E As String

        NodeName = ""
        Parent = ""
        P = ""
        Dim H2 As Infragistics.Win.UltraWinTree.UltraTreeNode = Nothing
        Dim P2 As Infragistics.Win.UltraWinTree.UltraTreeNode = Nothing
        Dim E2 As Infragistics.Win.UltraWinTree.UltraTreeNode = Nothing

        TRRExercise.Nodes.Clear()
        Sql = "SELECT History.Date, History_Detail.ASets, History_Detail.ARepetitions, "
        Sql = Sql & "History_Detail.AWeight, History_Detail.Repetition_Units, "
        Sql = Sql & "History_Detail.Weight_Units, History_Detail.Times_Units, "
        Sql = Sql & "History_Detail.Sets, History_Detail.Repetitions, "
        Sql = Sql & "History_Detail.Weight, History.History_Key, History_Detail.Program, "
        Sql = Sql & "Picture.Picture, Picture.Alignment, Exercise.Exercise_Description, "
        Sql = Sql & "Exercise.CommonName, Exercise.Exercise_Counter, History.History_Key, "
        Sql = Sql & "Exercise.Exercise_Code FROM (History INNER JOIN History_Detail "
        Sql = Sql & "ON History.History_Key = History_Detail.History_Key) "
        Sql = Sql & "INNER JOIN (Exercise INNER JOIN Picture ON "
        Sql = Sql & "(Exercise.Exercise_Code = Picture.Exercise_Code) AND "
        Sql = Sql & "(Exercise.Exercise_Counter = Picture.Exercise_Counter)) "
        Sql = Sql & "ON (History_Detail.Exercise_Code = Exercise.Exercise_Code) "
        Sql = Sql & "AND (History_Detail.Exercise_Counter = Exercise.Exercise_Counter) "
        ' Picture_Seq = 0 limits each exercise to one picture row. Program DESC puts U, M, D in
        ' that order, so Warm Up, Work Out and Cool Down appear in session order. ProgramOrder
        ' then sorts the exercises inside each section.
        Sql = Sql & "Where History.ClientId = " & Client.ClientId.ToString & " and Picture_Seq = 0 ORDER BY "
        Sql = Sql & "History.Date DESC, History.History_Key DESC, History_Detail.Program DESC, History_Detail.ProgramOrder"

        Rs.Open(Sql, DB)

        Do While Not Rs.EOF
            ' A new History_Key starts a session node keyed by "A" plus the key, for example 57
            ' gives "A57". P is reset so the next row also starts a new section under that
            ' session.
            If NodeName <> "A" & Rs.Fields("History_Key").Value Then
                NodeName = "A" & Rs.Fields("History_Key").Value
                H2 = TRRExercise.Nodes.Add(NodeName, Rs.Fields("Date").Value)
                ' Parent keeps the key of the first session added, which is the newest because of
                ' the date ordering.
                If Parent = "" Then
                    Parent = NodeName
                End If
                P = ""
            End If
            ' Any program code other than U or M is labelled Cool Down. The section key combines
            ' session and code, for example "A57M".
            If P <> Rs.Fields("Program").Value Then
                P = Rs.Fields("Program").Value
                If P = "U" Then
                    H = "Warm Up"
                ElseIf P = "M" Then
                    H = "Work Out"
                Else
                    H = "Cool Down"
                End If
                P2 = H2.Nodes.Add(NodeName & P, H)
            End If
            ' The leaf key adds Exercise_Code and Exercise_Counter to the section key, so each
            ' leaf is unique within its section.
            E = NodeName & P & Rs.Fields("Exercise_Code").Value & CStr(Rs.Fields("Exercise_Counter").Value)
            ' The common name is used only when that mode is chosen and the name is non-empty.
            ' Otherwise the leaf falls back to the full exercise description.
            If RBRCommon.Checked = True And Len(Rs.Fields("CommonName").Value) > 0 Then
                E2 = P2.Nodes.Add(E, Rs.Fields("CommonName").Value)
            Else
                E2 = P2.Nodes.Add(E, Rs.Fields("Exercise_Description").Value)
            End If

            'Store the Alignment and PictureKey in the Tag of the Exercise Node
            E2.Tag = Rs.Fields("Alignment").Value & Rs.Fields("Picture").Value
            ' A null or zero ASets marks the exercise red, along with its section and session
            ' nodes. One unrecorded exercise therefore colours the whole session red.
            If IsDBNull(Rs.Fields("ASets").Value) OrElse Rs.Fields("ASets").Value = 0 Then
                H2.Override.NodeAppearance.ForeColor = Color.Red
                P2.Override.NodeAppearance.ForeColor = Color.Red
                E2.Override.NodeAppearance.ForeColor = Color.Red
            End If
            Rs.MoveNext()
        Loop
        Return True

    End Function

    ''' <summary>
    ''' Acts only when the node being left is a leaf. With pending changes, Yes saves only if
    ''' validation passes, otherwise the move is cancelled. Answering No also cancels, so the user
    ''' stays on the node.
    ''' </summary>
    Private Sub TRRExercise_BeforeSelect(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinTree.BeforeSelectEventArgs) Handles TRRExercise.BeforeSelect

        If CurrentNode Is Nothing OrElse CurrentNode.Nodes.Count > 0 Then Exit Sub
        If Changed = True Then
            If MsgBoxResult.Yes = MsgBox("Do you wish to save the Exercise Results?", MsgBoxStyle.YesNo, Security.Title) Then
                If ValidExerciseResults() Then
                    SaveExerciseResults(CurrentNode)
                Else
                    e.Cancel = True
                End If
            Else
                e.Cancel = True
            End If
        End If

    End Sub

    ''' <summary>
    ''' Records the new node in CurrentNode and enables the entry controls only for leaf nodes,
    ''' which are the only ones that take results.
    ''' </summary>
    Private Sub TRRExercise_AfterSelect(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinTree.SelectEventArgs) Handles TRRExercise.AfterSelect
        If e.NewSelections.Count = 0 Then Exit Sub
        Dim Node As Infragistics.Win.UltraWinTree.UltraTreeNode = e.NewSelections(0)
        CurrentNode = Node
        If Node.Nodes.Count = 0 Then
            EnUse.Enabled = True
            CmWeight.Enabled = True
            EnSets.Enabled = True
            EnReps.Enabled = True
            CMRepetitions.Enabled = True
            CMTimes.Enabled = True
        Else
            EnUse.Enabled = False
            CmWeight.Enabled = False
            EnSets.Enabled = False
            EnReps.Enabled = False
            CMRepetitions.Enabled = False
            CMTimes.Enabled = False
        End If

        ' Only exercise leaves carry a Tag. Selecting a session or section node clears the labels
        ' and picture and resets Changed.
        If Len(Node.Tag) > 0 Then

            GetExerciseResults(Node)
            ' The Tag is split into its first character (alignment) and the rest (picture key), so
            ' alignment must be a single character. For example, "L123" gives "L" and "123". The
            ' picture is shown at 100 by 100.
            ShowExercisePicture(Node.Tag.substring(0, 1), Node.Tag.SubString(1), IMRExercise, 100, 100)
        Else
            LUse.Text = ""
            LEName.Text = ""
            LSets.Text = ""
            IMRExercise.Image = Nothing
            Changed = False
        End If
    End Sub


End Class
