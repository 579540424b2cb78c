' Handles the main form's Help menu and its main toolbar. Each Help item passes a file path or web
' address to Process.Start, so the shell's default handler for that file type opens it. Which
' target is chosen often depends on the edition title held in Security.Title. The toolbar handler
' sends drop-down menu items to SelectTests using the tool's Tag. Each state-button press is
' mapped by its index to the matching click handler, after a module-licence or admin check for the
' editing tools.
Option Strict Off
Option Explicit On

Imports System.Data.SqlClient
Imports Infragistics.Win.UltraWinTree
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinToolbars

Partial Public Class FmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Three edition titles get a video tutorial and every other title gets an executable tutorial.
    ''' Both are found under PicPath by plain concatenation with no separator, so PicPath has to end
    ''' with one for the path to resolve.
    ''' </summary>
    Private Sub ABTutAdmin_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ABTutAdmin.Click
        If Security.Title = "Total PT Fitness Assessment V3" Or Security.Title = "Total PT Fitness Nutrition V3" Or Security.Title = "Total PT Fitness Nutrition/Assessment V3" Then
            Process.Start(PicPath & "settings_logo_and_admin.mp4")
        Else
            Process.Start(PicPath & "admin.exe")
        End If
    End Sub

    ''' <summary>
    ''' Unlike the admin tutorial, this one and the two below do not depend on the edition title.
    ''' </summary>
    Private Sub ABTutOrdering_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ABTutOrdering.Click
        Process.Start(PicPath & "ordering_and_support.exe")
    End Sub

    Private Sub ABTutAddMealPlan_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ABTutAddMealPlan.Click
        Process.Start(PicPath & "adding_and_editing_meal_plans.mp4")
    End Sub

    Private Sub ABTutAddFood_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ABTutAddFood.Click
        Process.Start(PicPath & "adding_foods_and_recipes.mp4")
    End Sub

    ''' <summary>
    ''' Passes no topic file. The FAQ handler below passes a file name and a different mode letter
    ''' to the same AppHelp helper.
    ''' </summary>
    Public Sub ABContents_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ABContents.Click
        AppHelp(Me, "", "B")
    End Sub

    Public Sub ABFAQ_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ABHelpFAQ.Click
        AppHelp(Me, "FAQ.htm", "F")
    End Sub

    ''' <summary>
    ''' Two groups of titles get fixed home pages. Any other title builds the address from the
    ''' SupplierWeb value returned by GetReg, which is given a default as its second argument, with
    ''' the scheme prefixed here.
    ''' </summary>
    Public Sub ABHomePage_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ABHomePage.Click
        If Security.Title = "Total PT Fitness Assessment V3" Or Security.Title = "Total PT Fitness Nutrition V3" Or Security.Title = "Total PT Fitness Nutrition/Assessment V3" Then
            Process.Start("http://www.product-one.example")
        ElseIf Security.Title = "Nutrition Maker Desktop V3" Then
            Process.Start("http://www.product-two.example")
        Else
            Process.Start("http://" & GetReg("SupplierWeb", "www.supplier.example"))
        End If
    End Sub

    ''' <summary>
    ''' Follows the same title grouping as the home page, but the fallback support address is fixed
    ''' and does not consult GetReg.
    ''' </summary>
    Public Sub ABSupportPage_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ABSupportPage.Click
        If Security.Title = "Total PT Fitness Assessment V3" Or Security.Title = "Total PT Fitness Nutrition V3" Or Security.Title = "Total PT Fitness Nutrition/Assessment V3" Then
            Process.Start("http://www.product-one.example/support?view=desktop")
        ElseIf Security.Title = "Nutrition Maker Desktop V3" Then
            Process.Start("http://www.product-two.example/Desktop-Support")
        Else
            Process.Start("http://www.supplier.example/support.aspx")
        End If
    End Sub

    ''' <summary>
    ''' Any title not matched in the first two branches, including the three assessment editions,
    ''' falls through to the fitness guide. The file name is appended to the executable's folder
    ''' with a leading backslash.
    ''' </summary>
    Private Sub ABManual_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ABManual.Click
        If Security.Title = "Nutrition Maker Plus V3" Or Security.Title = "Fitness Maker Professional V3" Then
            Process.Start(My.Application.Info.DirectoryPath & "\ElteToUserGuide.pdf")
        ElseIf Security.Title = "Nutrition Maker V3" Or Security.Title = "Nutrition Maker Focus V3" Then
            Process.Start(My.Application.Info.DirectoryPath & "\NutritionMakerUserGuide.pdf")
        Else
            Process.Start(My.Application.Info.DirectoryPath & "\FitnessMakerUserGuide.pdf")
        End If
    End Sub

    Private Sub ABFMGettingStarted_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ABFMGettingStarted.Click
        Process.Start(My.Application.Info.DirectoryPath & "\FitnessMakerGettingStarted.pdf")
    End Sub

    Private Sub ABNMGettingStarted_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ABNMGettingStarted.Click
        Process.Start(My.Application.Info.DirectoryPath & "\NutritionMakerGettingStarted.pdf")
    End Sub

    ''' <summary>
    ''' Shown modally with this form as owner, so the main form stays blocked until the About dialog
    ''' closes.
    ''' </summary>
    Public Sub ABAbout_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ABAbout.Click
        Dim Form As FmAbout
        Form = New FmAbout()
        Form.ShowDialog(Me)
    End Sub

    ''' <summary>
    ''' Menu items and plain toolbar buttons take separate routes. Menu items choose tests. Buttons
    ''' replay the same click handlers the menu bar uses, so both entry points share one code path.
    ''' </summary>
    Private Sub TBar_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles TBar.ToolClick
        If e.Tool.OwnerIsMenu Then
            ' Menu tools carry a numeric test identifier in Tag. CLng turns an empty Tag into 0,
            ' while non-numeric text raises InvalidCastException.
            SelectTests(CLng(e.Tool.Tag))
        Else
            ' This cast requires every non-menu tool on this toolbar to be a StateButtonTool. Any
            ' other tool type would raise InvalidCastException here.
            Dim Tool As Infragistics.Win.UltraWinToolbars.StateButtonTool = CType(e.Tool, Infragistics.Win.UltraWinToolbars.StateButtonTool)

            ' Only a press that left the button checked runs an action.
            If Not Tool.Checked Then Exit Sub

            ' Unchecking straight away makes the state button behave like a push button, so the
            ' next press checks it again instead of being ignored.
            Tool.Checked = False
            ' Dispatch is by the tool's position in the toolbar's tool collection, so adding or
            ' reordering tools shifts every case. For example, index 2 saves and index 20 opens
            ' help contents, while any index above 20 does nothing.
            Select Case e.Tool.Index
                Case 0
                    ' These handlers receive Nothing for their event arguments, so they must not
                    ' read e.
                    ABLogin_Click(Me, Nothing)
                Case 1
                    ABLogout_Click(Me, Nothing)
                Case 2
                    ABSave_Click(Me, Nothing)
                Case 3
                    ABExit_Click(Me, Nothing)
                Case 4
                    ABSettings_Click(Me, Nothing)
                Case 5
                    ABToDoList_Click(Me, Nothing)
                Case 6
                    ABAddClient_Click(Me, Nothing)
                Case 7
                    ABSearchForClient_Click(Me, Nothing)
                Case 8
                    ABHistory_Click(Me, Nothing)
                Case 9
                    ABGoals_Click(Me, Nothing)
                Case 10
                    ' Tests and exercises (cases 10 and 11) are gated on the UpgradeToPros module.
                    ' A missing licence shows a purchase prompt with the supplier phone number
                    ' from GetReg and the edition title as caption.
                    If Not Security.GetModule(SecurityModuleEnum.UpgradeToPros) Then
                        MsgBox("The program must be upgraded to modify fitness tests. Call " & GetReg("SupplierPhone", "(800)555-0100") &
                     " to purchase.", MsgBoxStyle.OkOnly, Security.Title)
                    Else
                        ABTests_Click(ABTests, New System.EventArgs())
                    End If
                Case 11
                    If Not Security.GetModule(SecurityModuleEnum.UpgradeToPros) Then
                        MsgBox("The program must be upgraded to modify exercises. Call " & GetReg("SupplierPhone", "(800)555-0100") &
                     " to purchase.", MsgBoxStyle.OkOnly, Security.Title)
                    Else
                        ABExercises_Click(ABExercises, New System.EventArgs())
                    End If
                Case 12
                    ' Nutritional defaults require the Nutrition module alone.
                    If Not Security.GetModule(SecurityModuleEnum.Nutrition) Then
                        MsgBox("The program must be upgraded to modify nutritional defaults. Call " & GetReg("SupplierPhone", "(800)555-0100") &
                     " to purchase.", MsgBoxStyle.OkOnly, Security.Title)
                    Else
                        ABNutDefaults_Click(ABNutDefaults, New System.EventArgs())
                    End If
                Case 13
                    ' Meal plans, recipes and foods (cases 13 to 15) open when either NutritionPro
                    ' or Nutrition is licensed. The non-short-circuit Or evaluates both module
                    ' checks every time.
                    If Not (Security.GetModule(SecurityModuleEnum.NutritionPro) Or Security.GetModule(SecurityModuleEnum.Nutrition)) Then
                        MsgBox("The program must be upgraded to modify nutritional information. Call " & GetReg("SupplierPhone", "(800)555-0100") &
                     " to purchase.", MsgBoxStyle.OkOnly, Security.Title)
                    Else
                        ABMealPlan_Click(ABMealPlans, New System.EventArgs())
                    End If
                Case 14
                    If Not (Security.GetModule(SecurityModuleEnum.NutritionPro) Or Security.GetModule(SecurityModuleEnum.Nutrition)) Then
                        MsgBox("The program must be upgraded to modify nutritional information. Call " & GetReg("SupplierPhone", "(800)555-0100") &
                     " to purchase.", MsgBoxStyle.OkOnly, Security.Title)
                    Else
                        ABRecipes_Click(Me, New System.EventArgs())
                    End If
                Case 15
                    If Not (Security.GetModule(SecurityModuleEnum.NutritionPro) Or Security.GetModule(SecurityModuleEnum.Nutrition)) Then
                        MsgBox("The program must be upgraded to modify nutritional information. Call " & GetReg("SupplierPhone", "(800)555-0100") &
                     " to purchase.", MsgBoxStyle.OkOnly, Security.Title)
                    Else
                        ABFoods_Click(ABFoods, New System.EventArgs())
                    End If
                Case 16
                    ' Forms and topics have no licence or role check.
                    ABForms_Click(ABForms, New System.EventArgs())
                Case 17
                    ABTopics_Click(ABTopics, New System.EventArgs())
                Case 18
                    ' Lists and trainers are gated on the user's admin flag rather than a licence.
                    ' This message box uses the default caption instead of the edition title.
                    If Not Security.IsAdmin Then
                        MsgBox("Only Administrative users may edit Lists.")
                    Else
                        ABMaintainLists_Click(Me, Nothing)
                    End If
                Case 19
                    If Not Security.IsAdmin Then
                        MsgBox("Only Administrative users may edit Trainers.")
                    Else
                        ABMaintainTrainers_Click(Me, Nothing)
                    End If
                Case 20
                    ' Reuses the Help menu's contents handler, so the toolbar button and the menu
                    ' item open help the same way.
                    ABContents_Click(ABContents, New System.EventArgs())
            End Select
        End If
    End Sub
End Class
