' Runs the task buttons on the main form: each handler checks a licensed module through Security
' and that a client is loaded, then either switches TBMain to a tab, forwards to another click
' handler, or fills a CReport and shows FmReport modally. Every failed check shows a message box
' and exits before any state changes. The phone handler reads the current maximum list id for the
' client, inserts a new ClientLists row and then refreshes the form's phone display.
Option Strict Off
Option Explicit On

Imports System.Data.OleDb
Imports System.Drawing.Printing
Imports Infragistics.Win.UltraWinChart

Partial Public Class FmMain
    Inherits System.Windows.Forms.Form

    Public WithEvents Label98 As System.Windows.Forms.Label
    Public WithEvents Label99 As System.Windows.Forms.Label

    Public WithEvents LWeightChart As System.Windows.Forms.Label
    Public WithEvents PBHelpMedicalCustom As System.Windows.Forms.Button

    ''' <summary>
    ''' Checks the nutrition module only. When it is missing, the message pulls the supplier phone
    ''' from the registry, falling back to the literal default.
    ''' </summary>
    Private Sub PBTasksNMTutorial_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If Security.GetModule(ModuleCode.NUTR) = False Then
            MsgBox("The program must be upgraded to view the nutrition tutorial. Call " & _
               GetReg("SupplierPhone", "(800)555-0100") & " to purchase.", MsgBoxStyle.OkOnly, Security.Title)
            Exit Sub
        End If
    End Sub
    Private Sub PBTasksFMTutorial_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' The check fails only when the fitness module is missing and the title also differs from
        ' one specific product title. Because it uses And rather than AndAlso, both sides are
        ' always evaluated.
        If Security.GetModule(ModuleCode.FITNESS) = False And Security.Title <> "Max Meal Plans Premium V3" Then
            MsgBox("The program must be upgraded to view the fitness tutorial. Call " & _
               GetReg("SupplierPhone", "(800)555-0100") & " to purchase.", MsgBoxStyle.OkOnly, Security.Title)
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' Passes PBSearch as the sender so the shared search handler sees the same sender as a direct
    ''' click on that button.
    ''' </summary>
    Private Sub PBTasksSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PBTasksSearch.Click
        PBSearch_Click(PBSearch, New System.EventArgs)
    End Sub
    Private Sub PBTasksAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PBTasksAdd.Click
        PBAdd_Click(PBAdd, New System.EventArgs)
    End Sub
    Private Sub PBTasksReTest_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PBTasksReTest.Click
        ' Uses the same gate as the fitness tutorial, so the one product title that passes there
        ' can also reach testing without the module.
        If Security.GetModule(ModuleCode.FITNESS) = False And Security.Title <> "Max Meal Plans Premium V3" Then
            MsgBox("The program must be upgraded to perform fitness tests. Call " & _
                GetReg("SupplierPhone", "(800)555-0100") & " to purchase.", MsgBoxStyle.OkOnly, Security.Title)
            Exit Sub
        End If
        If NoClient = True Then
            MsgBox("Search for an existing Client or add a new Client to test.", MsgBoxStyle.OkOnly, Security.Title)
            Exit Sub
        End If
        ' Switches to tab index 7, the same tab PBTasksPhysioTest opens before it selects tests.
        TBMain.SelectedTab = TBMain.Tabs(7)
    End Sub
    Private Sub PBTasksNewExer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PBTasksNewExer.Click
        ' Unlike the test handlers, there is no title exception here: the fitness module alone
        ' decides.
        If Security.GetModule(ModuleCode.FITNESS) = False Then
            MsgBox("The program must be upgraded to associate exercises. Call " & _
                GetReg("SupplierPhone", "(800)555-0100") & " to purchase.", MsgBoxStyle.OkOnly, Security.Title)
            Exit Sub
        End If
        If NoClient = True Then
            MsgBox("Search for an existing Client or add a new Client to associate Exercises.", MsgBoxStyle.OkOnly, Security.Title)
            Exit Sub
        End If
        ' Tab indexes are positional, so reordering TBMain's tabs would send this button to a
        ' different page.
        TBMain.SelectedTab = TBMain.Tabs(9)
    End Sub
    Private Sub PBTasksRecordExercise_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PBTasksRecordExercise.Click
        If Security.GetModule(ModuleCode.FITNESS) = False Then
            MsgBox("The program must be upgraded to record exercise results. Call " & _
                GetReg("SupplierPhone", "(800)555-0100") & " to purchase.", MsgBoxStyle.OkOnly, Security.Title)
            Exit Sub
        End If
        If NoClient = True Then
            MsgBox("Search for an existing Client or add a new Client to add Exercise Results.", MsgBoxStyle.OkOnly, Security.Title)
            Exit Sub
        End If
        TBMain.SelectedTab = TBMain.Tabs(11)
    End Sub
    Private Sub PBTasksPhysioTest_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PBTasksPhysioTest.Click
        Dim FmPhysio As New FmTest
        ' The title exception is absent here too, so this path needs the fitness module itself.
        If Security.GetModule(ModuleCode.FITNESS) = False Then
            MsgBox("The program must be upgraded to perform fitness tests. Call " & _
                GetReg("SupplierPhone", "(800)555-0100") & " to purchase.", MsgBoxStyle.OkOnly, Security.Title)
            Exit Sub
        End If
        If NoClient = True Then
            MsgBox("Search for an existing Client before testing.", MsgBoxStyle.OkOnly, Security.Title)
            Exit Sub
        End If
        ' The tab is selected before SelectTests(1) runs, so the test selection applies with that
        ' page already showing.
        TBMain.SelectedTab = TBMain.Tabs(7)
        SelectTests(1)
    End Sub
    Private Sub PBTasksPrintPhysio_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PBTasksPrintPhysio.Click
        Dim FmRPT As New FmReport
        Dim RptSettings As New CReport
        If Security.GetModule(ModuleCode.FITNESS) = False Then
            MsgBox("The program must be upgraded to print fitness reports. Call " & _
                GetReg("SupplierPhone", "(800)555-0100") & " to purchase.", MsgBoxStyle.OkOnly, Security.Title)
            Exit Sub
        End If
        If NoClient = True Then
            MsgBox("Search for an existing Client before printing a Booklet.", MsgBoxStyle.OkOnly, Security.Title)
            Exit Sub
        End If
        ' PhysioTests() acts as a gate: when it returns False the report is not built or shown.
        If PhysioTests() = False Then Exit Sub
        ' The report range comes straight from the two date editors. An end date earlier than the
        ' start date is passed through unchanged.
        RptSettings.Client = Client
        RptSettings.StartDate = EnReportStart.Value
        RptSettings.EndDate = EnReportEnd.Value
        ' Only the physiologic flag is set, so FmReport receives a settings object that asks for
        ' that one report.
        RptSettings.RPPhysiologic = True
        FmRPT.RptSettings = RptSettings
        FmRPT.ShowDialog(Me)
    End Sub
    ''' <summary>
    ''' Unlike the physiologic report, this handler does not call PhysioTests() before building the
    ''' settings.
    ''' </summary>
    Private Sub PBTasksFitnessBook_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PBTasksFitnessBook.Click
        Dim FmRPT As New FmReport
        Dim RptSettings As New CReport
        If Security.GetModule(ModuleCode.FITNESS) = False Then
            MsgBox("The program must be upgraded to print fitness reports. Call " & _
                GetReg("SupplierPhone", "(800)555-0100") & " to purchase.", MsgBoxStyle.OkOnly, Security.Title)
            Exit Sub
        End If
        If NoClient = True Then
            MsgBox("Search for an existing Client before printing a report.", MsgBoxStyle.OkOnly, Security.Title)
            Exit Sub
        End If
        RptSettings.Client = Client
        RptSettings.StartDate = EnReportStart.Value
        RptSettings.EndDate = EnReportEnd.Value
        RptSettings.RPFitnessBook = True
        FmRPT.RptSettings = RptSettings
        FmRPT.ShowDialog(Me)
    End Sub
    Private Sub PBTasksNutrBook_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PBTasksNutrBook.Click
        Dim FmRPT As New FmReport
        Dim RptSettings As New CReport
        If Security.GetModule(ModuleCode.NUTR) = False Then
            MsgBox("The program must be upgraded to print nutrition reports. Call " & _
                GetReg("SupplierPhone", "(800)555-0100") & " to purchase.", MsgBoxStyle.OkOnly, Security.Title)
            Exit Sub
        End If
        If NoClient = True Then
            MsgBox("Search for an existing Client before printing a report.", MsgBoxStyle.OkOnly, Security.Title)
            Exit Sub
        End If
        RptSettings.Client = Client
        RptSettings.StartDate = EnReportStart.Value
        RptSettings.EndDate = EnReportEnd.Value
        ' Only the nutrition book also sets Trainer, taken from Security.Practitioner.
        RptSettings.Trainer = Security.Practitioner
        RptSettings.RPNutrBook = True

        FmRPT.RptSettings = RptSettings
        FmRPT.ShowDialog(Me)
    End Sub
    Private Sub PBTasksReports_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PBTasksReports.Click
        ' No module check happens here, because the reports tab is reachable with any license once
        ' a client is loaded.
        If NoClient = True Then
            MsgBox("Search for an existing Client or add a new Client in order to create Reports.", MsgBoxStyle.OkOnly, Security.Title)
            Exit Sub
        End If
        TBMain.SelectedTab = TBMain.Tabs(12)
    End Sub
    Private Sub PBAddPhone_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PBAddPhone.Click
        Dim RS As New CADORecordset
        Dim Inp As New FmInput
        Dim SQl As String, I As Short
        ' InputType "P" configures FmInput for a phone entry. Val1 and Val2 are read after the
        ' modal dialog closes.
        Inp.InputType = "P"
        Inp.ShowDialog(Me)
        ' An empty first value ends the handler before any database access, so nothing is written.
        If Inp.Val1.Length = 0 Then Exit Sub
        SQl = "Select Max(ListId) from ClientLists where ListType = 'P' and ClientId = "
        SQl = SQl & Client.ClientId
        RS.Open(SQl, DB)
        If IsDBNull(RS.Fields(0).Value) Then I = 1 Else I = RS.Fields(0).Value + 1
        RS.Close()
        SQl = "Insert into ClientLists (ClientId, ListId, ListType, Value1, "
        SQl = SQl & "Value2, CreateDate) "
        SQl = SQl & "Values (" & Client.ClientId & ", " & I & ", " & "'P', '"
        ' Single quotes are doubled so the text stays inside the SQL literal, for example O'Brien
        ' is written as O''Brien. CreateDate is the text form of Now() in the current culture.
        SQl = SQl & Replace(Inp.Val1, "'", "''") & "', '" & Replace(Inp.Val2, "'", "''") & "', '" & Now() & "')"
        DC.Execute(SQl)
        ' Repopulates the phone display from the database so the new row appears.
        Client.PopulateClientPhone(Me)
    End Sub

End Class
