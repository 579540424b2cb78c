''' <summary>
''' Holds every setting a combined report needs (client, date ranges, plan and meal selectors, group
''' criteria and one Boolean flag per report section) and turns the chosen flags into a single
''' ActiveReports document. GetReport walks the flags in a fixed order. For each chosen section it
''' creates the section report, hands it this same object through its settings property, and lets
''' InsertPages run it and add its pages to the combined document. Fields such as TestId, PlanId,
''' MealId, ProtocolIdx and Type are rewritten just before each section runs, so they act as
''' per-section parameters that the section reads back from this object. ResetReports clears the
''' flags and HasReport tells whether any is set. The remaining methods read logo names, printer
''' margins, a watermark and SQL filter fragments for the group reports from the DB connection and
''' the printer.
''' </summary>
Public Class CReport
    Public Logo As String ' The letterhead.
    ''' <summary>
    ''' GetReport overwrites this from each ClientTests row, or with 2 for the nutrition book, just
    ''' before creating an RPTest, RPBloodPressure or RPTestCalculations section, so those sections
    ''' see the pair currently being printed.
    ''' </summary>
    Public TestId As Long ' What is this used for?
    ''' <summary>
    ''' Paired with TestId and overwritten at the same moments; the pair 53/"E" switches GetReport
    ''' from RPTest to RPBloodPressure in the test and fitness book blocks.
    ''' </summary>
    Public TestCode As String ' What is this used for?
    ''' <summary>
    ''' Lower bound on ClientTests.CreateDate in every test query GetReport builds; it is written as
    ''' a #MM/dd/yyyy# literal with the en-US format, so month-first order holds whatever the
    ''' machine's culture.
    ''' </summary>
    Public StartDate As Date ' Test START DATE?
    ''' <summary>
    ''' Upper bound used only by the physiologic and fitness book test queries, where the literal
    ''' gets " 23:59:59" appended so tests on the end day itself are included; the
    ''' RPTests/RPTestCalculations query applies no upper bound.
    ''' </summary>
    Public EndDate As Date
    Public HealthStartDate As Date ' Health Risk Start Date
    Public Client As CClient = Nothing ' Contains the client information
    Public Inactive As Boolean = False ' Unstarted group?
    Public Trainer As String = "" ' Trainer
    Public ExportFlag As Boolean = False ' Part of the group report exporting?
    Public Exercises As CExercises ' Exercises Used?
    ''' <summary>
    ''' Mode letter that GetReport sets before certain sections (for example "D" or "M" before
    ''' RPNutPlanDetail, "N", "E" or "D" before RPNutDef, "G" or "P" before RPTestList). It is never
    ''' cleared between sections, so a section that does not set it sees whatever the previous block
    ''' left.
    ''' </summary>
    Public Type As String = "" ' Type of the report
    ''' <summary>
    ''' Working plan selector read by the nutrition sections; GetReport copies PlanIdHistory,
    ''' PlanIdPlan or a Plan query result into it right before each nutrition section runs.
    ''' </summary>
    Public PlanId As Long ' Contains the planid
    Public PlanCode As String ' Contains the plancode
    ''' <summary>
    ''' Source for PlanId/PlanCode in all the ...History nutrition blocks.
    ''' </summary>
    Public PlanIdHistory As Long ' Client's historical nutrition plan
    Public PlanCodeHistory As String ' Plan code for the historical nutrition plan
    ''' <summary>
    ''' Source for PlanId/PlanCode in the active nutrition blocks (RPNutPlanSummary through
    ''' RPNutDef).
    ''' </summary>
    Public PlanIdPlan As Long ' Clients active nutrition plan
    Public PlanCodePlan As String ' Plan code for the active nutrition plan
    ''' <summary>
    ''' Overwritten with each distinct PlanFood row (MealId &gt; 0) before one RPNutEntree section
    ''' is run per row.
    ''' </summary>
    Public MealId As Long ' Unknown what this is used for
    Public MealCode As String ' --Ditto--
    Public Tests As CTests = Nothing ' Used in Goals Wizard?
    ''' <summary>
    ''' Declared with upper bound 100, so it has 101 slots (indices 0 to 100); the physiologic book
    ''' block writes slot 0.
    ''' </summary>
    Public ProtocolId() As Short = New Short(100) {} ' Used?
    ''' <summary>
    ''' Count of used ProtocolId slots; the RPProtocols loop runs from 0 to ProtocolLent - 1, so 0
    ''' inserts no physio summary pages.
    ''' </summary>
    Public ProtocolLent As Short = 0 ' Used?
    ''' <summary>
    ''' Set to the loop index before each RPPhysioSummary run in the RPProtocols block, and to 0 in
    ''' the physiologic book block.
    ''' </summary>
    Public ProtocolIdx As Short = 0 ' Used?
    Public TestDates() As Date = Nothing ' Used?

    ''' <summary>
    ''' A value of 0 counts as "not selected": GetGroupSQLCriteria compares each of these with
    ''' Nothing, which for Short is 0, and leaves zero values out of the category list.
    ''' </summary>
    Public CategoryId1 As Short ' Selected Category
    Public CategoryId2 As Short ' Selected Category
    Public CategoryId3 As Short ' Selected Category
    Public CategoryId4 As Short ' Selected Category
    Public CategoryId5 As Short ' Selected Category
    Public CategoryId6 As Short ' Selected Category
    ''' <summary>
    ''' Clients qualify only if born before today minus StartAge years and after today minus EndAge
    ''' years; both bounds are strict.
    ''' </summary>
    Public StartAge As Short ' Selected Start age
    Public EndAge As Short ' Selected end age.
    Public Gender As String ' Gender for custom group.

    Public ACategoryId1 As Short ' Selected Category
    Public ACategoryId2 As Short ' Selected Category
    Public ACategoryId3 As Short ' Selected Category
    Public ACategoryId4 As Short ' Selected Category
    Public ACategoryId5 As Short ' Selected Category
    Public ACategoryId6 As Short ' Selected Category
    ''' <summary>
    ''' The B fields mirror the unprefixed group fields and are read only by GetGroupBSQLCriteria,
    ''' which builds the second group's filter for comparison reports.
    ''' </summary>
    Public BCategoryId1 As Short ' Selected Category
    Public BCategoryId2 As Short ' Selected Category
    Public BCategoryId3 As Short ' Selected Category
    Public BCategoryId4 As Short ' Selected Category
    Public BCategoryId5 As Short ' Selected Category
    Public BCategoryId6 As Short ' Selected Category
    Public BStartAge As Short ' Selected Start age
    Public BEndAge As Short ' Selected end age.
    Public BGender As String ' Gender for custom group.
    Public BStartDate As Date
    Public BEndDate As Date
    Public CommonFlag As Boolean = False ' Common exercises only?

    ''' <summary>
    ''' Starts at -1 and is reset to 0 at the start of each book section in GetReport; InsertPages
    ''' raises it by each section's page count, so a running section can read how many pages precede
    ''' it in the current book.
    ''' </summary>
    Public Page As Short = -1 ' Used to track page count in report printing
    ''' <summary>
    ''' Each RP flag selects one section of GetReport; adding a flag means adding it to HasReport,
    ''' to ResetReports and to a block in GetReport, or it will be ignored or left set.
    ''' </summary>
    Public RPAdminExercises As Boolean = False
    Public RPAlternatives As Boolean = False
    Public RPBloodPressure As Boolean = False
    Public RPClientDemo As Boolean = False
    Public RPExercises As Boolean = False
    Public RPClientGoals As Boolean = False
    Public RPClientGoalList As Boolean = False
    Public RPClients As Boolean = False
    Public RPCover As Boolean = False
    Public RPExerciseGrid As Boolean = False
    Public RPExerciseGridBlank As Boolean = False

    Public RPGoals As Boolean = False
    Public RPHealthRisk As Boolean = False
    Public RPMets As Boolean = False
    Public RPNutDef As Boolean = False ' State of the nutrition definitions report option
    Public RPNutEx As Boolean = False
    Public RPNutDetails As Boolean = False
    Public RPNutEntree As Boolean = False ' State of the nutrition entrees report option
    Public RPNutInfo As Boolean = False
    Public RPNutList As Boolean = False ' State of the nutrition list report option
    Public RPNutPlan As Boolean = False
    Public RPNutPlanDetail As Boolean = False
    Public RPNutPlanSummary As Boolean = False

    Public RPPhysioSummary As Boolean = False
    Public RPPlans As Boolean = False
    Public RPRecipes As Boolean = False
    Public RPSummary As Boolean = False
    Public RPTest As Boolean = False
    Public RPTestWorksheet As Boolean = False
    Public RPTopics As Boolean = False
    Public RPTrainers As Boolean = False
    Public RPPhysiologic As Boolean = False
    Public RPFitnessBook As Boolean = False
    Public RPNutrBook As Boolean = False
    Public RPTests As Boolean = False
    Public RPExercisesBar As Boolean = False
    Public RPNutEntrees As Boolean = False
    Public RPTestList As Boolean = False
    Public RPProtocols As Boolean = False
    Public RPTestCalculations As Boolean = False
    Public RPGoalsList As Boolean = False
    Public RPTestProtocolsList As Boolean = False
    Public RPActivity As Boolean = False ' State of activity report option
    Public RPCustomWorksheet As Boolean = False
    Public RPCustomGroups As Boolean = False ' State of groups report option
    Public RPTestSummary As Boolean = False
    Public RPClientActivity As Boolean = False
    Public RPNutPlanMicro As Boolean = False
    Public RPGroupList As Boolean = False
    Public RPGroupResults As Boolean = False
    Public RPGroupPerformance As Boolean = False
    Public RPGroupResults2 As Boolean = False
    Public RPGroupClient As Boolean = False
    Public RPGroupAtoB As Boolean = False
    Public RPGroupAtoBPercent As Boolean = False
    Public RPNutPlanSummaryHistory As Boolean = False
    Public RPNutPlanHistory As Boolean = False
    Public RPNutPlanDetailHistory As Boolean = False
    Public RPNutPlanMicroHistory As Boolean = False
    Public RPNutEntreesHistory As Boolean = False
    Public RPNutListHistory As Boolean = False
    Public RPNutDetailsHistory As Boolean = False
    Public RPNutExHistory As Boolean = False
    Public RPNutDefHistory As Boolean = False

    ''' <summary>
    ''' True when at least one section flag is set. Inactive, ExportFlag and CommonFlag are not part
    ''' of the test, so they alone never make this True.
    ''' </summary>
    Public Function HasReport() As Boolean
        If (RPAdminExercises Or RPAlternatives Or RPBloodPressure Or RPClientDemo Or RPExercises Or RPClientGoals Or RPClientGoalList Or RPClients Or RPCover Or RPExerciseGrid Or RPExerciseGridBlank Or RPGoals Or RPHealthRisk Or RPMets Or RPNutDef Or RPNutEx Or RPNutDetails Or RPNutEntree Or RPNutInfo Or RPNutList Or RPNutPlan Or RPNutPlanDetail Or RPNutPlanSummary Or RPPhysioSummary Or RPPlans Or RPRecipes Or RPSummary Or RPTest Or RPTestWorksheet Or RPTopics Or RPTrainers Or RPPhysiologic Or RPFitnessBook Or RPNutrBook Or RPTests Or RPExercisesBar Or RPNutEntrees Or RPTestList Or RPProtocols Or RPTestCalculations Or RPGoalsList Or RPTestProtocolsList Or RPActivity Or RPCustomWorksheet Or RPCustomGroups Or RPTestSummary Or RPClientActivity Or RPNutPlanMicro Or RPGroupList Or RPGroupResults Or RPGroupPerformance Or RPGroupResults2 Or RPGroupClient Or RPGroupAtoB Or RPGroupAtoBPercent Or RPNutPlanSummaryHistory Or RPNutPlanHistory Or RPNutPlanDetailHistory Or RPNutPlanMicroHistory Or RPNutEntreesHistory Or RPNutListHistory Or RPNutDetailsHistory Or RPNutExHistory Or RPNutDefHistory) Then
            Return True
        End If
        Return False
    End Function
    ''' <summary>
    ''' Clears TestDates and every flag HasReport tests, so HasReport returns False afterwards;
    ''' client, dates, plan ids and group criteria are kept, so the object can be reused for a new
    ''' selection.
    ''' </summary>
    Public Sub ResetReports()
        Me.TestDates = Nothing
        RPAdminExercises = False
        RPAlternatives = False
        RPBloodPressure = False
        RPClientDemo = False
        RPExercises = False
        RPClientGoals = False
        RPClientGoalList = False
        RPClients = False
        RPCover = False
        RPExerciseGrid = False
        RPExerciseGridBlank = False
        RPGoals = False
        RPHealthRisk = False
        RPMets = False
        Me.RPNutDef = False
        RPNutEx = False
        RPNutDetails = False
        Me.RPNutEntree = False
        Me.RPNutInfo = False
        RPNutList = False
        RPNutPlan = False
        RPNutPlanDetail = False
        RPNutPlanSummary = False
        RPPhysioSummary = False
        RPPlans = False
        RPRecipes = False
        RPSummary = False
        RPTest = False
        RPTestWorksheet = False
        RPTopics = False
        RPTrainers = False
        RPPhysiologic = False
        RPFitnessBook = False
        RPNutrBook = False
        RPTests = False
        RPExercisesBar = False
        RPNutEntrees = False
        RPTestList = False
        RPProtocols = False
        RPTestCalculations = False
        RPGoalsList = False
        RPTestProtocolsList = False
        RPActivity = False
        RPCustomWorksheet = False
        RPCustomGroups = False
        RPTestSummary = False
        RPClientActivity = False
        RPNutPlanMicro = False
        RPGroupList = False
        RPGroupResults = False
        RPGroupPerformance = False
        RPGroupResults2 = False
        RPGroupClient = False
        RPGroupAtoB = False
        RPGroupAtoBPercent = False
        RPNutPlanSummaryHistory = False
        RPNutPlanHistory = False
        RPNutPlanDetailHistory = False
        RPNutPlanMicroHistory = False
        RPNutEntreesHistory = False
        RPNutListHistory = False
        RPNutDetailsHistory = False
        RPNutExHistory = False
        RPNutDefHistory = False
    End Sub
    ''' <summary>
    ''' The order of the If blocks below is the page order of the result, because every section is
    ''' inserted at the running index PageIdx. With no flag set the empty ActiveReport is returned.
    ''' Each section receives Me rather than a copy, so only the field values in place when
    ''' InsertPages runs it matter.
    ''' </summary>
    Public Function GetReport() As DataDynamics.ActiveReports.ActiveReport
        ' One recordset is reused by every query block; each block closes it before the next Open.
        Dim rs As New CADORecordset
        Dim i As Short
        ' Insertion index into the combined document, passed ByRef to InsertPages, which advances
        ' it by the page count of each section; it is never reset, unlike the Page field.
        Dim PageIdx As Short = 0
        Dim rpt As New DataDynamics.ActiveReports.ActiveReport
        Dim SQL As String ' variable to hold the sql statement.
        ' Generate the combined report page by page.
        If RPCover Then
            Dim coverReport As New RPCover
            coverReport.RptSettings = Me
            Call InsertPages(PageIdx, rpt, coverReport)
        End If
        If RPClientDemo Then
            Dim clientDemoReport As New RPClientDemo
            clientDemoReport.rptSettings = Me
            Call InsertPages(PageIdx, rpt, clientDemoReport)
        End If
        If RPHealthRisk Then
            Dim healthRiskReport As New RPHealthRisk
            healthRiskReport.rptSettings = Me
            Call InsertPages(PageIdx, rpt, healthRiskReport)
        End If
        If RPClientGoals Then
            Dim clientGoalsReport As New RPClientGoals
            clientGoalsReport.RptSettings = Me
            Call InsertPages(PageIdx, rpt, clientGoalsReport)
        End If
        If RPSummary Then
            Dim summaryReport As New RPSummary
            summaryReport.rptSettings = Me
            Call InsertPages(PageIdx, rpt, summaryReport)
        End If
        If RPTestSummary Then
            Dim summaryReport As New RPTestSummary
            summaryReport.rptSettings = Me
            Call InsertPages(PageIdx, rpt, summaryReport)
        End If
        If RPProtocols Then
            ' Physio summary.
            For i = 0 To ProtocolLent - 1
                Dim summaryReport As New RPPhysioSummary
                ProtocolIdx = i
                summaryReport.rptSettings = Me
                Call InsertPages(PageIdx, rpt, summaryReport)
            Next
        End If
        If RPTests Or RPTestCalculations Then
            ' Tests
            SQL = "Select distinct TestId, TestCode from ClientTests where ClientId = " & Client.ClientId
            SQL = SQL & " and CreateDate >= #" & StartDate.ToString("MM/dd/yyyy", System.Globalization.CultureInfo.GetCultureInfo("en-US").DateTimeFormat) & "# "
            rs.Open(SQL, DB)
            Do Until rs.EOF
                TestId = rs.Fields("TestId").value
                TestCode = rs.Fields("TestCode").value
                ' Row 53/"E" gets RPBloodPressure and every other row RPTest, but only when
                ' RPTests is set. With only RPTestCalculations set, both conditions fail and each
                ' row yields just a calculations section.
                If RPTests And rs.Fields("TestId").Value = 53 And rs.Fields("TestCode").Value = "E" Then
                    Dim rpBP As New RPBloodPressure
                    rpBP.RptSettings = Me
                    Call InsertPages(PageIdx, rpt, rpBP)
                ElseIf RPTests Then
                    Dim testReport As New RPTest
                    testReport.RptSettings = Me
                    Call InsertPages(PageIdx, rpt, testReport)
                End If
                If RPTestCalculations Then
                    Dim rpTestCalcs As New RPTestCalculations
                    rpTestCalcs.RptSettings = Me
                    Call InsertPages(PageIdx, rpt, rpTestCalcs)
                End If
                rs.MoveNext()
            Loop
            rs.Close()
        End If
        If RPExerciseGrid Then
            Dim rpExercise As New RPExerciseGrid
            rpExercise.RptSettings = Me
            Call InsertPages(PageIdx, rpt, rpExercise)
        End If
        If RPExerciseGridBlank Then
            ' This section is created without assigning its settings, so it does not see this
            ' object.
            Dim rpExercise As New RPExerciseGridBlank()
            Call InsertPages(PageIdx, rpt, rpExercise)
        End If
        If RPExercisesBar Then
            Dim exercisesReport As New RPExercises
            ' RPExercisesBar and RPExercises run the same report class; "B" here and "" in the
            ' next block select its two modes.
            Type = "B"
            exercisesReport.rptSettings = Me
            Call InsertPages(PageIdx, rpt, exercisesReport)
        End If
        If RPExercises Then
            Dim exercisesReport As New RPExercises
            Type = ""
            exercisesReport.rptSettings = Me
            Call InsertPages(PageIdx, rpt, exercisesReport)
        End If
        If RPNutInfo Then
            Dim rpNutrInfo As New RPNutInfo
            rpNutrInfo.rptSettings = Me
            Call InsertPages(PageIdx, rpt, rpNutrInfo)
        End If
        If RPMets Then
            Dim metsReport As New RPMets
            metsReport.rptSettings = Me
            Call InsertPages(PageIdx, rpt, metsReport)
        End If
        If RPClientActivity Then
            Dim clientActivityReport As New RPClientActivity
            clientActivityReport.rptSettings = Me
            Call InsertPages(PageIdx, rpt, clientActivityReport)
        End If
        If RPNutPlanSummaryHistory Then
            Dim rpPlanSummary As New RPNutPlanSummary
            ' The history blocks point the working PlanId/PlanCode at the historical plan before
            ' each section; the active-plan blocks further down repoint them, so the two groups
            ' cannot leak into each other.
            PlanId = PlanIdHistory
            PlanCode = PlanCodeHistory
            rpPlanSummary.rptSettings = Me
            Call InsertPages(PageIdx, rpt, rpPlanSummary)
        End If
        If RPNutPlanHistory Then
            Dim rpPlan As New RPNutPlan
            PlanId = PlanIdHistory
            PlanCode = PlanCodeHistory
            rpPlan.rptSettings = Me
            Call InsertPages(PageIdx, rpt, rpPlan)
        End If
        If RPNutPlanDetailHistory Then
            Dim rpPlanDetail As New RPNutPlanDetail
            PlanId = PlanIdHistory
            PlanCode = PlanCodeHistory
            ' RPNutPlanDetail runs twice from the same plan, "D" for this block and "M" for the
            ' next.
            Type = "D"
            rpPlanDetail.rptSettings = Me
            Call InsertPages(PageIdx, rpt, rpPlanDetail)
        End If
        If RPNutPlanMicroHistory Then
            Dim rpPlanMicro As New RPNutPlanDetail
            PlanId = PlanIdHistory
            PlanCode = PlanCodeHistory
            Type = "M"
            rpPlanMicro.rptSettings = Me
            Call InsertPages(PageIdx, rpt, rpPlanMicro)
        End If
        If RPNutEntreesHistory Then
            PlanId = PlanIdHistory
            PlanCode = PlanCodeHistory
            ' One RPNutEntree section per distinct meal of the historical plan for this client.
            ' Quotes in PlanCode are doubled so the literal stays closed, and Client must be set.
            ' An empty result shows a message box and inserts nothing.
            SQL = "Select distinct MealId, MealCode from PlanFood where PlanId = "
            SQL = SQL & PlanId.ToString & " and PlanCode = '" & Replace(PlanCode, "'", "''")
            SQL = SQL & "' and ClientId = " & Client.ClientId.ToString & " and "
            SQL = SQL & "MealId > 0"
            rs.Open(SQL, DB)
            If rs.EOF Then
                MsgBox("No Recipes found.", , Security.Title)
            End If
            Do Until rs.EOF
                MealId = rs.Fields("MealId").Value
                MealCode = rs.Fields("MealCode").Value
                Dim rpEntree As New RPNutEntree
                rpEntree.rptSettings = Me
                Call InsertPages(PageIdx, rpt, rpEntree)
                rs.MoveNext()
            Loop
            rs.Close()
        End If
        If RPNutListHistory Then
            PlanId = PlanIdHistory
            PlanCode = PlanCodeHistory
            Dim rpPlanList As New RPNutList
            rpPlanList.rptSettings = Me
            Call InsertPages(PageIdx, rpt, rpPlanList)
        End If
        If RPNutDetailsHistory Then
            PlanId = PlanIdHistory
            PlanCode = PlanCodeHistory
            Dim rpPlanDetail As New RPNutDef
            ' RPNutDef is run in three modes from the same plan: "N" here, "E" and "D" in the next
            ' two blocks.
            Type = "N"
            rpPlanDetail.rptSettings = Me
            Call InsertPages(PageIdx, rpt, rpPlanDetail)
        End If
        If RPNutExHistory Then
            PlanId = PlanIdHistory
            PlanCode = PlanCodeHistory
            Dim rpPlanEx As New RPNutDef
            Type = "E"
            rpPlanEx.rptSettings = Me
            Call InsertPages(PageIdx, rpt, rpPlanEx)
        End If
        If RPNutDefHistory Then
            PlanId = PlanIdHistory
            PlanCode = PlanCodeHistory
            Dim rpPlanDef As New RPNutDef
            Type = "D"
            rpPlanDef.rptSettings = Me
            Call InsertPages(PageIdx, rpt, rpPlanDef)
        End If
        If RPNutPlanSummary Then
            Dim rpPlanSummary As New RPNutPlanSummary
            PlanId = PlanIdPlan
            PlanCode = PlanCodePlan
            rpPlanSummary.rptSettings = Me
            Call InsertPages(PageIdx, rpt, rpPlanSummary)
        End If
        If RPNutPlan Then
            Dim rpPlan As New RPNutPlan
            PlanId = PlanIdPlan
            PlanCode = PlanCodePlan
            rpPlan.rptSettings = Me
            Call InsertPages(PageIdx, rpt, rpPlan)
        End If
        If RPNutPlanDetail Then
            Dim rpPlanDetail As New RPNutPlanDetail
            PlanId = PlanIdPlan
            PlanCode = PlanCodePlan
            Type = "D"
            rpPlanDetail.rptSettings = Me
            Call InsertPages(PageIdx, rpt, rpPlanDetail)
        End If
        If RPNutPlanMicro Then
            Dim rpPlanMicro As New RPNutPlanDetail
            PlanId = PlanIdPlan
            PlanCode = PlanCodePlan
            Type = "M"
            rpPlanMicro.rptSettings = Me
            Call InsertPages(PageIdx, rpt, rpPlanMicro)
        End If
        If RPNutEntrees Then
            PlanId = PlanIdPlan
            PlanCode = PlanCodePlan
            SQL = "Select distinct MealId, MealCode from PlanFood where PlanId = "
            SQL = SQL & PlanId.ToString & " and PlanCode = '" & Replace(PlanCode, "'", "''")
            ' Unlike the history version, the ClientId filter is omitted when no client is set, so
            ' the query then spans every client's rows for that plan.
            If Not Client Is Nothing Then
                SQL = SQL & "' and ClientId = " & Client.ClientId.ToString & " and "
            Else
                SQL = SQL & "' and "
            End If
            SQL = SQL & "MealId > 0"
            rs.Open(SQL, DB)
            If rs.EOF Then
                MsgBox("No Recipes found.", , Security.Title)
            End If
            Do Until rs.EOF
                MealId = rs.Fields("MealId").Value
                MealCode = rs.Fields("MealCode").Value
                Dim rpEntree As New RPNutEntree
                rpEntree.rptSettings = Me
                Call InsertPages(PageIdx, rpt, rpEntree)
                rs.MoveNext()
            Loop
            rs.Close()
        End If
        If RPNutList Then
            PlanId = PlanIdPlan
            PlanCode = PlanCodePlan
            Dim rpPlanList As New RPNutList
            rpPlanList.rptSettings = Me
            Call InsertPages(PageIdx, rpt, rpPlanList)
        End If
        If RPNutDetails Then
            PlanId = PlanIdPlan
            PlanCode = PlanCodePlan
            Dim rpPlanDetail As New RPNutDef
            Type = "N"
            rpPlanDetail.rptSettings = Me
            Call InsertPages(PageIdx, rpt, rpPlanDetail)
        End If
        If RPNutEx Then
            Dim rpPlanEx As New RPNutDef
            PlanId = PlanIdPlan
            PlanCode = PlanCodePlan
            Type = "E"
            rpPlanEx.rptSettings = Me
            Call InsertPages(PageIdx, rpt, rpPlanEx)
        End If
        If RPNutDef Then
            Dim rpPlanDef As New RPNutDef
            PlanId = PlanIdPlan
            PlanCode = PlanCodePlan
            Type = "D"
            rpPlanDef.rptSettings = Me
            Call InsertPages(PageIdx, rpt, rpPlanDef)
        End If
        If RPGroupList Then
            ' The group sections take their filters from this object, typically through
            ' GetGroupSQLCriteria and GetGroupBSQLCriteria.
            Dim groupListReport As New RPGroupList
            groupListReport.RptSettings = Me
            Call InsertPages(PageIdx, rpt, groupListReport)
        End If
        If RPGroupResults Then
            Dim groupResultsReport As New RPGroupResults
            groupResultsReport.RptSettings = Me
            Call InsertPages(PageIdx, rpt, groupResultsReport)
        End If
        If RPGroupPerformance Then
            Dim groupPerformanceReport As New RPGroupPerformance
            groupPerformanceReport.RptSettings = Me
            Call InsertPages(PageIdx, rpt, groupPerformanceReport)
        End If
        If RPGroupResults2 Then
            Dim groupResults2Report As New RPGroupResults2
            groupResults2Report.RptSettings = Me
            Call InsertPages(PageIdx, rpt, groupResults2Report)
        End If
        If RPGroupClient Then
            Dim groupClientReport As New RPGroupClient
            groupClientReport.RptSettings = Me
            Call InsertPages(PageIdx, rpt, groupClientReport)
        End If
        If RPGroupAtoB Then
            Dim groupAtoBReport As New RPGroupAtoB
            groupAtoBReport.rptSettings = Me
            Call InsertPages(PageIdx, rpt, groupAtoBReport)
        End If
        If RPGroupAtoBPercent Then
            Dim groupAtoBPercentReport As New RPGroupAtoBPercent
            groupAtoBPercentReport.rptSettings = Me
            Call InsertPages(PageIdx, rpt, groupAtoBPercentReport)
        End If
        If RPClientGoalList Then
            Dim rpGoalList As New RPClientGoalList
            rpGoalList.RptSettings = Me
            Call InsertPages(PageIdx, rpt, rpGoalList)
        End If
        If RPTest Then
            ' This standalone test section uses whatever TestId/TestCode were last written, since
            ' no block here sets them.
            Dim testReport As New RPTest
            testReport.RptSettings = Me
            Call InsertPages(PageIdx, rpt, testReport)
        End If
        If RPCustomWorksheet Then
            Dim testReport As New RPCustomWorksheet
            testReport.rptSettings = Me
            Call InsertPages(PageIdx, rpt, testReport)
        End If
        If RPTestWorksheet Then
            Dim testReport As New RPTestWorksheet
            testReport.rptSettings = Me
            Call InsertPages(PageIdx, rpt, testReport)
        End If
        If RPPhysioSummary Then
            ' Physio summary.
            Dim summaryReport As New RPPhysioSummary
            summaryReport.rptSettings = Me
            Call InsertPages(PageIdx, rpt, summaryReport)
        End If
        If RPAdminExercises Then
            Dim RP As New RPAdminExercises
            RP.RptSettings = Me
            Call InsertPages(PageIdx, rpt, RP)
        End If
        If RPAlternatives Then
            Dim RP As New RPAlternatives
            RP.RptSettings = Me
            Call InsertPages(PageIdx, rpt, RP)
        End If
        If RPBloodPressure Then
            Dim RP As New RPBloodPressure
            RP.RptSettings = Me
            Call InsertPages(PageIdx, rpt, RP)
        End If
        If RPClients Then
            Dim RP As New RPClients
            RP.RptSettings = Me
            Call InsertPages(PageIdx, rpt, RP)
        End If
        If RPGoals Then
            Dim RP As New RPGoals
            RP.RptSettings = Me
            Call InsertPages(PageIdx, rpt, RP)
        End If
        If RPNutEntree Then
            Dim RP As New RPNutEntree
            RP.rptSettings = Me
            Call InsertPages(PageIdx, rpt, RP)
        End If
        If RPPlans Then
            Dim RP As New RPPlans
            RP.rptSettings = Me
            Call InsertPages(PageIdx, rpt, RP)
        End If
        If RPRecipes Then
            Dim RP As New RPRecipes
            RP.rptSettings = Me
            Call InsertPages(PageIdx, rpt, RP)
        End If
        If RPTestList Then
            ' Type is not set for this plain list, so it inherits the last value written above;
            ' the next two blocks reuse RPTestList with "G" and "P".
            Dim RP As New RPTestList
            RP.rptSettings = Me
            Call InsertPages(PageIdx, rpt, RP)
        End If
        If RPCustomGroups Then
            Dim RP As New RPCustomGroups
            RP.rptSettings = Me
            Call InsertPages(PageIdx, rpt, RP)
        End If
        If RPTopics Then
            Dim RP As New RPTopics
            RP.rptSettings = Me
            Call InsertPages(PageIdx, rpt, RP)
        End If
        If RPTrainers Then
            Dim RP As New RPTrainers
            RP.rptSettings = Me
            Call InsertPages(PageIdx, rpt, RP)
        End If
        If RPActivity Then
            Dim RP As New RPActivity
            RP.rptSettings = Me
            Call InsertPages(PageIdx, rpt, RP)
        End If
        If RPGoalsList Then
            Dim RP As New RPTestList
            Type = "G"
            RP.rptSettings = Me
            Call InsertPages(PageIdx, rpt, RP)
        End If
        If RPTestProtocolsList Then
            Dim RP As New RPTestList
            Type = "P"
            RP.rptSettings = Me
            Call InsertPages(PageIdx, rpt, RP)
        End If


        If RPPhysiologic Then
            ' Book sections restart the page counter so numbering within the book starts at 0; the
            ' cover runs with Type "P" and the remaining sections with "A".
            Page = 0
            Type = "P"
            Dim coverReport As New RPCover
            coverReport.RptSettings = Me
            Call InsertPages(PageIdx, rpt, coverReport)
            Type = "A"
            ' Must rebuild the protocols for admin reporting.
            ' We know the first protocol will always be Graded and Physio summary.
            ProtocolId(0) = 1
            ProtocolIdx = 0
            ProtocolLent = 1
            ' Physio suimmary.
            Dim physioSummaryReport As New RPPhysioSummary
            physioSummaryReport.rptSettings = Me
            Call InsertPages(PageIdx, rpt, physioSummaryReport)
            ' Client Demographic
            Dim clientDemoReport As New RPClientDemo
            clientDemoReport.rptSettings = Me
            Call InsertPages(PageIdx, rpt, clientDemoReport)
            ' Health risk.
            Dim healthRiskReport As New RPHealthRisk
            healthRiskReport.rptSettings = Me
            Call InsertPages(PageIdx, rpt, healthRiskReport)
            ' Tests
            SQL = "Select distinct TestId, TestCode from ClientTests where ClientId = " & Client.ClientId.ToString
            SQL = SQL & " and CreateDate >= #" & StartDate.ToString("MM/dd/yyyy", System.Globalization.CultureInfo.GetCultureInfo("en-US").DateTimeFormat) & "# and "
            SQL = SQL & " CreateDate <= #" & EndDate.ToString("MM/dd/yyyy", System.Globalization.CultureInfo.GetCultureInfo("en-US").DateTimeFormat) & " 23:59:59#"
            SQL = SQL & "and TestCode + cstr(TestId) in (Select TestCode + cstr(TestId) from TestProtocolTests where "
            SQL = SQL & "ProtocolId = 1) "
            rs.Open(SQL, DB)
            If Not rs.EOF Then
                Do Until rs.EOF
                    Dim testReport As New RPTest
                    TestId = rs.Fields("TestId").value
                    TestCode = rs.Fields("TestCode").value
                    testReport.RptSettings = Me
                    Call InsertPages(PageIdx, rpt, testReport)
                    rs.MoveNext()
                Loop
            End If
            rs.Close()
        End If
        If RPFitnessBook Then
            ' Fitness book: cover, summary, demographics, health risk, goals, one test section per
            ' pair in the date range (53/"E" as blood pressure), then exercises, all with Type "".
            Page = 0
            Type = ""
            Dim coverReport As New RPCover
            coverReport.RptSettings = Me
            Call InsertPages(PageIdx, rpt, coverReport)
            ' Summary
            Dim summaryReport As New RPSummary
            summaryReport.rptSettings = Me
            Call InsertPages(PageIdx, rpt, summaryReport)
            ' Client Demographic
            Dim clientDemoReport As New RPClientDemo
            clientDemoReport.rptSettings = Me
            Call InsertPages(PageIdx, rpt, clientDemoReport)
            ' Health risk.
            Dim healthRiskReport As New RPHealthRisk
            healthRiskReport.rptSettings = Me
            Call InsertPages(PageIdx, rpt, healthRiskReport)
            ' Client Goals
            Dim clientGoalsReport As New RPClientGoals
            clientGoalsReport.RptSettings = Me
            Call InsertPages(PageIdx, rpt, clientGoalsReport)
            ' Tests
            SQL = "Select distinct TestId, TestCode from ClientTests where ClientId = " & Client.ClientId.ToString
            SQL = SQL & " and CreateDate >= #" & StartDate.ToString("MM/dd/yyyy", System.Globalization.CultureInfo.GetCultureInfo("en-US").DateTimeFormat) & "# and "
            SQL = SQL & " CreateDate <= #" & EndDate.ToString("MM/dd/yyyy", System.Globalization.CultureInfo.GetCultureInfo("en-US").DateTimeFormat) & " 23:59:59#"
            rs.Open(SQL, DB)
            Do Until rs.EOF
                TestId = rs.Fields("TestId").value
                TestCode = rs.Fields("TestCode").value
                If rs.Fields("TestId").Value = 53 And rs.Fields("TestCode").Value = "E" Then
                    Dim rpBP As New RPBloodPressure
                    rpBP.RptSettings = Me
                    Call InsertPages(PageIdx, rpt, rpBP)
                Else
                    Dim testReport As New RPTest
                    testReport.RptSettings = Me
                    Call InsertPages(PageIdx, rpt, testReport)
                End If
                rs.MoveNext()
            Loop
            rs.Close()
            ' Exercises
            Dim exercisesReport As New RPExercises
            exercisesReport.rptSettings = Me
            Call InsertPages(PageIdx, rpt, exercisesReport)
        End If
        If RPNutrBook Then
            ' Nutrition book: the cover sets Type "N", which RPNutInfo, the fixed test 2/"E" and
            ' the plan summary and detail sections below also see until the RPNutDef blocks switch
            ' it.
            Page = 0
            Dim coverReport As New RPCover
            Type = "N"
            coverReport.RptSettings = Me
            Call InsertPages(PageIdx, rpt, coverReport)
            Dim rpNutrInfo As New RPNutInfo
            rpNutrInfo.rptSettings = Me
            Call InsertPages(PageIdx, rpt, rpNutrInfo)
            Dim testReport As New RPTest()
            TestId = 2
            TestCode = "E"
            testReport.RptSettings = Me
            Call InsertPages(PageIdx, rpt, testReport)
            ' Client Demographic
            Dim clientDemoReport As New RPClientDemo
            clientDemoReport.rptSettings = Me
            Call InsertPages(PageIdx, rpt, clientDemoReport)
            ' Health risk.
            Dim healthRiskReport As New RPHealthRisk
            healthRiskReport.rptSettings = Me
            Call InsertPages(PageIdx, rpt, healthRiskReport)
            ' The client's plan with code 'H' whose StartDate equals the latest StartDate for that
            ' code; if several share it, only the first row is used. No matching plan skips all
            ' four plan sections.
            SQL = "Select PlanId, PlanCode from Plan where PlanCode = 'H' and "
            SQL = SQL & "ClientId = " & Client.ClientId.ToString & " and StartDate = (Select Max(StartDate) "
            SQL = SQL & "from Plan where PlanCode = 'H' and ClientId = " & Client.ClientId.ToString & ") "
            rs.Open(SQL, DB)
            If Not rs.EOF Then
                PlanId = rs.Fields("PlanId").Value
                PlanCode = rs.Fields("PlanCode").Value
                Dim rpPlanSummary As New RPNutPlanSummary
                rpPlanSummary.rptSettings = Me
                Call InsertPages(PageIdx, rpt, rpPlanSummary)
                Dim rpPDetail As New RPNutPlanDetail
                rpPDetail.rptSettings = Me
                Call InsertPages(PageIdx, rpt, rpPDetail)
                Dim rpDef As New RPNutDef
                Type = "D"
                rpDef.rptSettings = Me
                Call InsertPages(PageIdx, rpt, rpDef)
                Dim rpEx As New RPNutDef
                Type = "E"
                rpEx.rptSettings = Me
                Call InsertPages(PageIdx, rpt, rpEx)
            End If
            rs.Close()
            ' Same lookup for the latest 'C' plan, followed by its summary, plan and list sections
            ' and then one entree section per meal.
            SQL = "Select PlanId, PlanCode from Plan where PlanCode = 'C' and "
            SQL = SQL & "ClientId = " & Client.ClientId.ToString & " and StartDate = (Select max(StartDate) "
            SQL = SQL & "from Plan where PlanCode = 'C' and ClientId = " & Client.ClientId.ToString & ") "
            rs.Open(SQL, DB)
            If Not rs.EOF Then
                PlanId = rs.Fields("PlanId").Value
                PlanCode = rs.Fields("PlanCode").Value
                Dim rpPlanSummary As New RPNutPlanSummary
                rpPlanSummary.rptSettings = Me
                Call InsertPages(PageIdx, rpt, rpPlanSummary)
                Dim rpPlan As New RPNutPlan
                rpPlan.rptSettings = Me
                Call InsertPages(PageIdx, rpt, rpPlan)
                Dim rpList As New RPNutList
                rpList.rptSettings = Me
                Call InsertPages(PageIdx, rpt, rpList)
                ' Closed here because the recordset is reopened for the meal query while still
                ' inside this branch.
                rs.Close()
                SQL = "Select distinct MealId, MealCode from PlanFood where PlanId = "
                SQL = SQL & PlanId.ToString & " and PlanCode = '" & Replace(PlanCode, "'", "''")
                SQL = SQL & "' and ClientId = " & Client.ClientId.ToString & " and "
                SQL = SQL & "MealId > 0"
                rs.Open(SQL, DB)
                Do Until rs.EOF
                    MealId = rs.Fields("MealId").Value
                    MealCode = rs.Fields("MealCode").Value
                    Dim rpEntree As New RPNutEntree
                    rpEntree.rptSettings = Me
                    Call InsertPages(PageIdx, rpt, rpEntree)
                    rs.MoveNext()
                Loop
                rs.Close()
            End If
        End If
        GetReport = rpt
    End Function
    ''' <summary>
    ''' Runs one section report and inserts its pages into rptCombined, starting at index Page and
    ''' moving Page past them. If Run throws, the message goes to debug output and the section adds
    ''' no pages, so it is left out of the result without notice.
    ''' </summary>
    Private Sub InsertPages(ByRef Page As Short, ByRef rptCombined As DataDynamics.ActiveReports.ActiveReport, ByRef rpt As DataDynamics.ActiveReports.ActiveReport)
        ' Inserts pages of one report into another.
        Dim X As Integer
        Dim I As Short
        ' The parameter named Page shadows the field, hence Me.Page. The field is saved before the
        ' run and set to saved value plus page count afterwards, so any change the section makes
        ' to it while running is replaced; e.g. 0 before a 3-page cover gives 3.
        I = Me.Page
        Try
            ' Run(False) renders the section fully before its Document.Pages are read below.
            rpt.Run(False)
        Catch ex As Exception
            Debug.WriteLine(ex.Message)
            Exit Sub
        End Try
        For X = 0 To rpt.Document.Pages.Count() - 1
            ' We must put all of the characteristics of rpt into rpt Combined
            rptCombined.Document.Pages.Insert(Page, rpt.Document.Pages(X))
            Page = Page + 1
        Next
        Me.Page = I + rpt.Document.Pages.Count
    End Sub
    ''' <summary>
    ''' Sets Logo from the first ListCode 30 row whose Description starts with S. Quotes in S are
    ''' doubled and "%" appended for LIKE, and no matching row sets Logo to "".
    ''' </summary>
    Public Sub GetLogo(ByVal S As String)
        ' GetLogo : Gets the logo path/filename of the default system logo.
        Dim rs As New CADORecordset
        Dim P As String
        Dim SQL As String
        SQL = "Select Description from ListCode where ListCode = 30 and Description like '"
        SQL = SQL & Replace(S, "'", "''") & "%'" ' Pull up the default logo for the report type S.
        rs.Open(SQL, DB)
        If rs.EOF Then
            Logo = ""
        Else
            P = rs.Fields("Description").Value
            ' InStr is 1-based and Substring 0-based, so this keeps the text after the first "|".
            ' For "Default|logo", InStr gives 8 and Substring(8) gives "logo", which becomes
            ' "logo.cmp" below; with no "|", InStr is 0 and the whole Description is kept.
            Logo = P.Substring(InStr(P, "|"))
            If Not Logo.Contains(".") Then
                Logo = Logo & ".cmp"
            End If
        End If
        rs.Close()
    End Sub
    ''' <summary>
    ''' Reloads Logo through GetDefaults on every call and loads the file from PicPath with
    ''' Leadtools, returning a GDI+ image or Nothing when the file cannot be loaded.
    ''' </summary>
    Public Function GetLogoImage() As System.Drawing.Image
        Dim rc As New Leadtools.Codecs.RasterCodecs
        ' If no default row exists, GetDefaults leaves Logo at its previous value, so an earlier
        ' logo may still be loaded.
        GetDefaults()
        If Logo Is Nothing Then
            GetLogoImage = Nothing
            Exit Function
        End If
        Dim temp As Leadtools.RasterImage
        Try
            temp = rc.Load(PicPath & Logo)
        Catch
            ' On a failed load, the PicPath saved in the registry via GetSetting is tried as the
            ' source: the file is copied into the current PicPath and loaded again; any further
            ' failure returns Nothing.
            Dim strPicPath As String = GetSetting("Management Maker", "ManagementMaker", "PicPath", "")
            If IO.File.Exists(strPicPath & Logo) Then
                IO.File.Copy(strPicPath & Logo, PicPath & Logo)
                Try
                    temp = rc.Load(PicPath & Logo)
                Catch ex As Exception
                    Return Nothing
                End Try
            Else
                Return Nothing
            End If
        End Try
        Return temp.ConvertToGdiPlusImage
    End Function
    ''' <summary>
    ''' Finds the ListCode 30 row flagged Default and passes its whole Description to GetLogo as a
    ''' prefix, so GetLogo picks that row or another starting with the same text.
    ''' </summary>
    Public Sub GetDefaults()
        ' Sets the settings to the defaults.
        Dim rs As New CADORecordset
        Dim SQL As String
        SQL = "Select Description, Default from ListCode where ListCode = "
        SQL = SQL & "30 and Default = True"
        rs.Open(SQL, DB)
        If Not rs.EOF Then
            GetLogo(rs.Fields("Description").Value)
        End If
        rs.Close()
    End Sub
    ''' <summary>
    ''' Returns the printable area in inches, measured from the paper's top-left corner.
    ''' GetDeviceCaps indices PHYSICALOFFSETX and PHYSICALOFFSETY give the physical offsets in device
    ''' pixels. HORZRES and VERTRES give the printable width and height in pixels, and HORZSIZE and
    ''' VERTSIZE the same in millimetres.
    ''' </summary>
    Public Sub GetHardMargins(ByVal hDC As IntPtr, ByRef Left As Single, ByRef Top As Single, ByRef Right As Single, ByRef Bottom As Single)
        ' gets the non-printable areas of the selected page.
        Dim PhysOffsetX As Single
        Dim PhysOffsetY As Single
        Dim PrintableWidth As Single
        Dim PrintableHeight As Single

        ' Physical offsets are the unprintable strip at the left and top edge, in device pixels.
        PhysOffsetX = GetDeviceCaps(hDC, PHYSICALOFFSETX)
        PhysOffsetY = GetDeviceCaps(hDC, PHYSICALOFFSETY)

        PrintableWidth = GetDeviceCaps(hDC, HORZRES)
        PrintableHeight = GetDeviceCaps(hDC, VERTRES)

        Dim X As Single
        Dim Y As Single

        ' HORZSIZE and VERTSIZE are millimetres, so dividing by 25.4 gives the printable width and
        ' height in inches.
        X = GetDeviceCaps(hDC, HORZSIZE) / 25.4
        Y = GetDeviceCaps(hDC, VERTSIZE) / 25.4

        Dim DotsPerInchWidth As Single
        Dim DotsPerInchHeight As Single

        ' Pixels per inch along each axis, e.g. 4800 pixels over 8 inches gives 600, so a 150
        ' pixel offset becomes Left = 0.25.
        DotsPerInchWidth = PrintableWidth / X
        DotsPerInchHeight = PrintableHeight / Y

        Left = PhysOffsetX / DotsPerInchWidth
        Top = PhysOffsetY / DotsPerInchHeight

        ' Right and Bottom are the positions of the printable area's far edges measured from the
        ' paper's left and top, not margin widths; GetMargins subtracts them from the paper size.
        Bottom = Top + Y
        Right = Left + X
    End Sub
    ''' <summary>
    ''' Sets each report margin to the larger of the printer's unprintable strip and the user margin
    ''' from the registry, all in inches. If the printer cannot be queried, all four hardware margins
    ''' fall back to 0.25. If any registry value fails, all four user values fall back to 0.25.
    ''' </summary>
    Public Sub GetMargins(ByRef P As System.Drawing.Printing.PrinterSettings, ByRef PS As DataDynamics.ActiveReports.PageSettings)
        Dim Bottom As Single
        Dim Top As Single
        Dim Left As Single
        Dim Right As Single
        Dim HR As IntPtr
        Dim MBottom As Single
        Dim MTop As Single
        Dim MLeft As Single
        Dim MRight As Single
        Dim width As Single
        Dim height As Single
        Try
            ' Opens a device context for the named printer through the WINSPOOL driver, reads its
            ' hard margins, and releases it with DeleteDC.
            HR = CreateDC("WINSPOOL", P.PrinterName, vbNullString, IntPtr.Zero)
            GetHardMargins(HR, Left, Top, Right, Bottom)
            DeleteDC(HR)
        Catch ex As Exception
            Top = 0.25
            ' PaperSize is in hundredths of an inch, so * 0.01 gives inches; Bottom and Right are
            ' set 0.25 short of the paper edge so the subtractions below yield 0.25, e.g. 1100
            ' gives 11 and Bottom 10.75.
            Bottom = P.DefaultPageSettings.PaperSize.Height * 0.01 - 0.25
            Left = 0.25
            Right = P.DefaultPageSettings.PaperSize.Width * 0.01 - 0.25
        End Try
        Try
            MTop = GetReg("TopMargin", ".25")
            MBottom = GetReg("BottomMargin", ".25")
            MLeft = GetReg("LeftMargin", ".25")
            MRight = GetReg("RightMargin", ".25")
        Catch
            MTop = 0.25
            MBottom = 0.25
            MLeft = 0.25
            MRight = 0.25
        End Try

        ' Set the margins.
        width = P.DefaultPageSettings.PaperSize.Width * 0.01
        height = P.DefaultPageSettings.PaperSize.Height * 0.01

        PS.Margins.Top = IIf(Top > MTop, Top, MTop)
        ' Hardware bottom margin is paper height minus the printable area's bottom edge, e.g. 11 -
        ' 10.8 = 0.2, which loses to a user value of 0.25.
        PS.Margins.Bottom = IIf((height - Bottom) > MBottom, height - Bottom, MBottom)
        PS.Margins.Left = IIf(Left > MLeft, Left, MLeft)
        PS.Margins.Right = IIf(width - Right > MRight, width - Right, MRight)
    End Sub
    ''' <summary>
    ''' Draws "Student Use Only" three times as a gray diagonal outline across the whole page CP,
    ''' sized for the page's orientation.
    ''' </summary>
    Public Sub PrintWatermark(ByRef CP As DataDynamics.ActiveReports.Document.Page)
        Dim g As System.Drawing.Graphics
        Dim bmp As System.Drawing.Bitmap
        Dim x As Integer
        'crete a watermark
        Dim gp As New System.Drawing.Drawing2D.GraphicsPath
        Dim ff As New System.Drawing.FontFamily("Arial")
        For x = 0 To 2 'Creates three shows
            ' Three copies of the text at em size 100, at y = 250, 500 and 750 in bitmap pixels,
            ' before rotation.
            gp.AddString( _
                "Student Use Only", _
                ff, _
                0, _
                100, _
                New Point(1, (x + 1) * 250), _
                System.Drawing.StringFormat.GenericTypographic)
        Next x
        If CP.Orientation = DataDynamics.ActiveReports.Document.PageOrientation.Landscape Then
            ' The bitmap uses 100 pixels per inch of an 11 by 8.5 page; the portrait case swaps
            ' the sizes and uses a different offset.
            bmp = New Bitmap(1100, 850)
            bmp.MakeTransparent()
            g = System.Drawing.Graphics.FromImage(bmp)
            g.TranslateTransform(-150, 250)
        Else
            bmp = New Bitmap(850, 1100)
            bmp.MakeTransparent()
            g = System.Drawing.Graphics.FromImage(bmp)
            g.TranslateTransform(-250, 450)
        End If
        ' GDI+ prepends transforms by default, so path points are rotated by -45 degrees first and
        ' then shifted by the translation set above.
        g.RotateTransform(-45) 'rotate the page
        g.SmoothingMode = System.Drawing.Drawing2D.SmoothingMode.HighQuality
        'draw the watermark on the bitmap

        Dim pen As New System.Drawing.Pen(System.Drawing.Color.Gray, 1)
        ' DrawPath strokes only the letter outlines with a 1 pixel pen; nothing is filled.
        g.DrawPath(pen, gp)
        pen.Dispose()
        If CP.Orientation = DataDynamics.ActiveReports.Document.PageOrientation.Landscape Then
            ' The bitmap is stretched over the full page, given in inches, so its 100 pixel per
            ' inch layout lines up with the page.
            CP.DrawImage(bmp, 0, 0, 11, 8.5)
        Else
            CP.DrawImage(bmp, 0, 0, 8.5, 11)
        End If
        g.Dispose()
        gp.Dispose()
        ff.Dispose()
    End Sub
    ''' <summary>
    ''' Returns the Description of the ListCode 37 row whose Code is Id, or "&lt;None&gt;" when Id
    ''' is 0 (Nothing for Short) or no row matches.
    ''' </summary>
    Public Function GetCategoryDescription(ByVal Id As Short) As String
        Dim rs As CADORecordset = New CADORecordset
        Dim SQL As String
        If Id = Nothing Then
            GetCategoryDescription = "<None>"
            Exit Function
        End If
        SQL = "Select Code, Description, ListOrder from ListCode where ListCode = 37"
        SQL = SQL & " and Code = " & Id.ToString
        rs.Open(SQL, DB)
        If rs.EOF Then
            GetCategoryDescription = "<None>"
        Else
            GetCategoryDescription = rs.Fields("Description").value
        End If
        rs.Close()
    End Function
    ''' <summary>
    ''' Builds the WHERE fragment for group A without the word "where"; callers prefix it. The age
    ''' test always adds "Client.DOB ...", so the result is never empty and the prefix stays valid
    ''' even with no gender or categories.
    ''' </summary>
    Public Function GetGroupSQLCriteria() As String
        Dim SQL As String = ""
        Dim Children As String = ""

        If Gender <> "" Then
            SQL = "Gender = '" & Replace(Gender, "'", "''") & "' and "
        End If

        ' Calculate the youngest allowed birthdate (begin age).
        SQL = SQL & "Client.DOB < #" & Now.AddYears(StartAge * -1).Date.ToString("MM/dd/yyyy", System.Globalization.CultureInfo.GetCultureInfo("en-US").DateTimeFormat) & "# and Client.DOB > #" & Now.AddYears(EndAge * -1).Date.ToString("MM/dd/yyyy", System.Globalization.CultureInfo.GetCultureInfo("en-US").DateTimeFormat) & "# "


        ' Nonzero category ids are gathered into one list, and a client matches if any of its six
        ' category columns holds any listed id; with all six at 0 no category filter is added.
        If CategoryId1 <> Nothing Then
            Children = Children & CategoryId1.ToString & ", "
        End If
        If CategoryId2 <> Nothing Then
            Children = Children & CategoryId2.ToString & ", "
        End If
        If CategoryId3 <> Nothing Then
            Children = Children & CategoryId3.ToString & ", "
        End If
        If CategoryId4 <> Nothing Then
            Children = Children & CategoryId4.ToString & ", "
        End If
        If CategoryId5 <> Nothing Then
            Children = Children & CategoryId5.ToString & ", "
        End If
        If CategoryId6 <> Nothing Then
            Children = Children & CategoryId6.ToString & ", "
        End If
        If Children.Length > 0 Then
            ' Removes the trailing ", "; e.g. CategoryId1 = 3 and CategoryId3 = 7 give "3, 7".
            Children = Children.Substring(0, Children.Length - 2)
            SQL = SQL & "and (CategoryId1 in (" & Children & ") "
            SQL = SQL & "or CategoryId2 in (" & Children & ") "
            SQL = SQL & "or CategoryId3 in (" & Children & ") "
            SQL = SQL & "or CategoryId4 in (" & Children & ") "
            SQL = SQL & "or CategoryId5 in (" & Children & ") "
            SQL = SQL & "or CategoryId6 in (" & Children & ")) "
        End If
        ' Outside demo mode, client 1 is left out of every group.
        If Not Security.Demo Then
            SQL = SQL & "and Client.ClientId > 1 "
        End If
        Return SQL

    End Function

    ''' <summary>
    ''' Same rules as GetGroupSQLCriteria but built from the B fields, for the second group of the
    ''' comparison reports; the category columns tested are still the client's own six.
    ''' </summary>
    Public Function GetGroupBSQLCriteria() As String
        Dim SQL As String = ""
        Dim Children As String = ""

        If BGender <> "" Then
            SQL = "Gender = '" & Replace(BGender, "'", "''") & "' and "
        End If

        ' Calculate the youngest allowed birthdate (begin age).
        SQL = SQL & "Client.DOB < #" & Now.AddYears(BStartAge * -1).Date.ToString("MM/dd/yyyy", System.Globalization.CultureInfo.GetCultureInfo("en-US").DateTimeFormat) & "# and Client.DOB > #" & Now.AddYears(BEndAge * -1).Date.ToString("MM/dd/yyyy", System.Globalization.CultureInfo.GetCultureInfo("en-US").DateTimeFormat) & "# "


        If BCategoryId1 <> Nothing Then
            Children = Children & BCategoryId1.ToString & ", "
        End If
        If BCategoryId2 <> Nothing Then
            Children = Children & BCategoryId2.ToString & ", "
        End If
        If BCategoryId3 <> Nothing Then
            Children = Children & BCategoryId3.ToString & ", "
        End If
        If BCategoryId4 <> Nothing Then
            Children = Children & BCategoryId4.ToString & ", "
        End If
        If BCategoryId5 <> Nothing Then
            Children = Children & BCategoryId5.ToString & ", "
        End If
        If BCategoryId6 <> Nothing Then
            Children = Children & BCategoryId6.ToString & ", "
        End If
        If Children.Length > 0 Then
            Children = Children.Substring(0, Children.Length - 2)
            SQL = SQL & "and (CategoryId1 in (" & Children & ") "
            SQL = SQL & "or CategoryId2 in (" & Children & ") "
            SQL = SQL & "or CategoryId3 in (" & Children & ") "
            SQL = SQL & "or CategoryId4 in (" & Children & ") "
            SQL = SQL & "or CategoryId5 in (" & Children & ") "
            SQL = SQL & "or CategoryId6 in (" & Children & ")) "
        End If
        If Not Security.Demo Then
            SQL = SQL & "and Client.ClientId > 1 "
        End If
        Return SQL
    End Function

    ''' <summary>
    ''' Counts clients matching group A's criteria and returns the count as text, "0" when no row or
    ''' a null value comes back.
    ''' </summary>
    Public Function GetTotalClients() As String
        Dim SQL As String = ""
        Dim rs As New CADORecordset
        SQL = "Select count(*) from Client where " & GetGroupSQLCriteria()
        rs.Open(SQL, DB)
        If rs.EOF OrElse IsDBNull(rs.Fields(0).Value) Then
            rs.Close()
            Return "0"
        End If
        Dim count As String = rs.Fields(0).Value.ToString
        rs.Close()
        Return count
    End Function
    ''' <summary>
    ''' Same count for group B, using GetGroupBSQLCriteria.
    ''' </summary>
    Public Function GetBTotalClients() As String
        Dim SQL As String = ""
        Dim rs As New CADORecordset
        SQL = "Select count(*) from Client where " & GetGroupBSQLCriteria()
        rs.Open(SQL, DB)
        If rs.EOF OrElse IsDBNull(rs.Fields(0).Value) Then
            rs.Close()
            Return "0"
        End If
        Dim count As String = rs.Fields(0).Value.ToString
        rs.Close()
        Return count
    End Function
End Class
