' Button handlers for a tests tab, which work on two trees: TRTests lists available tests and
' TRSelected holds the tests chosen for the client, in order. Each TRSelected node key is a
' one-character code followed by a numeric test id, and the run and worksheet handlers split it
' apart to build test collections. Running tests, either from the selected list or from a stored
' protocol, opens FmTest modally. If that dialog is not cancelled, the selection is cleared and
' the next tab is shown.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Partial Public Class FmMain
	Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Declared WithEvents so the Handles clause on PBPrintTestWork_Click can attach to this
    ''' button.
    ''' </summary>
    Public WithEvents PBPrintTestWorksheet As System.Windows.Forms.Button

    ''' <summary>
    ''' Moves the active selected test one place down by removing it and reinserting it at its old
    ''' index plus one, then re-selects it so repeated clicks keep moving the same test.
    ''' </summary>
    Private Sub PBDownTest_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PBDownTest.Click
        Dim Order As Short
        Dim M As Infragistics.Win.UltraWinTree.UltraTreeNode
        If TRSelected.ActiveNode Is Nothing Then
            MsgBox("Select a Test on the right to change the order.", , Security.Title)
        ElseIf TRSelected.ActiveNode.Index = TRSelected.Nodes.Count - 1 Then 
            MsgBox("The Test is already at the bottom of the list", , Security.Title)
        Else
            M = TRSelected.ActiveNode
            Order = M.Index
            TRSelected.Nodes.Remove(M)
            TRSelected.Nodes.Insert(Order + 1, M)
            TRSelected.Nodes(Order + 1).Selected = True
            TRSelected.ActiveNode = TRSelected.Nodes(Order + 1)
            ' Flags the form as modified so the new order is known to be unsaved.
            Changed = True
        End If
    End Sub
    Private Sub PBPerformTests_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PBPerformTests.Click
        Dim FmT As New FmTest
        Dim N As Infragistics.Win.UltraWinTree.UltraTreeNode
        If TRSelected.Nodes.Count < 1 Then
            MsgBox("Select at least one Test.", , Security.Title)
        Else
            For Each N In TRSelected.Nodes
                ' A key of "A12", for example, yields test id 12 and code "A".
                FmT.Tests.Add(CShort(CInt(N.Key.Substring(1))), N.Key.Substring(0, 1), Client.ClientId)
            Next
            FmT.ShowDialog(Me)
            If Not FmT.CancelFlag Then
                TRSelected.Nodes.Clear()
                ' Advances to the tab immediately after the current one.
                TBMain.SelectedTab = TBMain.Tabs(TBMain.SelectedTab.Index + 1)
            End If
        End If
        FmT.Dispose()
    End Sub
    ''' <summary>
    ''' Loads a protocol's tests in their stored TestOrder and runs them directly, without going
    ''' through TRSelected.
    ''' </summary>
    Private Sub SelectTests(ByVal ProtocolId As Long)
        Dim FmT As New FmTest
        Dim RS As New CADORecordset
        Dim SQL As String

        SQL = "Select TestId, TestCode, TestOrder from TestProtocolTests where ProtocolId = " & ProtocolId.ToString
        SQL = SQL & " order by TestOrder"
        RS.Open(SQL, DB)
        While Not RS.EOF
            FmT.Tests.Add(CShort(RS.Fields("TestId").value), CStr(RS.Fields("TestCode").value), Me.Client.ClientId)
            RS.MoveNext()
        End While
        RS.Close()
        FmT.ShowDialog(Me)
        If Not FmT.CancelFlag Then
            TRSelected.Nodes.Clear()
            TBMain.SelectedTab = TBMain.Tabs(TBMain.SelectedTab.Index + 1)
        End If
    End Sub
    Private Sub PBProtocolTests_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PBProtocolTests.Click
        Dim ProtocolId As Long

        ' The button's Tag carries the protocol id to run.
        ProtocolId = PBProtocolTests.Tag
        SelectTests(ProtocolId)

    End Sub

    Private Sub PBAddTest_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PBAddTest.Click
        Dim FmT As New FmEditTest

        If Not Security.IsAdmin Then
            MsgBox("Only Administrative users may add Tests.")
        Else
            FmT.ShowDialog(Me)
            ' The test tree is reloaded only when it is showing all tests.
            If RBTestsAll.Checked Then GetClientTests(0)
        End If
    End Sub
    Private Sub PBViewTest_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PBViewTest.Click
        Dim FmT As New FmEditTest
        Dim T As CTest

        ' Under the All and Protocols views, top-level nodes are rejected, so only child nodes can
        ' be opened as tests.
        If TRTests.ActiveNode Is Nothing OrElse ((RBTestsAll.Checked Or RBProtocols.Checked) And TRTests.ActiveNode.Parent Is Nothing) Then
            MsgBox("Select a Test on the left to edit it.", , Security.Title)
        Else
            T = New CTest(CShort(TRTests.ActiveNode.Cells("TestId").Value), CStr(TRTests.ActiveNode.Cells("TestCode").Value), 0L)
            FmT.Test = T
            FmT.ShowDialog(Me)
            ' Reloads the tree in the mode that matches the checked view option: 0 for all, 1 for
            ' goals, 2 for performed, and 3 for any other state.
            If RBTestsAll.Checked Then
                GetClientTests(0)
            ElseIf RBTestsGoals.Checked Then
                GetClientTests(1)
            ElseIf RBTestsPerformed.Checked Then
                GetClientTests(2)
            Else
                GetClientTests(3)
            End If
        End If
    End Sub
    ''' <summary>
    ''' Handles both print and view worksheet buttons, telling them apart by the sender's control
    ''' name.
    ''' </summary>
    Private Sub PBPrintTestWork_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PBPrintTestWorksheet.Click, PBViewTestWorksheet.Click
        Dim Direct As Boolean = False
        Dim N As Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim T As New CTests
        Dim RptSettings As New CReport
        Dim FmRpt As FmReport

        If eventSender.name = "PBPrintTestWorksheet" Then Direct = True

        ' The demonstration copy blocks only direct printing. Viewing in FmReport is still
        ' allowed.
        If Security.Demo And Direct Then
            MsgBox("Reports may not be printed from the Demonstration Copy. Please contact " & GetReg("Supplier", "ElteTo Systems, Inc.") & " at " & GetReg("SupplierPhone", "(800)555-0100") & " to purchase " & Security.Title & ".", , Security.Title)
            Exit Sub
        End If

        If TRSelected.Nodes.Count < 1 Then
            MsgBox("Select at least one Test.", , Security.Title)
            Exit Sub
        End If

        For Each N In TRSelected.Nodes
            ' Uses the same key split as the run handler: the id comes after the first character,
            ' and the code is that first character.
            T.Add(CShort(CInt(N.Key.Substring(1))), N.Key.Substring(0, 1), Client.ClientId)
        Next

        RptSettings.Client = Client
        RptSettings.Tests = T
        RptSettings.RPTestWorksheet = True

        If Direct Then
            ' A direct print sends the worksheet straight to the printer without opening the
            ' report viewer.
            RptSettings.GetReport.Document.Print(True, True)
        Else
            FmRpt = New FmReport()
            FmRpt.RptSettings = RptSettings
            FmRpt.ShowDialog(Me)
        End If
    End Sub
    Private Sub PBHelpTests_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PBHelpTests.Click
        AppHelp(Me, "Tests.htm", "B")
    End Sub

    Private Sub CBTestGroup_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CBTestGroup.CheckedChanged

        ' Toggling test grouping rebuilds the results list.
        GetClientTestResultsList()

    End Sub
End Class
