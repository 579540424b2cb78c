' Handles the exercise-results tree and the report tabs of the main form. A right-click on a
' results node opens a context menu, and the menu keeps the node in its Tag so the note and date
' handlers can find it again. GetPyramidResults decodes the active node's key into a history key
' and detail fields and loads them into the shared Pyramids object, which PBResultPyramid_Click
' passes on to the pyramid dialog. The results report buttons build a CReport from the client and
' date range, then either print it directly or show it in a viewer. PopulateReports fills the
' protocol list and the category combos that PBClearReport_Click later resets to index 0.
Option Strict Off
Option Explicit On

Imports VB=Microsoft.VisualBasic
Imports Leadtools
Imports Leadtools.Codecs
Imports TXTextControl
Imports System.ComponentModel
Imports System.Windows.Forms
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinSchedule
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinTree

Partial Public Class FmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' When checked, the exercise results report is built with CommonFlag set.
    ''' </summary>
    Public WithEvents RBRCommon As System.Windows.Forms.RadioButton
    ''' <summary>
    ''' The shared click handler tells printing from viewing by comparing the sender's Name with
    ''' this button's name, so renaming the control changes which path runs.
    ''' </summary>
    Public WithEvents PBPrintExerciseResults As System.Windows.Forms.Button

    Private Sub ABDate_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim ABNode As UltraTreeNode
        Dim Temp As String
        Dim SQL As String
        ' The sender is the menu item, and its parent is the context menu whose Tag holds the
        ' clicked tree node.
        ABNode = sender.parent.tag
        Temp = InputBox("Enter new date and time for the Exercise Program.", Security.Title, ABNode.Text)
        ' An empty reply, including Cancel, leaves the date unchanged.
        If Temp = "" Then Exit Sub
        If Not IsDate(Temp) Then
            MsgBox("A valid date must be entered.", , Security.Title)
            Exit Sub
        End If
        Temp = Format(Temp, "general date")
        ' A formatted value shorter than 11 characters is taken to hold no time part, so noon is
        ' added; for example "3/4/2021" becomes "3/4/2021 12:00 PM".
        If Temp.Length < 11 Then Temp &= " 12:00 PM"
        ' The menu item is enabled only for keys of "A" followed by a number, so everything after
        ' the first character is the History_Key.
        Dim h As Long = CLng(ABNode.Key.Substring(1))
        ' The date is written as a #-delimited literal in fixed en-US month/day order, so the SQL
        ' text does not depend on the machine's regional settings.
        SQL = "Update History Set [Date] = #" & CDate(Temp).ToString("MM/dd/yyyy hh:mm:ss tt", System.Globalization.CultureInfo.GetCultureInfo("en-US").DateTimeFormat) & "# where History_Key = " & h.ToString
        DC.Execute(SQL)
        ClearExerciseResults()
        ' The tree is cleared and rebuilt so the node shows the new date and its new place in the
        ' list.
        GetResultsExercises()
    End Sub

    Private Sub ABNote_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim ABNode As UltraTreeNode
        Dim Test As String

        ABNode = sender.parent.tag

        Test = ""
        ' The heading joins the node's path from its root for levels 0 to 2; a deeper node gives
        ' an empty heading.
        Select Case ABNode.Level
            Case 0
                Test = ABNode.Text
            Case 1
                Test = ABNode.Parent.Text & " " & ABNode.Text
            Case 2
                Test = ABNode.Parent.Parent.Text & " " & ABNode.Parent.Text & " " & ABNode.Text
        End Select

        ' For a level-0 node "Bench" this yields "*** Bench*** " followed by two line breaks, 17
        ' characters in all.
        Test = "*** " & Test & "*** " & vbCrLf & vbCrLf
        EnExerciseNotes.Text = Test & EnExerciseNotes.Text
        EnExerciseNotes.Focus()
        ' Minus 2 places the caret after the first line break, so it sits on the blank line under
        ' the new heading (position 15 in the "Bench" example).
        EnExerciseNotes.SelectionStart = Len(Test) - 2
        EnExerciseNotes.SelectionLength = 0
    End Sub

    Private Sub TRRExercise_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TRRExercise.MouseDown
        Dim ABNode As UltraTreeNode
        Dim ABMenuItem As MenuItem
        Dim ABMenuItem2 As MenuItem

        ABNode = TRRExercise.GetNodeFromPoint(e.X, e.Y)

        ' A new menu is built on every right-click, so its Tag always refers to the node under the
        ' pointer rather than to the active node.
        If e.Button = MouseButtons.Right And Not ABNode Is Nothing Then
            ABMenu = New ContextMenu
            ABMenu.Tag = ABNode
            ABMenuItem = New MenuItem("Add Note")
            ABMenuItem.Tag = ABNode.Text
            AddHandler ABMenuItem.Click, New EventHandler(AddressOf ABNote_Click)
            ABMenu.MenuItems.Add(ABMenuItem)
            ABMenuItem2 = New MenuItem("Change Date")
            ABMenuItem2.Tag = ABNode.Text
            AddHandler ABMenuItem2.Click, New EventHandler(AddressOf ABDate_Click)
            ' Change Date stays disabled unless the key is "A" plus a value IsNumber accepts,
            ' because only such keys carry a History_Key that ABDate_Click can parse.
            If ABNode.Key.Substring(0, 1) = "A" And IsNumber(ABNode.Key.Substring(1)) Then

            Else
                ABMenuItem2.Enabled = False
            End If
            ABMenu.MenuItems.Add(ABMenuItem2)
            ABMenu.Show(TRRExercise, e.Location)
        End If
    End Sub


    Private Sub PBResultPyramid_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PBResultPyramid.Click
        ' Show the pyramids

        Dim FmPyramids As New FmPyramids

        ' Only an exercise whose use field reads "PYR" has pyramid data to show.
        If EnUse.Text <> "PYR" Then
            MsgBox("The selected Exercise does not have Pyramid information.", , Security.Title)
            Exit Sub
        Else
            FmPyramids.PyramidResults = True
            ' Pyramids must already be loaded by GetPyramidResults for the active node, or the
            ' dialog receives data for another exercise.
            FmPyramids.Pyramids = Pyramids
            FmPyramids.ExerciseName = TRRExercise.ActiveNode.Text
            FmPyramids.ShowDialog(Me)
            ' Changed is set whenever the dialog closes, whether or not anything was edited in it.
            Changed = True
        End If
    End Sub

    Function GetPyramidResults() As Boolean
        'Get the pyramids
        Dim Test As String
        Dim DetailWeight As String
        Dim Pos As Short
        Dim HistoryKey As Long
        Dim ExerciseDetailCode As Short = 1

        'find the history_key
        Do
            ' The loop widens the digit run that follows the key's first character until a
            ' non-digit appears or the key's length is reached.
            If IsNumber(TRRExercise.ActiveNode.Key.Substring(1, ExerciseDetailCode)) Then
                ExerciseDetailCode = ExerciseDetailCode + 1
            Else
                Exit Do
            End If
        Loop Until ExerciseDetailCode = TRRExercise.ActiveNode.Key.Length

        ' For a key "X42AB3" the loop stops at 3 because "42A" is not numeric, giving HistoryKey
        ' 42, DetailWeight "A", Test "B" and Pos 3.
        HistoryKey = CInt(TRRExercise.ActiveNode.Key.Substring(1, ExerciseDetailCode - 1))
        DetailWeight = TRRExercise.ActiveNode.Key.Substring(ExerciseDetailCode, 1)
        Test = TRRExercise.ActiveNode.Key.Substring(ExerciseDetailCode + 1, 1)
        ' Everything after the two single-character fields must convert to a number, or CInt
        ' throws.
        Pos = CInt(TRRExercise.ActiveNode.Key.Substring(ExerciseDetailCode + 2))

        Pyramids = New CPyramids
        Pyramids.GetResults(HistoryKey, Pos, Test, DetailWeight)

        ' The result is True on every path that returns.
        GetPyramidResults = True
    End Function

    ''' <summary>
    ''' One handler serves both buttons; the local flag named Pyramid is really the
    ''' print-versus-view switch.
    ''' </summary>
    Private Sub PBPrintExerciseResults_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PBPrintExerciseResults.Click, PBViewExerciseResults.Click
        Dim Pyramid As Boolean = False
        Dim FmReport As FmReport
        Dim RptSettings As CReport
        Dim ResultExercises As RPExercises

        If eventSender.name = "PBPrintExerciseResults" Then Pyramid = True

        ' The demonstration copy blocks only direct printing, and viewing through FmReport is
        ' still allowed.
        If Security.Demo And Pyramid Then
            MsgBox("Reports may not be printed from the Demonstration Copy. Please contact " & GetReg("Supplier", "ElteTo Systems, Inc.") & _
                   " at " & GetReg("SupplierPhone", "(555)010-0123") & " to purchase " & Security.Title & ".", , Security.Title)
            Exit Sub
        End If

        ' Print the Results Report
        RptSettings = New CReport
        RptSettings.Client = Client
        RptSettings.StartDate = CDate(EnReportStart.Value)
        RptSettings.EndDate = CDate(EnReportEnd.Value)

        RptSettings.RPExercises = True
        If RBRCommon.Checked Then
            RptSettings.CommonFlag = True
        End If

        If Pyramid Then
            ResultExercises = New RPExercises
            ResultExercises.rptSettings = RptSettings
            ' Run builds the report from rptSettings before its Document can be printed, so these
            ' two calls must stay in this order.
            ResultExercises.Run()
            ResultExercises.Document.Print(True, True)
        Else
            FmReport = New FmReport
            FmReport.RptSettings = RptSettings
            ' The viewer dialog gets the same settings object and handles the report itself.
            FmReport.ShowDialog(Me)
        End If
    End Sub


    Private Sub PBHelpExerResults_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PBHelpExerResults.Click
        AppHelp(Me, "Enter_Results.htm", "F")
    End Sub

    Private Sub PopulateReports()
        Dim ds As CADORecordset
        Dim SQL As String
        ds = New CADORecordset

        ' Only protocols whose ReportType is not 'N' are listed, in ProtocolOrder, and the list
        ' box keeps only their descriptions.
        SQL = "Select ProtocolId, Description, ProtocolOrder from TestProtocols where ReportType <> 'N' "
        SQL = SQL & "order by ProtocolOrder"
        LBProtocolReports.Items.Clear()
        ds.Open(SQL, DB)
        Do Until ds.EOF
            LBProtocolReports.Items.Add(ds.Fields("Description").value)
            ds.MoveNext()
        Loop

        ds.Close()

        ' Index 0 is the default gender choice, and PBClearReport_Click returns to the same index.
        CmRGender.SelectedIndex = 0
        CmAGender.SelectedIndex = 0
        CmBGender.SelectedIndex = 0

        SQL = "Select Code, Description, ListOrder from ListCode where ListCode = 37 Union All "
        ' The second select adds a single '<None>' row only if ListCode holds a row with ListCode
        ' 0 and Code 1. The sort is by ListOrder, so '<None>' with ListOrder -1 comes first.
        ' PBClearReport_Click treats index 0 as the cleared choice.
        SQL = SQL & "Select 0 as Code, '<None>' as Description, -1 as ListOrder from ListCode where ListCode = 0 and Code = 1 order by ListOrder"
        DsClientCategories.Open(SQL, DB)
        CmRCategory1.DataSource = DsClientCategories.DataTable
        CmRCategory1.DisplayMember = "Description"
        ' All 18 combos share one DataTable, so each is given its own BindingContext; otherwise
        ' combos bound to the same source would share one current position and change together.
        CmRCategory1.BindingContext = New BindingContext
        CmRCategory2.DataSource = DsClientCategories.DataTable
        CmRCategory2.DisplayMember = "Description"
        CmRCategory2.BindingContext = New BindingContext
        CmRCategory3.DataSource = DsClientCategories.DataTable
        CmRCategory3.DisplayMember = "Description"
        CmRCategory3.BindingContext = New BindingContext
        CmRCategory4.DataSource = DsClientCategories.DataTable
        CmRCategory4.DisplayMember = "Description"
        CmRCategory4.BindingContext = New BindingContext
        CmRCategory5.DataSource = DsClientCategories.DataTable
        CmRCategory5.DisplayMember = "Description"
        CmRCategory5.BindingContext = New BindingContext
        CmRCategory6.DataSource = DsClientCategories.DataTable
        CmRCategory6.DisplayMember = "Description"
        CmRCategory6.BindingContext = New BindingContext

        CmACategory1.DataSource = DsClientCategories.DataTable
        CmACategory1.DisplayMember = "Description"
        CmACategory1.BindingContext = New BindingContext
        CmACategory2.DataSource = DsClientCategories.DataTable
        CmACategory2.DisplayMember = "Description"
        CmACategory2.BindingContext = New BindingContext
        CmACategory3.DataSource = DsClientCategories.DataTable
        CmACategory3.DisplayMember = "Description"
        CmACategory3.BindingContext = New BindingContext
        CmACategory4.DataSource = DsClientCategories.DataTable
        CmACategory4.DisplayMember = "Description"
        CmACategory4.BindingContext = New BindingContext
        CmACategory5.DataSource = DsClientCategories.DataTable
        CmACategory5.DisplayMember = "Description"
        CmACategory5.BindingContext = New BindingContext
        CmACategory6.DataSource = DsClientCategories.DataTable
        CmACategory6.DisplayMember = "Description"
        CmACategory6.BindingContext = New BindingContext

        CmBCategory1.DataSource = DsClientCategories.DataTable
        CmBCategory1.DisplayMember = "Description"
        CmBCategory1.BindingContext = New BindingContext
        CmBCategory2.DataSource = DsClientCategories.DataTable
        CmBCategory2.DisplayMember = "Description"
        CmBCategory2.BindingContext = New BindingContext
        CmBCategory3.DataSource = DsClientCategories.DataTable
        CmBCategory3.DisplayMember = "Description"
        CmBCategory3.BindingContext = New BindingContext
        CmBCategory4.DataSource = DsClientCategories.DataTable
        CmBCategory4.DisplayMember = "Description"
        CmBCategory4.BindingContext = New BindingContext
        CmBCategory5.DataSource = DsClientCategories.DataTable
        CmBCategory5.DisplayMember = "Description"
        CmBCategory5.BindingContext = New BindingContext
        CmBCategory6.DataSource = DsClientCategories.DataTable
        CmBCategory6.DisplayMember = "Description"
        CmBCategory6.BindingContext = New BindingContext

    End Sub

    Private Function PhysioTests() As Boolean

        'Determine if Physiologic Test have been performed
        Dim ds As CADORecordset

        ds = New CADORecordset

        ' Test code and id are joined into one string so that a test matches a protocol 1 entry
        ' only when both parts agree.
        Dim temp As String = "Select distinct TestId, TestCode from ClientTests where TestCode + cstr(TestId) in ("
        temp = temp & "Select TestCode + cstr(TestId) from TestProtocolTests where ProtocolId = 1) and "
        temp = temp & "ClientId = " & Client.ClientId
        ' Escaped slashes keep "/" literal whatever the culture's date separator is.
        temp = temp & " and CreateDate >= #" & Format(EnReportStart.Value, "MM\/dd\/yyyy") & "# and "
        ' The end date is moved one day later so tests created at any time on the last day still
        ' fall inside the range.
        temp = temp & " CreateDate <= #" & Format(DateAdd(DateInterval.Day, 1, CDate(EnReportEnd.Value)), "MM\/dd\/yyyy") & "# "

        ds.Open(temp, DB)

        ' Fewer than five distinct test rows in the range means the report is refused and the
        ' caller gets False.
        If ds.RecordCount < 5 Then
            MsgBox("Physiologic Test Report can not be printed because the tests have not been performed on the client. Go to the tests tab and perform Physiologic Tests.", , Security.Title)
            ds.Close()
            Return False
        End If

        ds.Close()
        Return True
    End Function

    Private Sub PBClearReport_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PBClearReport.Click
        Dim Ctrl As Control
        Dim Ctrl2 As Control
        Dim Ctrl3 As System.Windows.Forms.CheckBox
        Dim I As Short
        Dim LB As CheckedListBox

        ' Each child of a group box here is handled as a CheckBox, so every such child must be
        ' one; checked list boxes on this tab are cleared item by item.
        For Each Ctrl In TPGeneralReports.Controls
            If Ctrl.GetType.ToString = "System.Windows.Forms.GroupBox" Then
                For Each Ctrl3 In Ctrl.Controls
                    Ctrl3.Checked = False
                Next
            ElseIf Ctrl.GetType.ToString = "System.Windows.Forms.CheckedListBox" Then
                LB = Ctrl
                For I = 0 To LB.Items.Count - 1
                    LB.SetItemChecked(I, False)
                Next I
            End If
        Next

        For Each Ctrl In TPNutritionReports.Controls
            If Ctrl.GetType.ToString = "System.Windows.Forms.GroupBox" Then
                For Each Ctrl3 In Ctrl.Controls
                    Ctrl3.Checked = False
                Next
            End If
        Next

        ' On the group tabs, only children of type CheckBox are cleared, so other controls inside
        ' the group boxes are left as they are.
        For Each Ctrl In TPGroup.Controls
            If Ctrl.GetType.ToString = "System.Windows.Forms.GroupBox" Then
                For Each Ctrl2 In Ctrl.Controls
                    If Ctrl2.GetType.ToString = "System.Windows.Forms.CheckBox" Then
                        Ctrl3 = Ctrl2
                        Ctrl3.Checked = False
                    End If
                Next
            End If
        Next

        For Each Ctrl In TPGroup2.Controls
            If Ctrl.GetType.ToString = "System.Windows.Forms.GroupBox" Then
                For Each Ctrl2 In Ctrl.Controls
                    If Ctrl2.GetType.ToString = "System.Windows.Forms.CheckBox" Then
                        Ctrl3 = Ctrl2
                        Ctrl3.Checked = False
                    End If
                Next
            End If
        Next

        CmRGender.SelectedIndex = 0
        CmAGender.SelectedIndex = 0
        CmBGender.SelectedIndex = 0

        ' The age ranges return to the full span of 0 to 120.
        EnRStartAge.Value = 0
        EnREndAge.Value = 120
        EnAStartAge.Value = 0
        EnAEndAge.Value = 120
        EnBStartAge.Value = 0
        EnBEndAge.Value = 120

        ' Index 0 is the first row by ListOrder, which is '<None>' when that row is in the
        ' category query.
        CmRCategory1.SelectedIndex = 0
        CmACategory1.SelectedIndex = 0
        CmBCategory1.SelectedIndex = 0
        CmRCategory2.SelectedIndex = 0
        CmACategory2.SelectedIndex = 0
        CmBCategory2.SelectedIndex = 0
        CmRCategory3.SelectedIndex = 0
        CmACategory3.SelectedIndex = 0
        CmBCategory3.SelectedIndex = 0
        CmRCategory4.SelectedIndex = 0
        CmACategory4.SelectedIndex = 0
        CmBCategory4.SelectedIndex = 0
        CmRCategory5.SelectedIndex = 0
        CmACategory5.SelectedIndex = 0
        CmBCategory5.SelectedIndex = 0
        CmRCategory6.SelectedIndex = 0
        CmACategory6.SelectedIndex = 0
        CmBCategory6.SelectedIndex = 0

    End Sub

End Class
