' Handles the meal-plan and testing parts of the main form: deleting, editing, viewing and
' printing the diet plans listed in LBPlans, showing a plan's nutrient totals against the client's
' targets, and building the protocol test button with its popup menu. A plan picked in LBPlans is
' resolved by scanning the DsPlans recordset from its first row for a row that matches the list
' text, so the list and recordset must stay in step. Me.Plan holds the current plan and may be
' Nothing, which most handlers check first. After a plan changes, GetDietPlans and PopulatePlan
' are called to reload the list and the plan display.
Imports System.ComponentModel
Imports Infragistics.Win.UltraWinTree
Imports Infragistics.Win.UltraWinGrid
Imports System.Data.SqlClient
Imports System.Web.Mail

Imports Infragistics.Win.UltraWinChart
Imports ActiveReports
Imports ActiveReports.Document
Imports System.Net.Mail
Imports Infragistics.Win
Imports System.Drawing.Text
Imports TXTextControl
Imports Infragistics.Win.UltraWinEditors
Imports Leadtools
Imports Leadtools.Codecs
Imports Leadtools.IO
Imports Leadtools.WinForms
Imports System.Data
Imports System.Security.Cryptography
Imports System.Runtime.Serialization.Formatters.Soap
Imports ActiveReports.Export.Pdf.Section

Partial Public Class FmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each radio button's CheckedChanged handler in the Testing region reloads the client's tests
    ''' with its own filter code.
    ''' </summary>
    Public WithEvents RBTestsPerformed As System.Windows.Forms.RadioButton
    Public WithEvents RBTestsGoals As System.Windows.Forms.RadioButton
    Public WithEvents RBTestsAll As System.Windows.Forms.RadioButton

#Region "Nutrition"

#Region "Nutrition Events"


    ''' <summary>
    ''' Deletes a client-specific plan after four checks: a list item is selected, it is a client
    ''' plan, it is not the current plan, and the user confirms.
    ''' </summary>
    Private Sub PBDeletePlan_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PBDeletePlan.Click

        Dim s As String
        Dim sPlan As String


        If Me.LBPlans.SelectedIndex = -1 Then
            MsgBox("A Plan must be selected in order to delete.", MsgBoxStyle.OkOnly, Security.Title)
            Exit Sub
        End If


        If Not CStr(Me.LBPlans.SelectedItem).StartsWith("Client", StringComparison.Ordinal) Then
            MsgBox("Only client specific plans may be deleted.", MsgBoxStyle.OkOnly, Security.Title)
            Exit Sub
        End If


        DsPlans.MoveFirst()
        ' Drops the 13-character "Client Plan: " prefix, e.g. "Client Plan: Low Carb" becomes "Low
        ' Carb", for matching against Description.
        sPlan = Me.LBPlans.SelectedItem.SubString(13)

        ' Stops at the first client row (PlanCode "C") with that description; the loop has no
        ' end-of-recordset test, so the list item must have come from DsPlans.
        Do Until DsPlans.Fields("Description").Value = sPlan And DsPlans.Fields("PlanCode").Value = "C"
            DsPlans.MoveNext()
        Loop


        ' The currently loaded plan has to be removed from the client before it can be deleted
        ' here.
        If Not (Me.Plan Is Nothing) AndAlso Me.Plan.PlanId = DsPlans.Fields("PlanId").Value Then
            MsgBox("Current Plan is selected. Remove plan first and then delete.", MsgBoxStyle.OkOnly, Security.Title)
            Exit Sub
        End If


        If MsgBox("Are you sure you want to delete the plan?", MsgBoxStyle.YesNo, Security.Title) = MsgBoxResult.No Then
            Exit Sub
        End If

        ' The Plan row and then its PlanFood rows are deleted, both keyed by the PlanId, PlanCode
        ' and ClientId of the matched recordset row.
        s = "Delete From Plan where PlanId = " & CStr(DsPlans.Fields("PlanId").Value) & " and PlanCode = '"
        s += DsPlans.Fields("PlanCode").Value & "' and ClientId = " & CStr(DsPlans.Fields("ClientId").Value)
        DC.Execute(s)


        s = "Delete From PlanFood where PlanId = " & CStr(DsPlans.Fields("PlanId").Value) & " and PlanCode = '"
        s += DsPlans.Fields("PlanCode").Value & "' and ClientId = " & CStr(DsPlans.Fields("ClientId").Value)
        DC.Execute(s)

        ' After the audit entry, the list and plan display are rebuilt so the deleted plan
        ' disappears.
        Audit.Add(Client.ClientId, "A meal plan has been deleted for " & Client.Name)

        GetDietPlans()
        PopulatePlan()


    End Sub


    ''' <summary>
    ''' Opens FmAddPlan for the selected plan, which may be a client plan or a non-client plan
    ''' listed by its bare description.
    ''' </summary>
    Private Sub PBEditPlan_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PBEditPlan.Click

        Dim fm As New FmAddPlan
        Dim sPlan As String

        If Me.LBPlans.SelectedIndex = -1 Then
            MsgBox("A Plan must be selected in order to edit.", MsgBoxStyle.OkOnly, Security.Title)
            Exit Sub
        End If

        DsPlans.MoveFirst()
        If CStr(Me.LBPlans.SelectedItem).StartsWith("Client Plan:", StringComparison.Ordinal) Then
            sPlan = Me.LBPlans.SelectedItem.SubString(13)
            ' Client plans are found the same way as in PBDeletePlan_Click: stripped description
            ' plus PlanCode "C".
            Do Until DsPlans.Fields("Description").Value = sPlan And DsPlans.Fields("PlanCode").Value = "C"
                DsPlans.MoveNext()
            Loop

        Else
            sPlan = Me.LBPlans.SelectedItem
            ' Skips rows until the description matches and the code is not "C", so a client plan
            ' sharing a name with a non-client plan is not picked by mistake.
            Do While DsPlans.Fields("Description").Value <> sPlan OrElse DsPlans.Fields("PlanCode").Value = "C"
                DsPlans.MoveNext()
            Loop

        End If


        ' Editing the current client plan is routed to PBSelectedPlan_Click, which also reloads
        ' Me.Plan and logs an audit entry after the dialog.
        If Not (Me.Plan Is Nothing) AndAlso (Me.Plan.PlanId = DsPlans.Fields("PlanId").Value And CStr(Me.LBPlans.SelectedItem).StartsWith("Client Plan:", StringComparison.Ordinal)) Then
            PBSelectedPlan_Click(Me.PBSelectedPlan, New System.EventArgs())
            Exit Sub

        End If

        ' The dialog is keyed by the matched row; the list and display are refreshed after it
        ' closes whether or not anything changed.
        fm.PlanId = DsPlans.Fields("PlanId").Value
        fm.PlanCode = DsPlans.Fields("PlanCode").Value
        fm.ClientId = DsPlans.Fields("ClientId").Value

        fm.ShowDialog(Me)

        GetDietPlans()
        PopulatePlan()

    End Sub

    Private Sub PBSelectedPlan_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PBSelectedPlan.Click
        Dim fm As New FmAddPlan

        ' A plan with zero days counts as no plan selected.
        If Me.Plan Is Nothing OrElse Me.Plan.Days = 0 Then
            MsgBox("A plan has not been selected. Unable to View/Edit.", MsgBoxStyle.OkOnly, Security.Title)
            Exit Sub
        End If

        fm.PlanId = Me.Plan.PlanId
        fm.PlanCode = Me.Plan.PlanCode
        fm.ClientId = Client.ClientId

        fm.ShowDialog(Me)

        ' The audit entry is written whenever the dialog closes, not only when changes were saved.
        Audit.Add(Client.ClientId, "A Meal Plan has been changed for " & Client.Name)

        ' The plan is rebuilt from the dialog's PlanId with code "C" for this client, so the
        ' display shows what the dialog saved.
        Plan = New cPlan(fm.PlanId, "C", Me.Client.ClientId, True)

        PopulatePlan()

        GetDietPlans()
        PopulatePlan()

    End Sub

    ''' <summary>
    ''' Tab indexes start at 0 and day numbers at 1, so the third tab (index 2) loads day 3 into
    ''' GRPlan before the totals are refreshed.
    ''' </summary>
    Private Sub TBPlanDays_SelectedTabChanged(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinTabControl.SelectedTabChangedEventArgs) Handles TBPlanDays.SelectedTabChanged

        If Me.Plan Is Nothing Then
            Exit Sub
        End If

        Me.Plan.GetGR(Me.GRPlan, e.Tab.Index + 1)
        RefreshNutParams()
    End Sub

    Private Sub RBPlan_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RBPlan.CheckedChanged
        RefreshNutParams()
    End Sub

    Private Sub RBPlanDay_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RBPlanDay.CheckedChanged
        RefreshNutParams()
    End Sub

    ''' <summary>
    ''' Fills the eight nutrient labels with either whole-plan totals or the selected day's totals,
    ''' formatted by cNuts against the client's targets. Each label's ForeColor comes from the Color
    ''' variable passed to the GetString call just before it. Returns True once the labels are
    ''' filled and the default False when there is no plan.
    ''' </summary>
    Function RefreshNutParams() As Boolean
        Dim Color As Drawing.Color
        Dim Nut As cNuts

        ' With no plan, every label is blanked so values from an earlier plan do not stay on
        ' screen.
        If Me.Plan Is Nothing Then
            Me.LPlanCal.Text = ""
            Me.LPlanFat.Text = ""
            Me.LPlanProtein.Text = ""
            Me.LPlanCarbs.Text = ""
            Me.LPlanSatFat.Text = ""
            Me.LPlanCholesterol.Text = ""
            Me.LPlanFiber.Text = ""
            Me.LPlanSodium.Text = ""
            Exit Function
        End If

        ' Targets are rebuilt on every refresh from the client's birth date, gender and calorie
        ' and macronutrient settings.
        Nut = New cNuts(Client.ClientId)
        Nut.Populate(Client.DOB, Client.Gender, Client.Calories, Client.Fat, Client.Carbs, Client.Protein)

        If Me.RBPlan.Checked = True Then
            Me.LPlanCal.Text = Nut.GetString(MainNuts.Calories, Color, Plan.Calories, False, False)
            Me.LPlanCal.ForeColor = Color

            Me.LPlanFat.Text = Nut.GetString(MainNuts.Fat, Color, Plan.Fat, False, False)
            Me.LPlanFat.ForeColor = Color

            Me.LPlanProtein.Text = Nut.GetString(MainNuts.Protein, Color, Plan.Protein, False, False)
            Me.LPlanProtein.ForeColor = Color

            Me.LPlanCarbs.Text = Nut.GetString(MainNuts.Carbs, Color, Plan.Carbs, False, False)
            Me.LPlanCarbs.ForeColor = Color

            Me.LPlanSatFat.Text = Nut.GetString(MainNuts.SatFat, Color, Plan.SatFat, False, False)
            Me.LPlanSatFat.ForeColor = Color

            Me.LPlanCholesterol.Text = Nut.GetString(MainNuts.Cholesterol, Color, Plan.Cholesterol, False, False)
            Me.LPlanCholesterol.ForeColor = Color

            Me.LPlanFiber.Text = Nut.GetString(MainNuts.Fiber, Color, Plan.Fiber, False, False)
            Me.LPlanFiber.ForeColor = Color

            Me.LPlanSodium.Text = Nut.GetString(MainNuts.Sodium, Color, Plan.Sodium, False, False)
            Me.LPlanSodium.ForeColor = Color


        Else

            ' Day mode uses the selected tab index plus one, cast to Int16, as the day number,
            ' e.g. tab index 0 gives day 1.
            Me.LPlanCal.Text = Nut.GetString(MainNuts.Calories, Color, Plan.GetDay(CType(Me.TBPlanDays.SelectedTab.Index + 1, Int16)).Calories, False, False)
            Me.LPlanCal.ForeColor = Color

            Me.LPlanFat.Text = Nut.GetString(MainNuts.Fat, Color, Plan.GetDay(CType(Me.TBPlanDays.SelectedTab.Index + 1, Int16)).Fat, False, False)
            Me.LPlanFat.ForeColor = Color

            Me.LPlanProtein.Text = Nut.GetString(MainNuts.Protein, Color, Plan.GetDay(CType(Me.TBPlanDays.SelectedTab.Index + 1, Int16)).Protein, False, False)
            Me.LPlanProtein.ForeColor = Color

            Me.LPlanCarbs.Text = Nut.GetString(MainNuts.Carbs, Color, Plan.GetDay(CType(Me.TBPlanDays.SelectedTab.Index + 1, Int16)).Carbs, False, False)
            Me.LPlanCarbs.ForeColor = Color

            Me.LPlanSatFat.Text = Nut.GetString(MainNuts.SatFat, Color, Plan.GetDay(CType(Me.TBPlanDays.SelectedTab.Index + 1, Int16)).SatFat, False, False)
            Me.LPlanSatFat.ForeColor = Color

            Me.LPlanCholesterol.Text = Nut.GetString(MainNuts.Cholesterol, Color, Plan.GetDay(CType(Me.TBPlanDays.SelectedTab.Index + 1, Int16)).Cholesterol, False, False)
            Me.LPlanCholesterol.ForeColor = Color

            Me.LPlanFiber.Text = Nut.GetString(MainNuts.Fiber, Color, Plan.GetDay(CType(Me.TBPlanDays.SelectedTab.Index + 1, Int16)).Fiber, False, False)
            Me.LPlanFiber.ForeColor = Color

            Me.LPlanSodium.Text = Nut.GetString(MainNuts.Sodium, Color, Plan.GetDay(CType(Me.TBPlanDays.SelectedTab.Index + 1, Int16)).Sodium, False, False)
            Me.LPlanSodium.ForeColor = Color

        End If
        RefreshNutParams = True
    End Function


    ''' <summary>
    ''' Opens the nutrient detail dialog for the current plan, limited to one day only in day mode.
    ''' </summary>
    Private Sub PBViewDetails2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PBPlanDetails.Click


        Dim fm As New FmNutDetail

        If Me.Plan Is Nothing Then
            MsgBox("No Plan Selected.", MsgBoxStyle.OkOnly, Security.Title)
            Exit Sub
        End If


        fm.ClientId = Me.Client.ClientId
        fm.PlanId = Me.Plan.PlanId
        fm.PlanCode = Me.Plan.PlanCode

        If Me.RBPlanDay.Checked = True Then
            ' In plan mode DayNum is not set, so the dialog keeps its own default.
            fm.DayNum = Me.TBPlanDays.SelectedTab.Index + 1

        End If


        fm.ShowDialog(Me)


    End Sub

    ''' <summary>
    ''' Serves both the Print and View buttons, telling them apart by the late-bound Name of the
    ''' sender.
    ''' </summary>
    Private Sub PBPlanPrint_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PBPlanPrint.Click, PBPlanView.Click

        Dim Print As Boolean = False

        Dim RptSettings As New cReport
        Dim fm As FmReport

        If eventSender.Name = "PBPlanPrint" Then
            Print = True
        End If


        If Me.Plan Is Nothing Then
            MsgBox("A plan has not been selected. Unable to Print.", MsgBoxStyle.OkOnly, Security.Title)
            Exit Sub
        End If


        ' The demo copy blocks printing only; viewing the report on screen is still allowed. The
        ' supplier name and phone shown come from GetReg, which is passed defaults.
        If Security.Demo And Print Then
            MsgBox("Reports may not be printed from the Demonstration Copy. Please contact " & GetReg("Supplier", "ElteTo Systems, Inc.") _
            & " at " & GetReg("SupplierPhone", "(555)555-0100") & " to purchase " & Security.Title & ".", MsgBoxStyle.OkOnly, Security.Title)
            Exit Sub
        End If


        ' Both the plan summary and the detailed plan sections are turned on for the current plan
        ' and client.
        RptSettings.PlanIdPlan = Me.Plan.PlanId
        RptSettings.PlanCodePlan = Me.Plan.PlanCode
        RptSettings.Client = Client
        RptSettings.RPNutPlanSummary = True
        RptSettings.RPNutPlan = True

        If Print = True Then
            ' Printing works from the generated report document, while viewing hands the same
            ' settings to FmReport.
            RptSettings.GetReport().Document.Print(True, True)
        Else
            fm = New FmReport
            fm.RptSettings = RptSettings
            fm.ShowDialog(Me)
        End If
    End Sub

    Private Sub PBHelpMealPlan_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PBHelpMealPlan.Click
        AppHelp(Me, "Diet_Plan.htm", "N")
    End Sub

#End Region

#End Region

#Region "Testing"

    ''' <summary>
    ''' CheckedChanged fires on both the button being checked and the one being cleared, so only the
    ''' newly checked button reloads. Codes: 0 all, 1 goals, 2 performed, 3 protocols.
    ''' </summary>
    Private Sub RBTestsAll_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RBTestsAll.CheckedChanged
        If Me.RBTestsAll.Checked = True Then GetClientTests(0)
    End Sub
    Private Sub RBTestsGoals_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RBTestsGoals.CheckedChanged
        If Me.RBTestsGoals.Checked = True Then GetClientTests(1)
    End Sub
    Private Sub RBTestsPerformed_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RBTestsPerformed.CheckedChanged
        If Me.RBTestsPerformed.Checked = True Then GetClientTests(2)
    End Sub

    Private Sub RBProtocols_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RBProtocols.CheckedChanged
        If Me.RBProtocols.Checked = True Then GetClientTests(3)
    End Sub
    ''' <summary>
    ''' Queries the test protocols available to this installation. The first one in ProtocolOrder
    ''' becomes the caption of PBProtocolTests, with its ProtocolId in Tag. The rest become
    ''' ButtonTools in a "ContextMenu" popup on TBar that is attached to the same button.
    ''' </summary>
    Private Function GetClientProtocols() As Boolean

        Dim Rs As New cADORecordset
        Dim SQL As String
        Dim PopupMgr As Infragistics.Win.UltraWinToolbars.PopupMenuTool
        Dim Protocol As Infragistics.Win.UltraWinToolbars.ButtonTool


        ' Module 0 is always included, and module 20 or 17 is added with OR when those features
        ' are enabled, e.g. "[Module] = 0 or [Module] = 20 order by ProtocolOrder".
        SQL = "Select ProtocolId, Description, ProtocolOrder from TestProtocols where [Module] = 0 "

        If Security.IsFunctional() Then
            SQL += "or [Module] = 20 "
        End If

        If Security.IsNutrition() Then
            SQL += "or [Module] = 17 "
        End If
        SQL += "order by ProtocolOrder"
        Rs.Open(SQL, DB)

        Dim msg As String

        ' With no protocols the button is disabled and blank, and the function still returns True.
        If Rs.EOF Then
            Me.PBProtocolTests.Enabled = False
            Me.PBProtocolTests.Text = ""
        Else

            msg = "Click Here to Perform " & Rs.Fields("Description").value
            ' " Tests" is appended unless the description already contains "test" in any case,
            ' e.g. "Balance" gives "Click Here to Perform Balance Tests".
            If msg.ToUpper().Contains("TEST") = False Then
                msg += " Tests"
            End If
            Me.PBProtocolTests.Text = msg
            Me.PBProtocolTests.Tag = Rs.Fields("ProtocolId").value

            Rs.MoveNext()
            ' With one protocol the function returns False before any menu is built, leaving any
            ' earlier ContextMenu and PopupItem unchanged.
            If Rs.EOF Then Exit Function

            Try
                ' Removes a menu from an earlier call; errors from looking it up or removing it
                ' are ignored, which covers the case where no menu exists yet.
                TBar.Tools.Remove(TBar.Tools("ContextMenu"))
            Catch ex As Exception
            End Try


            PopupMgr = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("ContextMenu")
            PopupMgr.Settings.ToolAppearance.BackColor = Color.White
            TBar.Tools.Add(PopupMgr)

            Do Until Rs.EOF
                ' RowValue is the key used for the toolbar tool, the popup entry and the Tag
                ' lookup, so it must differ from row to row.
                Protocol = New Infragistics.Win.UltraWinToolbars.ButtonTool(Rs.RowValue.ToString)
                msg = "Click Here to Perform " & Rs.Fields("Description").value
                If msg.ToUpper().Contains("TEST") = False Then
                    msg += " Tests"
                End If

                Protocol.CustomizedCaption = msg


                ' An existing tool with the same key is removed first so repeated calls do not add
                ' a duplicate key.
                Try : TBar.Tools.Remove(TBar.Tools(Rs.RowValue.ToString)) : Catch ex As Exception : End Try
                TBar.Tools.Add(Protocol)


                PopupMgr.Tools.AddTool(Rs.RowValue.ToString)
                ' The popup entry carries the ProtocolId in Tag, just as the button does for the
                ' first protocol.
                PopupMgr.Tools(Rs.RowValue.ToString).Tag = Rs.Fields("ProtocolId").value

                Rs.MoveNext()

            Loop

            Me.PBProtocolTests.PopupItem = PopupMgr

        End If
        GetClientProtocols = True
    End Function


#End Region

End Class
