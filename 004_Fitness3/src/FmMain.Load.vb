' Sets up the main window when it loads. It restores the saved window position and size, picks the
' icon and help items from Security.Title, and builds the calculator menus from DsCalculators and
' DsCategory. It then fills the height-unit list from DsMeasure and shows or hides tabs, menus and
' report groups according to Security.GetModule, Security.Demo and the title. The tab row is sized
' only after all tab visibility has been decided, so the visible-tab count is final. Report lists
' are filled last.
#Region " Imports "

Imports System.Windows.Forms.Cursors

Imports Fitness3.Forms.Club

#End Region

Partial Public Class FmMain
    Inherits System.Windows.Forms.Form

#Region " FmMain_Load "

    ''' <summary>
    ''' Runs once on the form's Load event, before the user sees the window, so every control state
    ''' set here is the starting state the rest of the form works from.
    ''' </summary>
    Private Sub FmMain_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        ' i holds the category id of the calculator group being built and j counts visible tabs;
        ' both are Short, so ids and counts must fit that range.
        Dim i As Short
        Dim j As Short
        ' idx is reused: first for each saved window measure, later as the tab loop index.
        Dim idx As Integer

        Dim NewItem As ToolStripMenuItem
        Dim SubItem As ToolStripMenuItem

        'Size the App the way the user had it when they logged off.
        'Don't they always want everything the same?
        Dim tVal As Boolean

        ' A stored X of "0", which is also the default when nothing is stored, means the window
        ' starts maximized; any other value restores the saved bounds.
        tVal = GetReg("X", "0") = "0"
        If tVal Then
            Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Else
            Me.WindowState = System.Windows.Forms.FormWindowState.Normal

            ' Each saved value is checked against the primary screen before use. A position
            ' outside the screen falls back to 1, and a size outside 1 to the screen size is
            ' clamped to the full screen. For example, a saved Width of 3000 on a 1920-wide screen
            ' becomes 1920.
            idx = GetReg("X", "0")

            If idx < 0 Or idx > System.Windows.Forms.Screen.PrimaryScreen.Bounds.Width Then
                idx = 1
            End If

            Me.Left = idx
            idx = GetReg("Y", "0")

            If idx < 0 Or idx > System.Windows.Forms.Screen.PrimaryScreen.Bounds.Height Then
                idx = 1
            End If

            Me.Top = idx
            idx = GetReg("Width", "795")

            If idx < 1 Or idx > System.Windows.Forms.Screen.PrimaryScreen.Bounds.Width Then
                idx = System.Windows.Forms.Screen.PrimaryScreen.Bounds.Width
            End If

            Me.Width = idx
            idx = GetReg("Height", "566")

            If idx < 1 Or idx > System.Windows.Forms.Screen.PrimaryScreen.Bounds.Height Then
                idx = System.Windows.Forms.Screen.PrimaryScreen.Bounds.Height
            End If

            Me.Height = idx
        End If

        Me.SplitContainer1.Panel2MinSize = 150
        ' The icon and the Expert button image depend only on the exact title string; a title that
        ' matches none of these keeps the designer's icon.
        If Security.Title = "Nutrition Maker Focus V3" Or Security.Title = "Nutrition Maker V3" Or Security.Title = "Nutrition Maker Plus V3" Or Security.Title = "Nutrition Maker Desktop V3" Then
            Me.Icon = New System.Drawing.Icon(PicPath & "NM.ico")
        ElseIf Security.Title = "Max Meal Plans Premium V3" Then
            Me.Icon = New System.Drawing.Icon(PicPath & "MM32.ico")
        ElseIf Security.Title = "Total PT Fitness Assessment V3" Then
            Me.Icon = My.Resources.OBVETRA_assessment_32
            Me.PBExpert.Image = My.Resources.OBVETRA_Exercise_button
        ElseIf Security.Title = "Total PT Fitness Nutrition V3" Then
            Me.Icon = My.Resources.OBVETRA_nutriton_32
        ElseIf Security.Title = "Total PT Fitness Nutrition/Assessment V3" Then
            Me.Icon = My.Resources.OBVETRA_nutrition_assessment_32
            Me.PBExpert.Image = My.Resources.OBVETRA_Exercise_button
        End If
        ' ABRegFunctional is hidden when the security check reports functional, or when the title
        ' is in this list, whatever that check returns.
        If Security.IsFunctional() Or Security.Title = "Nutrition Maker Focus V3" Or Security.Title = "Nutrition Maker V3" Or Security.Title = "Nutrition Maker Desktop V3" Or Security.Title = "Max Meal Plans Premium V3" Or Security.Title = "Total PT Fitness Assessment V3" Or Security.Title = "Total PT Fitness Nutrition V3" Or Security.Title = "Total PT Fitness Nutrition/Assessment V3" Then
            Me.ABRegFunctional.Visible = False
        End If


        ' The two getting-started entries are exclusive by title: one group of titles loses
        ' ABFMGettingStarted, another loses ABNMGettingStarted and ABRegisterMealPlans, and other
        ' titles keep both.
        If Security.Title = "Nutrition Maker V3" Or Security.Title = "Nutrition Maker Focus V3" Or Security.Title = "Max Meal Plans Premium V3" Or Security.Title = "Total PT Fitness Nutrition V3" Or Security.Title = "Nutrition Maker Desktop V3" Then
            Me.ABFMGettingStarted.Visible = False
        ElseIf Security.Title = "Fitness Maker V3" Or Security.Title = "Total PT Fitness Assessment V3" Then
            Me.ABNMGettingStarted.Visible = False
            Me.ABRegisterMealPlans.Visible = False
        End If
        ' Starts with no client loaded, on the first tab of both tab sets and the first search
        ' option.
        NoClient = True
        TBMain.SelectedTab() = TBMain.Tabs(0)
        CMSearch.SelectedIndex = 0
        TBMedical.SelectedTab() = TBMedical.Tabs(0)
        ' vbCrLf splits each tab caption over two lines to keep tabs narrow; the caption indexes
        ' must match the tab order set in the designer.
        TBMain.Tabs(1).Text = "Client" & vbCrLf & "Info"
        TBMain.Tabs(2).Text = "Medical" & vbCrLf & "History"
        TBMain.Tabs(4).Text = "Nutr." & vbCrLf & "Info"
        TBMain.Tabs(5).Text = "Diet" & vbCrLf & "History"
        TBMain.Tabs(6).Text = "Meal" & vbCrLf & "Plan"
        TBMain.Tabs(8).Text = "Test" & vbCrLf & "Results"
        TBMain.Tabs(9).Text = "Exer." & vbCrLf & "Program"
        TBMain.Tabs(10).Text = "Exer." & vbCrLf & "Set."
        TBMain.Tabs(11).Text = "Exer." & vbCrLf & "Results"

        TBMain.Tabs(13).Text = "Forms &&" & vbCrLf & "Topics"

        'Load the custom calculators
        DsCalculators.MoveFirst()
        ' The outer loop builds one submenu per run of rows with the same CategoryId, so the
        ' calculator rows are expected to arrive grouped by category. A category that shows up in
        ' two separate runs gets two submenus.
        While DsCalculators.EOF = False
            i = DsCalculators.Fields("CategoryId").value

            ' Scans DsCategory from the start for the row whose CategoryId matches, to get the
            ' submenu caption.
            DsCategory.MoveFirst()
            While DsCategory.Fields("CategoryId").value <> i
                DsCategory.MoveNext()
            End While

            SubItem = Nothing
            ' Category 6 gets no submenu of its own; its calculators go straight under ABCalcNutr.
            ' Each other category is inserted at Count - 1, just ahead of the last existing entry,
            ' so that entry stays at the bottom.
            If i <> 6 Then
                SubItem = New ToolStripMenuItem(DsCategory.Fields("Description").value, Nothing)
                ABCalculators.DropDownItems.Insert(ABCalculators.DropDownItems.Count - 1, SubItem)
            End If

            ' The EOF test comes first and AndAlso skips the field read once the recordset is
            ' exhausted. Each calculator item shares ABCalc_Click as its handler.
            While DsCalculators.EOF = False AndAlso i = DsCalculators.Fields("CategoryId").value
                NewItem = New ToolStripMenuItem( _
                    DsCalculators.Fields("CalcName").Value, Nothing, AddressOf ABCalc_Click)

                If i = 6 Then
                    ABCalcNutr.DropDownItems.Add(NewItem)
                Else
                    SubItem.DropDownItems.Add(NewItem)
                End If

                DsCalculators.MoveNext()
            End While
        End While


        ' The caption shows the title and the practitioner, joined by " - ".
        Text = Security.Title & " - " & Security.Practitioner

        ' Non-admin users keep the Admin menu visible but disabled.
        If Not Security.IsAdmin Then
            ABAdmin.Enabled = False
        End If

        RBTestsGoals.Checked = True

        DsMeasure.MoveFirst()
        While DsMeasure.EOF = False
            ' Only measure descriptions for the user's language code are listed. Setting
            ' SelectedIndex to 0 below needs at least one matching row, or the list raises an
            ' out-of-range error.
            If DsMeasure.Fields("LanguageCode").Value = Security.LanguageCode Then
                CmClientHeight.Items.Add(DsMeasure.Fields("Description").Value)
            End If
            DsMeasure.MoveNext()
        End While

        CmClientHeight.SelectedIndex = 0

        ' The test date range defaults to the year before today, using dates without a time part.
        EnTestStartDate.Value = Now.AddYears(-1).Date
        EnTestEndDate.Value = Now.Date

        ' The exercise list mode is read from the registry, defaulting to common, and copied to
        ' Exercises.CommonFlag so that other code sees the same choice as the radio buttons.
        If GetReg("ExerciseCommon", "True") = "True" Then
            RBCommon.Checked = True
        Else
            RBAnatomical.Checked = True
        End If

        Exercises.CommonFlag = RBCommon.Checked

        '////////////////////////////////////////////////////////////////////////////////////////////////////////
        '   Disable all pieces of the program that the user does not have access to.
        '   This is done by passing the ID of each part the program to the Security.GetModule
        '   subroutine in the security class. If the enabled flag for that module is
        '   false, it is disabled in the program. Before each of these the program checks to
        '   see whether or not the program is running as a demo. If it is the demo code will run.
        '////////////////////////////////////////////////////////////////////////////////////////////////////

        '   Protocols, which is not a module
        If Security.GetModule(0) Then                                        'Can do Graphic protocols
            ' The Protocols search option is appended after the designer items, so it is only
            ' offered when module 0 is enabled.
            CMSearch.Items.Add("Protocols:")
        End If

        ' Module 15 gates exercise administration and test reports, and module 17 gates meal-plan
        ' and recipe lists.
        If Not Security.GetModule(15) Then '   Exercise Protocols
            ABAdminExercises.Enabled = False
            ABAlternatives.Enabled = False
            ABAdminExercises.Enabled = False
            ABReportGoals.Enabled = False
            ABReportsTests.Enabled = False
            ABTestProtocolsList.Enabled = False
        End If

        If Not Security.GetModule(17) Then '   Nutritional Protocols
            ABMealPlanList.Enabled = False
            ABRecipeList.Enabled = False
        End If

        ' This title always loses the exercise tabs and fitness and group reports, regardless of
        ' which modules are enabled.
        If Security.Title = "Max Meal Plans Premium V3" Then
            Me.TBMain.Tabs(9).Visible = False
            Me.TBMain.Tabs(10).Visible = False
            Me.TBMain.Tabs(11).Visible = False
            Me.PBProtocolTests.Enabled = False
            GFitnessReports.Enabled = False
            Me.GHistoryReport.Enabled = False

            Me.CBPhysiologicReport.Enabled = False
            Me.CBFitnessReport.Enabled = False
            Me.CBSummaryReport.Enabled = False

            GGroupA.Enabled = False
            GSingleGroup.Enabled = False
            GCompareGroup.Enabled = False
            GGroup.Enabled = False

            ABFitness.Enabled = False
            Me.PBProtocolTests.Enabled = False
            PBTasksNewExer.Enabled = False
            PBTasksPhysioTest.Enabled = False
            PBTasksPrintPhysio.Enabled = False
            PBTasksRecordExercise.Enabled = False
        End If


        ' In VB And binds tighter than Or. This reads as: not demo, no module 15, and not the
        ' meal-plan title; or demo and one of the nutrition-only titles. Either way tabs 7 to 11
        ' are hidden along with the fitness reports.
        If Not Security.Demo And (Not Security.GetModule(15)) And Security.Title <> "Max Meal Plans Premium V3" Or Security.Demo And (Security.Title = "Nutrition Maker Focus V3" Or Security.Title = "Nutrition Maker V3" Or Security.Title = "Total PT Fitness Nutrition V3" Or Security.Title = "Nutrition Maker Desktop V3") Then
            'Exercise Tests
            Me.TBMain.Tabs(7).Visible = False
            Me.TBMain.Tabs(8).Visible = False
            Me.TBMain.Tabs(9).Visible = False
            Me.TBMain.Tabs(10).Visible = False
            Me.TBMain.Tabs(11).Visible = False

            GFitnessReports.Enabled = False
            CBSummaryReport.Enabled = False
            Me.CBPhysiologicReport.Enabled = False
            ABFitness.Enabled = False
            GGroupA.Enabled = False
            GSingleGroup.Enabled = False
            GCompareGroup.Enabled = False
            GGroup.Enabled = False
        End If

        ' The same pattern hides the nutrition tabs, calculators and reports when module 17 is
        ' off, or in demo for the fitness-only titles.
        If Not Security.Demo And (Not Security.GetModule(17)) Or Security.Demo And (Security.Title = "Fitness Maker V3" Or Security.Title = "Total PT Fitness Assessment V3") Then
            'Nutritional Protocols not needed
            Me.TBMain.Tabs(4).Visible = False
            Me.TBMain.Tabs(6).Visible = False

            ABNutrition.Enabled = False
            ABCalcNutr.Visible = False
            ABMetCalc.Visible = False
            ABFoodCalc.Visible = False
            ABBasal.Visible = False

            GNutrReport.Enabled = False
            GMPReports.Enabled = False
            GHistoryReport.Enabled = False
            CBNutritionalSummaryReport.Enabled = False
        End If

        ' Module 18 controls the diet history tab (5) and its report, again with a demo override
        ' by title.
        If Not Security.Demo And (Not Security.GetModule(18)) Or Security.Demo And (Security.Title = "Fitness Maker V3" Or Security.Title = "Fitness Maker Professional V3" Or Security.Title = "Nutrition Maker V3" Or Security.Title = "Max Meal Plans Premium V3" Or Security.Title = "Total PT Fitness Assessment V3") Then
            Me.TBMain.Tabs(5).Visible = False
            Me.GHistoryReport.Enabled = False
        End If

        ' When nutrition and diet history are on but exercise is off, the exercise task buttons
        ' are hidden. The remaining buttons are stacked in one centered column with 20-pixel gaps:
        ' Search at top 20, then Add, the nutrition book and Reports, each placed below the one
        ' before.
        If Security.GetModule(17) And Security.GetModule(18) And Not Security.GetModule(15) Then
            PBTasksSearch.Top = 20
            PBTasksSearch.Left = Me.Width / 2 - PBTasksSearch.Width / 2
            PBTasksAdd.Left = PBTasksSearch.Left
            PBTasksAdd.Top = PBTasksSearch.Top + PBTasksSearch.Height + 20
            PBTasksReTest.Visible = False
            PBTasksNewExer.Visible = False
            PBTasksRecordExercise.Visible = False
            PBTasksPhysioTest.Visible = False
            PBTasksPrintPhysio.Visible = False
            PBTasksFitnessBook.Visible = False


            PBTasksNutrBook.Left = PBTasksSearch.Left
            PBTasksNutrBook.Top = PBTasksAdd.Top + PBTasksAdd.Height + 20

            PBTasksReports.Left = PBTasksSearch.Left
            PBTasksReports.Top = PBTasksNutrBook.Top + PBTasksNutrBook.Height + 20

        End If

        ' Counts the tabs still visible after all the gating above, so the row holds exactly those
        ' tabs. For example, 14 tabs with 5 hidden give 9 per row.
        j = 0
        For idx = 0 To Me.TBMain.Tabs.Count - 1
            If Me.TBMain.Tabs(idx).Visible Then j = j + 1
        Next

        ' For these titles the Register item is hidden only when not running as a demo.
        If Not Security.Demo And (Security.Title = "Nutrition Maker Plus V3" Or Security.Title = "Total PT Fitness Nutrition/Assessment V3" Or Security.Title = "Nutrition Maker Desktop V3") Then
            ABRegister.Visible = False
        End If

        Me.TBMain.TabsPerRow = j

        ' The report range starts ResultMonths months back, 12 by default, and ends one day after
        ' now so that today's entries are included. Both the A and B comparison ranges start with
        ' the same dates.
        EnReportStart.Value = DateAdd(DateInterval.Month, CDbl(GetReg("ResultMonths", CStr(12))) * -1, Now())
        EnReportEnd.Value = DateAdd(DateInterval.Day, 1, Now())
        EnAStartDate.Value = EnReportStart.Value
        EnBStartDate.Value = EnReportStart.Value
        EnAEndDate.Value = EnReportEnd.Value
        EnBEndDate.Value = EnReportEnd.Value

        ' For these titles the general help and tutorial items are hidden and the web page
        ' captions are changed. Toolbar tool 19 is removed by index, so this relies on the
        ' toolbar's designer order.
        If Security.Title = "Total PT Fitness Assessment V3" Or Security.Title = "Total PT Fitness Nutrition V3" Or Security.Title = "Total PT Fitness Nutrition/Assessment V3" Then
            ABTutGettingStarted.Visible = False
            ABTutOrdering.Visible = False
            ABContents.Visible = False
            ABHelpFAQ.Visible = False
            ABManual.Visible = False
            ABFMGettingStarted.Visible = False
            ABNMGettingStarted.Visible = False
            ToolStripMenuItem1.Visible = False
            ToolStripMenuItem2.Visible = False
            ToolStripMenuItem16.Visible = False
            ABTutNutr.Text = "Diet History"
            TBar.Tools.Remove(TBar.Tools(19))
            ABTutAddMealPlan.Visible = True
            ABTutAddFood.Visible = True
            ABHomePage.Text = "Total PT Fitness Page"
            ABSupportPage.Text = "Total PT Fitness Support Page"
        End If

        ' This title gets the same help changes and also loses the fitness and calculator menus,
        ' custom client items and report tabs 2 and 3.
        If Security.Title = "Nutrition Maker Desktop V3" Then
            ABTutGettingStarted.Visible = False
            ABTutOrdering.Visible = False
            ABContents.Visible = False
            ABHelpFAQ.Visible = False
            ABManual.Visible = False
            ABFMGettingStarted.Visible = False
            ABNMGettingStarted.Visible = False
            ABFitness.Visible = False
            ABCalculators.Visible = False
            ToolStripMenuItem1.Visible = False
            ToolStripMenuItem2.Visible = False
            ToolStripMenuItem16.Visible = False
            ABTutNutr.Text = "Diet History"
            TBar.Tools.Remove(TBar.Tools(19))
            ABTutAddMealPlan.Visible = True
            ABTutAddFood.Visible = True
            ABHomePage.Text = "Nutrition Maker Page"
            ABSupportPage.Text = "Nutrition Maker Support Page"


            ABClientCustom.Visible = False
            Me.TBReports.Tabs(2).Visible = False
            Me.TBReports.Tabs(3).Visible = False
            LBProtocolReports.Visible = False
            LTestProtocols.Visible = False

        End If

        ' In demo mode a notice about demo limits is shown before the window finishes loading.
        If Security.Demo Then
            If Security.GetModule(15) Then          '   Exercise Protocols
                MsgBox("Thank you for trying " & Security.Title & ". You are running the demonstration copy. This copy has one sample client and allows you to add one client and view reports. By using print preview all reports may be viewed. By purchasing " & Security.Title & ", unlimited clients and printing of reports are allowed. Some functionality will be limited until the program is purchased. Thank you.", MsgBoxStyle.OkOnly, Security.Title)
            Else
                MsgBox("Thank you for trying " & Security.Title & ". You are running the demonstration copy. This copy has one sample client and allows you to add one client and view reports. By using print preview all reports may be viewed. By purchasing " & Security.Title & ", unlimited clients and printing of reports are allowed. Some functionality will be limited until the program is purchased. Thank you.", MsgBoxStyle.OkOnly, Security.Title)
            End If
        End If

        ' Report lists are filled after all gating, so they are built once the enabled and visible
        ' states are final.
        PopulateReports()

        'No changes so far
        Changed = False

        ' Puts back the default cursor once setup is finished.
        Cursor.Current = [Default]
    End Sub

#End Region

End Class
