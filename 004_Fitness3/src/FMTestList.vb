' Shows fitness tests grouped under their categories in a tree and lets users add, copy, delete or
' edit them. RefreshTests rebuilds a DataSet of two tables, TestCategories as parent and Tests as
' child linked on CategoryId, and binds the tree to it. Each handler that changes data calls
' RefreshTests afterwards so the tree matches the database. A test is identified by the pair
' TestId and TestCode, read from the tree's active node, where level 0 holds categories and level
' 1 holds tests.
Option Strict Off
Option Explicit On

Friend Class FMTestList
	Inherits System.Windows.Forms.Form
	
	' Data sources for test list
	Dim DsTestDataSet As New DataSet
	''' <summary>
	''' Reopened on each refresh, and its DataTable is handed to DsTestDataSet.
	''' </summary>
	Dim DsTests As New CADORecordset
	Dim DsCategories As New CADORecordset
	
	Private Sub FMTestList_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		
		Call RefreshTests()
		
	End Sub
	
	Private Sub PBAddTest_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PBAddTest.Click
		
		' No Test is assigned to this dialog, unlike in the edit handler, which sets one before
		' showing it.
		Dim FEditTest As New FmEditTest

        If Not Security.IsAdmin Then
            MsgBox("Only Administrative users may add Tests.")
        Else
			FEditTest.ShowDialog(Me)
			' Runs once the modal dialog closes, whether or not anything was saved.
			Call RefreshTests()
		End If
		
	End Sub
	
	Private Sub PBCancel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PBCancel.Click
		
		Me.Close()
		
	End Sub
	
	Private Sub PBCopy_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PBCopy.Click
		
		Dim User As String
        Dim Source As New CADORecordset
        Dim SourceClone As New CADORecordset
        Dim SqlStr As String
        Dim TestId As Short
        Dim Name As String


        If Not Security.IsAdmin Then
            MsgBox("Only Administrative users may copy Tests.")
        ElseIf TRTests.ActiveNode Is Nothing OrElse TRTests.ActiveNode.Level = 0 Then
            MsgBox("Select a Test in order to copy it.", , Security.Title)
        Else
            Name = InputBox("Please enter a new name for the Test.", Security.Title)
            If Name = "" Then Exit Sub

            ' Check for duplicate test name
            If Name.Trim = TRTests.ActiveNode.Cells("Description").Value Then
                MsgBox("Duplicate Test Name. Give the Test a different name.", , Security.Title)
                Exit Sub
            End If

            ' The "Master" registry setting decides the TestCode given to the copy, whatever code
            ' the source test had.
            If GetReg("Master", "False") = "True" Then
                User = "E"
            Else
                User = "U"
            End If

            SqlStr = "Select Description, HelpText, CalculatorId, SubDescription, "
            SqlStr = SqlStr & "UnitId, TestDirectionUp, Description2, PlusDescription, NegDescription, "
            SqlStr = SqlStr & "CategoryId, Source, [Module] from Tests where TestId = "
            SqlStr = SqlStr & TRTests.ActiveNode.Cells("TestId").Value.ToString & " and TestCode = '"
            SqlStr = SqlStr & Replace(TRTests.ActiveNode.Cells("TestCode").Value & "", "'", "''") & "'"
            Source.Open(SqlStr, DB)

            ' The new TestId is the highest existing id within that TestCode plus one.
            SqlStr = "Select Max(TestId) from Tests where TestCode = '" & User & "'"
            SourceClone.Open(SqlStr, DB)

            ' When no tests have this code, Max returns Null and numbering starts at 1. If the
            ' highest 'U' id is 12, the copy gets 13.
            If IsDBNull(SourceClone.Fields(0).Value) Then
                TestId = 1
            Else
                ' CShort throws if the result passes 32767.
                TestId = CShort(SourceClone.Fields(0).Value + 1)
            End If
            SourceClone.Close()

            ' Now add the new Test to the Tests database table
            SqlStr = "Insert into Tests (TestId, TestCode, Deleted, Description, HelpText, "
            SqlStr = SqlStr & "CalculatorId, SubDescription, UnitId, CreateDate, TestDirectionUp, "
            SqlStr = SqlStr & "Description2, PlusDescription, NegDescription, CategoryId, Source, [Module] "
            ' Text values are embedded in single-quoted literals, so each embedded quote is
            ' doubled.
            SqlStr = SqlStr & ") Values (" & TestId & ", '" & User & "', 0, '" & Trim(DeQuote(Name, False)) & "', '" & Replace(Trim(Source.Fields("HelpText").Value), "'", "''") & "', "
            SqlStr = SqlStr & CStr(Source.Fields("CalculatorId").Value) & ", '" & Replace(Source.Fields("SubDescription").Value & "", "'", "''") & "', "
            SqlStr = SqlStr & CStr(Source.Fields("UnitId").Value) & ", #"
            ' The date is written as a #-delimited literal. The backslash keeps each slash literal
            ' rather than using the locale's date separator.
            SqlStr = SqlStr & Format(Now, "MM\/dd\/yyyy HH:mm:ss") & "#, "
            SqlStr = SqlStr & CStr(Source.Fields("TestDirectionUp").Value) & ", '" & Replace(Source.Fields("Description2").Value & "", "'", "''")
            SqlStr = SqlStr & "', '" & Replace(Source.Fields("PlusDescription").Value & "", "'", "''") & "', '" & Replace(Source.Fields("NegDescription").Value & "", "'", "''") & "', "
            ' Numeric fields are inserted unquoted through ToString.
            SqlStr = SqlStr & Source.Fields("CategoryId").value.ToString & ", '" & Replace(Source.Fields("Source").value & "", "'", "''")
            SqlStr = SqlStr & "', " & Source.Fields("Module").value.ToString & ")"
            DC.Execute(SqlStr)
            ' Source stays open until the insert has run because the insert reads its fields.
            Source.Close()
            RefreshTests()
        End If

    End Sub

    Private Sub PBDeleteTest_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PBDeleteTest.Click

        Dim TestRst As New CADORecordset
        Dim SqlStr As String
        Dim VTestId As Short
        Dim VTestCode As String
        If Not Security.IsAdmin Then
            MsgBox("Only Administrative users may delete Tests.")
        ElseIf TRTests.ActiveNode Is Nothing OrElse TRTests.ActiveNode.Level = 0 Then
            MsgBox("Select a Test in order to delete it.", , Security.Title)
        Else
            VTestId = CShort(TRTests.ActiveNode.Cells("TestId").Value)
            VTestCode = Replace(CStr(TRTests.ActiveNode.Cells("TestCode").Value), "'", "''")

            ' Check GoalTests database table to see if this test is covered by a goal
            SqlStr = "Select GoalId, GoalCode from GoalTests where TestId = " & VTestId.ToString
            SqlStr = SqlStr & " and TestCode = '" & VTestCode & "'"
            TestRst.Open(SqlStr, DB)

            ' EOF means no GoalTests row names this TestId and TestCode pair.
            If TestRst.EOF Then
                If MsgBoxResult.Yes = MsgBox("Are you sure you want to delete this Test?", MsgBoxStyle.YesNo, Security.Title) Then
                    SqlStr = "Delete from Tests where TestId = " & VTestId.ToString
                    SqlStr = SqlStr & " and TestCode = '" & VTestCode & "'"
                    DC.Execute(SqlStr)

                    SqlStr = "Delete from GoalTests where TestId = " & VTestId.ToString
                    SqlStr = SqlStr & " and TestCode = '" & VTestCode & "'"
                    DC.Execute(SqlStr)
                End If
            Else
                MsgBox("This Test may not be deleted because it is associated with at least one Goal.", , Security.Title)
                TestRst.Close()
                ' Leaves without a refresh because nothing changed.
                Exit Sub
            End If
            TestRst.Close()
            RefreshTests()
        End If

    End Sub

    Private Sub PBEditTest_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PBEditTest.Click

        Dim EditTest As New FmEditTest
        Dim CurrentTest As CTest

        If TRTests.ActiveNode Is Nothing OrElse TRTests.ActiveNode.Level = 0 Then
            MsgBox("Select a Test to edit it.", , Security.Title)
        Else
            ' The dialog receives the selected test as a CTest built from the TestId and TestCode
            ' pair.
            CurrentTest = New CTest(CShort(TRTests.ActiveNode.Cells("TestId").Value), CType(TRTests.ActiveNode.Cells("TestCode").Value, String))

            EditTest.Test = CurrentTest
            EditTest.ShowDialog(Me)
            Call RefreshTests()
        End If

    End Sub

    Private Sub PBHelp_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PBHelp.Click

        AppHelp(Me, "Editing_Tests.htm", "F")

    End Sub

    Private Sub PBOk_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PBOk.Click

        Me.Close()

    End Sub

    ''' <summary>
    ''' Always returns True, and any failing query or bind raises an exception instead.
    ''' </summary>
    Function RefreshTests() As Boolean

        Dim SqlStr As String

        ' Clear old data from DataSets
        DsTestDataSet.Clear()
        ' Clear only removes rows. Reset also drops the tables and the relation, so the adds below
        ' do not collide with names from the previous run.
        DsTestDataSet.Reset()

        SqlStr = "Select TestId, TestCode, Tests.Description, SubDescription, Helptext, "
        SqlStr = SqlStr & "CalculatorId, UnitId, CategoryId from Tests where "
        ' For this product title the list is limited to a fixed set of 'E' tests, and the trailing
        ' "and" joins it to the module filter.
        If Security.Title = "Max Meal Plans Premium" Then SqlStr = SqlStr &
            "TestId in (2,4,5,6,7,8,26,27) and TestCode = 'E' and "

        ' Module 0 is always included, and modules 20 and 17 are added by licence. A
        ' functional-only user gets "([Module] = 0 or [Module] = 20 )". The parentheses keep the
        ' ORs from escaping the earlier AND conditions.
        SqlStr = SqlStr & "([Module] = 0 "
        If Security.IsFunctional() Then SqlStr = SqlStr & "or [Module] = 20 "
        If Security.IsNutrition() Then SqlStr = SqlStr & "or [Module] = 17 "
        SqlStr = SqlStr & ") "
        SqlStr = SqlStr & "order by Description "
        DsTests.Open(SqlStr, DB)
        DsTests.DataTable.TableName = "Tests"
        DsTestDataSet.Tables.Add(DsTests.DataTable)

        ' No parentheses are needed here because the module filter is the only condition.
        SqlStr = "Select CategoryId, Description from TestCategories where [Module] = 0 "
        If Security.IsFunctional() Then SqlStr = SqlStr & "or [Module] = 20 "
        If Security.IsNutrition() Then SqlStr = SqlStr & "or [Module] = 17 "
        SqlStr = SqlStr & "order by CategoryId"
        DsCategories.Open(SqlStr, DB)
        DsCategories.DataTable.TableName = "TestCategories"
        DsTestDataSet.Tables.Add(DsCategories.DataTable)

        ' By default this relation adds a unique constraint on the category ids and a foreign key
        ' on Tests. Adding it throws if any loaded test's CategoryId has no loaded category.
        DsTestDataSet.Relations.Add(New DataRelation("Category",
            DsTestDataSet.Tables("TestCategories").Columns("CategoryId"),
            DsTestDataSet.Tables("Tests").Columns("CategoryId")))

        TRTests.Reset()
        TRTests.ColumnSettings.AutoFitColumns = Infragistics.Win.UltraWinTree.AutoFitColumns.None
        TRTests.ColumnSettings.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.None
        TRTests.ColumnSettings.BorderStyleColumnHeader = Infragistics.Win.UIElementBorderStyle.None
        TRTests.ColumnSettings.LabelPosition = Infragistics.Win.UltraWinTree.NodeLayoutLabelPosition.None

        ' Binding to the parent table makes categories the root nodes, with each category's tests
        ' as child nodes through the Category relation.
        TRTests.SetDataBinding(DsTestDataSet, "TestCategories")

        ' Set some non-standard features
        TRTests.ShowLines = True
        TRTests.ShowRootLines = True

        ' Hide the extra columns
        TRTests.Nodes.ColumnSetResolved.Columns(0).Visible = False ' TestCategories.CategoryId
        ' Test nodes never show an expansion indicator because they have no children.
        TRTests.NodeLevelOverrides(1).ShowExpansionIndicator = Infragistics.Win.UltraWinTree.ShowExpansionIndicator.Never
        ' The child column set is reached through the first category node, so at least one
        ' category row must be loaded or this line throws.
        TRTests.Nodes(0).Nodes.ColumnSetResolved.Columns(0).Visible = False ' PK = Tests.TestId
        TRTests.Nodes(0).Nodes.ColumnSetResolved.Columns(1).Visible = False ' PK = Tests.TestCode
        TRTests.Nodes(0).Nodes.ColumnSetResolved.Columns(2).Visible = True ' Tests.Description
        TRTests.Nodes(0).Nodes.ColumnSetResolved.Columns(2).LayoutInfo.LabelPosition = Infragistics.Win.UltraWinTree.NodeLayoutLabelPosition.None
        ' The visible test description is made 82% of the tree's width. For a 500 pixel tree that
        ' is 410 pixels.
        TRTests.Nodes(0).Nodes.ColumnSetResolved.Columns(2).LayoutInfo.MinimumCellSize = New Size(CInt(TRTests.Width * 0.82), 0)
        TRTests.Nodes(0).Nodes.ColumnSetResolved.Columns(3).Visible = False ' Tests.SubDescription
        TRTests.Nodes(0).Nodes.ColumnSetResolved.Columns(4).Visible = False ' Tests.Helptext
        TRTests.Nodes(0).Nodes.ColumnSetResolved.Columns(5).Visible = False ' Tests.CalculatorId
        TRTests.Nodes(0).Nodes.ColumnSetResolved.Columns(6).Visible = False ' Tests.UnitId
        TRTests.Nodes(0).Nodes.ColumnSetResolved.Columns(7).Visible = False ' Tests.CategoryId

        ' Index 1 is the category Description, sized at 75% of the tree's width.
        TRTests.Nodes.ColumnSetResolved.Columns(1).LayoutInfo.MinimumCellSize = New Size(CInt(TRTests.Width * 0.75), 0)

        Return True

    End Function
End Class
