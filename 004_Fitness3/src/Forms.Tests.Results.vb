''' <summary>
''' Shows the result ranges stored in TestResults for one test and lets the user add, edit and
''' delete them. TestId and TestCode must be set before the form loads, because every query filters
''' on both. On load the form reads the test's description into the title and calls RefreshResults
''' to fill the grid. Add and Edit open FmAddResult modally, Delete runs a SQL delete, and each then
''' calls RefreshResults so the grid matches the table. InitializeRow turns each row's stored gender
''' code into a readable label.
''' </summary>
Public Class FmResults
    Public TestId As Long
    Public TestCode As String
    ''' <summary>
    ''' One recordset is reused on every refresh, and its DataTable is what the grid is bound to.
    ''' </summary>
    Dim DsResults As New CADORecordset

    ''' <summary>
    ''' Only "M" and "F" get their own labels, so any other value, including an empty or null cell,
    ''' shows "All". Any error is caught and ignored, so a failure on one row does not stop the grid
    ''' from binding.
    ''' </summary>
    Private Sub GRResults_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles GRResults.InitializeRow
        Try
            If Convert.ToString(e.Row.Cells("Gender").Value) = "M" Then
                e.Row.Cells("GenderVal").Value = "Male"
            ElseIf Convert.ToString(e.Row.Cells("Gender").Value) = "F" Then
                e.Row.Cells("GenderVal").Value = "Female"
            Else
                e.Row.Cells("GenderVal").Value = "All"
            End If
        Catch

        End Try
    End Sub

    Public Sub RefreshResults()
        Dim Sql As String = "Select ResultKey, Gender, StartAge, EndAge, StartResult, EndResult, Description from "
        Sql += "TestResults where TestId = " & TestId.ToString & " and TestCode = '"
        ' Single quotes in TestCode are doubled, so a code such as A'B is sent as 'A''B' and stays
        ' a literal.
        Sql += Replace(TestCode, "'", "''") & "' order by StartAge "
        DsResults.Open(Sql, DB)

        ' The band is reset and the unbound GenderVal column is added before binding, so the
        ' column exists when InitializeRow fills it for each new row.
        GRResults.DisplayLayout.Bands(0).Reset()
        GRResults.DisplayLayout.Bands(0).Columns.Add("GenderVal", "Gender")

        GRResults.DataSource = DsResults.DataTable

        GRResults.DisplayLayout.Bands(0).Columns("ResultKey").Hidden = True
        GRResults.DisplayLayout.Bands(0).Columns("Description").Hidden = True
        GRResults.DisplayLayout.Bands(0).Columns("Gender").Hidden = True

        GRResults.DisplayLayout.Bands(0).Columns("GenderVal").Header.VisiblePosition = 0
        GRResults.DisplayLayout.Bands(0).Columns("StartAge").Header.VisiblePosition = 1
        GRResults.DisplayLayout.Bands(0).Columns("EndAge").Header.VisiblePosition = 2
        GRResults.DisplayLayout.Bands(0).Columns("StartResult").Header.VisiblePosition = 3
        GRResults.DisplayLayout.Bands(0).Columns("EndResult").Header.VisiblePosition = 4

        GRResults.DisplayLayout.Bands(0).Columns("StartAge").Header.Caption = "Start Age"
        GRResults.DisplayLayout.Bands(0).Columns("EndAge").Header.Caption = "End Age"
        GRResults.DisplayLayout.Bands(0).Columns("StartResult").Header.Caption = "Start Result"
        GRResults.DisplayLayout.Bands(0).Columns("EndResult").Header.Caption = "End Result"

        ' The gender column takes 15 percent of the grid width, so an 800-pixel grid gives it 120
        ' pixels.
        GRResults.DisplayLayout.Bands(0).Columns("GenderVal").Width = GRResults.Width * 0.15
    End Sub

    Private Sub FmResults_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim Tests As New CADORecordset
        Dim Sql As String = "Select Description from Tests where TestId = " & TestId.ToString & " and TestCode = '" & Replace(TestCode, "'", "''") & "' "
        Tests.Open(Sql, DB)
        ' Field 0 is the only column selected, the test's Description.
        Text = "Custom Results for " & Tests.Fields(0).Value
        Tests.Close()
        RefreshResults()
    End Sub


    Private Sub PBAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PBAdd.Click
        Dim Fm As New FmAddResult

        Fm.TestId = TestId
        Fm.TestCode = TestCode
        Fm.ShowDialog(Me)

        RefreshResults()
    End Sub


    Private Sub PBEdit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PBEdit.Click
        Dim Fm As New FmAddResult
        Dim Drv As DataRowView

        If GRResults.ActiveRow Is Nothing Then
            MsgBox("A row must be selected in order to edit.", , Security.Title)
            Exit Sub
        End If

        ' ListObject is the row's DataRowView in the bound DataTable, which gives access to the
        ' hidden ResultKey.
        Drv = CType(GRResults.ActiveRow.ListObject, DataRowView)

        Fm.TestId = TestId
        Fm.TestCode = TestCode
        ' Setting ResultKey makes FmAddResult work on an existing row; the Add button leaves it
        ' unset.
        Fm.ResultKey = Drv("ResultKey")
        Fm.ShowDialog(Me)

        RefreshResults()
    End Sub

    Private Sub PBDelete_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PBDelete.Click
        Dim Drv As DataRowView
        Dim Sql As String

        If GRResults.ActiveRow Is Nothing Then
            MsgBox("A row must be selected in order to delete.", , Security.Title)
            Exit Sub
        End If

        If MsgBox("Are you sure you want to delete this row?", MsgBoxStyle.YesNo, Security.Title) = MsgBoxResult.No Then Exit Sub

        Drv = CType(GRResults.ActiveRow.ListObject, DataRowView)

        ' The delete matches TestId, TestCode and ResultKey, so it removes only the selected row
        ' within this test.
        Sql = "Delete from TestResults where TestId = " & TestId.ToString & " and TestCode = '" & Replace(TestCode, "'", "''")
        Sql += "' and ResultKey = " & Drv("ResultKey").ToString
        DC.Execute(Sql)

        RefreshResults()
    End Sub

    Private Sub PBDone_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PBDone.Click
        Me.Close()
    End Sub

    Private Sub PBHelp_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PBHelp.Click
        AppHelp(Me, "Editing_Tests.htm", "F")
    End Sub

End Class
