' Declares the controls and shared state for the main window, a form built on Windows Forms with
' Infragistics tabs, grids, trees and calendar combos, and Leadtools image viewers. Every control
' field is declared WithEvents. In Visual Basic, assigning a WithEvents field attaches any handler
' in the class whose Handles clause names that field, and reassigning it moves those handlers to
' the new object. Until a field is assigned it is Nothing, and touching its members then throws.
' The non-control fields after the control list hold state at form level, so any member of the
' partial class can read or change it. The Imports let the rest of the class use these namespaces'
' type names without qualification, though the field declarations here write every type out in
' full.
Imports System.Data.OleDb
Imports System.Math
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinTabControl
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win.UltraWinTree
Imports Infragistics.Win.UltraWinGrid
Imports Leadtools
Imports Leadtools.WinForms
Imports Leadtools.Codecs
Imports Keyoti.RapidSpell
Imports Infragistics.Win.UltraWinChart
Imports Infragistics.Win.UltraWinEditors
Imports Microsoft.VisualBasic.FileIO
Imports Infragistics.Win.UltraWinSchedule

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FmMain
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' An Infragistics tab control whose tabs are UltraTabPageControl panels. Selecting a tab swaps
    ''' which page panel is visible, so controls placed on one page are hidden while another tab is
    ''' active.
    ''' </summary>
    Friend WithEvents TBPlanDays As Infragistics.Win.UltraWinTabControl.UltraTabControl
    ''' <summary>
    ''' An UltraTabSharedControlsPage hosts controls that stay visible whichever tab of its owning
    ''' tab control is selected. The trailing number only tells it apart from other shared pages on
    ''' the form.
    ''' </summary>
    Friend WithEvents UltraTabSharedControlsPage4 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    ''' <summary>
    ''' Each UltraTabPageControl is the container for one tab's own controls. The numeric suffixes
    ''' are designer sequence numbers and do not give the tab's position.
    ''' </summary>
    Friend WithEvents UltraTabPageControl21 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl22 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl23 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents PBUpTest As System.Windows.Forms.Button
    Friend WithEvents PBSelectTests As System.Windows.Forms.Button
    Friend WithEvents PBDownTest As System.Windows.Forms.Button
    Friend WithEvents PBLeft As System.Windows.Forms.Button
    Friend WithEvents PBRight As System.Windows.Forms.Button
    Friend WithEvents PBHelpTests As System.Windows.Forms.Button
    Friend WithEvents PBPerformTests As System.Windows.Forms.Button
    ''' <summary>
    ''' A GroupBox frame used as a visual container. Controls parented to it move, hide and disable
    ''' together with it.
    ''' </summary>
    Friend WithEvents _Frame_0 As System.Windows.Forms.GroupBox
    Friend WithEvents PBViewTest As System.Windows.Forms.Button
    Friend WithEvents PBAddTest As System.Windows.Forms.Button
    Friend WithEvents _Frame_16 As System.Windows.Forms.GroupBox
    Friend WithEvents PBViewTestWorksheet As System.Windows.Forms.Button
    Friend WithEvents _Label_10 As System.Windows.Forms.Label
    Friend WithEvents _Label_8 As System.Windows.Forms.Label
    ''' <summary>
    ''' One ToolTip component serves many controls. Each control's hint text is registered on this
    ''' instance through SetToolTip rather than stored on the control itself.
    ''' </summary>
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents PBHelpResults As System.Windows.Forms.Button
    Friend WithEvents PBPrintTestReport As System.Windows.Forms.Button
    Friend WithEvents PBViewTestReport As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Button11 As System.Windows.Forms.Button
    Friend WithEvents Button12 As System.Windows.Forms.Button
    Friend WithEvents TextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Button13 As System.Windows.Forms.Button
    Friend WithEvents Button14 As System.Windows.Forms.Button
    Friend WithEvents Button15 As System.Windows.Forms.Button
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents Picture2 As System.Windows.Forms.PictureBox
    Friend WithEvents PBViewExercises As System.Windows.Forms.Button
    Friend WithEvents PBExpert As System.Windows.Forms.Button
    Friend WithEvents _Frame_8 As System.Windows.Forms.GroupBox
    Friend WithEvents RBAnatomical As System.Windows.Forms.RadioButton
    Friend WithEvents PBHelpProgram As System.Windows.Forms.Button
    Friend WithEvents PBVary As System.Windows.Forms.Button
    Friend WithEvents PBSelectWorkout As System.Windows.Forms.Button
    Friend WithEvents PBRemoveCoolDown As System.Windows.Forms.Button
    Friend WithEvents PBDownCoolDown As System.Windows.Forms.Button
    Friend WithEvents PBUpCoolDown As System.Windows.Forms.Button
    Friend WithEvents PBNext As System.Windows.Forms.Button
    Friend WithEvents _Label_9 As System.Windows.Forms.Label
    Friend WithEvents _Label_78 As System.Windows.Forms.Label
    Friend WithEvents _Label_79 As System.Windows.Forms.Label
    Friend WithEvents Label41 As System.Windows.Forms.Label
    ''' <summary>
    ''' A Leadtools RasterImageViewer is a display control for Leadtools raster images. It is a
    ''' different control type from the PictureBox fields such as PictureBox1 and Picture2, and it
    ''' does not share their Image property.
    ''' </summary>
    Friend WithEvents ImPic As Leadtools.WinForms.RasterImageViewer
    Friend WithEvents PBHelpSettings As System.Windows.Forms.Button
    Friend WithEvents PBSave As System.Windows.Forms.Button
    Friend WithEvents PBPyramid As System.Windows.Forms.Button
    Friend WithEvents PBViewExercise As System.Windows.Forms.Button
    Friend WithEvents _Label_17 As System.Windows.Forms.Label
    Friend WithEvents _Label_16 As System.Windows.Forms.Label
    Friend WithEvents _Label_47 As System.Windows.Forms.Label
    Friend WithEvents _Label_48 As System.Windows.Forms.Label
    ''' <summary>
    ''' An Infragistics UltraGrid. Its rows and columns come from whatever DataSource is bound to
    ''' it, and selected or active rows are read through the grid's row collections rather than a
    ''' single index.
    ''' </summary>
    Friend WithEvents GRExercises As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents PBRemoveExercise As System.Windows.Forms.Button
    Friend WithEvents PBSaveResults As System.Windows.Forms.Button
    Friend WithEvents _Frame_9 As System.Windows.Forms.GroupBox
    Friend WithEvents PBHelpExerResults As System.Windows.Forms.Button
    Friend WithEvents PBResultPyramid As System.Windows.Forms.Button
    Friend WithEvents PBViewExerciseResults As System.Windows.Forms.Button
    Friend WithEvents _Label_84 As System.Windows.Forms.Label
    Friend WithEvents _Label_27 As System.Windows.Forms.Label
    Friend WithEvents _Label_26 As System.Windows.Forms.Label
    Friend WithEvents _Label_25 As System.Windows.Forms.Label
    Friend WithEvents _Label_24 As System.Windows.Forms.Label
    Friend WithEvents _Label_23 As System.Windows.Forms.Label
    Friend WithEvents _Label_21 As System.Windows.Forms.Label
    Friend WithEvents _Label_18 As System.Windows.Forms.Label
    Friend WithEvents _Label_22 As System.Windows.Forms.Label
    Friend WithEvents _Label_19 As System.Windows.Forms.Label
    ''' <summary>
    ''' A NumericUpDown's Value is a Decimal that the control holds between its Minimum and Maximum.
    ''' Assigning a value outside that range throws, and code needing a whole count must convert it,
    ''' for example CInt(EnReps.Value).
    ''' </summary>
    Friend WithEvents EnReps As System.Windows.Forms.NumericUpDown
    ''' <summary>
    ''' Follows the same Decimal and range rules as EnReps. Each control keeps its own Minimum and
    ''' Maximum.
    ''' </summary>
    Friend WithEvents EnSets As System.Windows.Forms.NumericUpDown
    ''' <summary>
    ''' A second RasterImageViewer, separate from ImPic. Each viewer keeps its own Image, so loading
    ''' one does not change the other.
    ''' </summary>
    Friend WithEvents IMRExercise As Leadtools.WinForms.RasterImageViewer
    Friend WithEvents PBHelpForms As System.Windows.Forms.Button
    Friend WithEvents _Frame_10 As System.Windows.Forms.GroupBox
    Friend WithEvents PBViewForm As System.Windows.Forms.Button
    Friend WithEvents PBPrintForm As System.Windows.Forms.Button
    Friend WithEvents PBEmailForm As System.Windows.Forms.Button
    Friend WithEvents _Frame_11 As System.Windows.Forms.GroupBox
    Friend WithEvents PBEmailTopic As System.Windows.Forms.Button
    Friend WithEvents PBPrintTopic As System.Windows.Forms.Button
    Friend WithEvents PBViewTopic As System.Windows.Forms.Button
    Friend WithEvents _Label_28 As System.Windows.Forms.Label
    ''' <summary>
    ''' GRTopics and GRForms are independent UltraGrids. Selection in one does not affect the other
    ''' unless code links them.
    ''' </summary>
    Friend WithEvents GRTopics As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents GRForms As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents Label45 As System.Windows.Forms.Label
    ''' <summary>
    ''' A menu item whose Click event reaches a handler through a Handles clause on this WithEvents
    ''' field. Items on the same menu are separate fields with separate handlers.
    ''' </summary>
    Friend WithEvents ABContents As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ABHelpFAQ As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' A ToolStripSeparator only draws a divider between neighbouring menu items and raises no
    ''' command of its own.
    ''' </summary>
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ABHomePage As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ABSupportPage As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ABAbout As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ABAdminClients As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ABAlternatives As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ABAdminExercises As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ABReportGoals As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ABAdminInactive As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ABMealPlanList As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ABRecipeList As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ABReportsTests As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ABFormsTopics As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ABReportStaff As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ABNutDefaults As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ABMealPlans As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ABRecipes As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ABFoods As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ABForms1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ABTopics1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents WizardsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ABGoalWizard As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ABTestWizard As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ABExerciseWiz As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ABGoals As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ABTests As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ABExercises As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem7 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ABForms As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ABTopics As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ABLogin As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ABLogout As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem8 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ABBackup As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ABRestore As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem9 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ABSave As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem10 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ABExit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem11 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ABRegister As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ABRegisterMealPlans As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' A second Infragistics tab control, independent of TBPlanDays. Each tab control keeps its own
    ''' selected tab and its own set of page panels.
    ''' </summary>
    Friend WithEvents TBClient As Infragistics.Win.UltraWinTabControl.UltraTabControl
    Friend WithEvents UltraTabSharedControlsPage5 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabPageControl24 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    ''' <summary>
    ''' An UltraCalendarCombo is a drop-down calendar editor for choosing a date.
    ''' </summary>
    Friend WithEvents CmClientSince As Infragistics.Win.UltraWinSchedule.UltraCalendarCombo
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents LCustomerSince As System.Windows.Forms.Label
    Friend WithEvents PBClientPrint As System.Windows.Forms.Button
    Friend WithEvents PBClientView As System.Windows.Forms.Button
    Friend WithEvents PBClientHelp As System.Windows.Forms.Button
    Friend WithEvents GRClientEmail As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents GRClientPhone As Infragistics.Win.UltraWinGrid.UltraGrid
    ''' <summary>
    ''' Differs from CmClientSince only in the case of its prefix. Visual Basic identifiers are
    ''' case-insensitive, so references compile whichever casing is written, but no other field may
    ''' reuse this name with different casing.
    ''' </summary>
    Friend WithEvents CMClientDOB As Infragistics.Win.UltraWinSchedule.UltraCalendarCombo
    Friend WithEvents GRClientDoctors As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents EnClientCountry As System.Windows.Forms.TextBox
    Friend WithEvents Label72 As System.Windows.Forms.Label
    Friend WithEvents PBEditEmail As System.Windows.Forms.Button
    Friend WithEvents PBAddEmail As System.Windows.Forms.Button
    Friend WithEvents PBEditDoctor As System.Windows.Forms.Button
    Friend WithEvents PBEditPhone As System.Windows.Forms.Button
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents PBRemoveDoctor As System.Windows.Forms.Button
    Friend WithEvents PBAddDoctor As System.Windows.Forms.Button
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents PBRemoveEmail As System.Windows.Forms.Button
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents PBRemovePhone As System.Windows.Forms.Button
    Friend WithEvents PBAddPhone As System.Windows.Forms.Button
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents EnClientZip As System.Windows.Forms.TextBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents EnClientState As System.Windows.Forms.TextBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents EnClientCity As System.Windows.Forms.TextBox
    ''' <summary>
    ''' A ComboBox declared beside the EnClientHeight text box. Its selected item and the text box's
    ''' Text are separate values, and code must read both.
    ''' </summary>
    Friend WithEvents CmClientHeight As System.Windows.Forms.ComboBox
    Friend WithEvents CmClientGender As System.Windows.Forms.ComboBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    ''' <summary>
    ''' A TextBox's Text is always a String. Any numeric use needs parsing, and an empty or
    ''' non-numeric entry makes conversions such as CDbl throw.
    ''' </summary>
    Friend WithEvents EnClientHeight As System.Windows.Forms.TextBox
    Friend WithEvents EnClientPhone As System.Windows.Forms.TextBox
    Friend WithEvents EnClientContact As System.Windows.Forms.TextBox
    Friend WithEvents EnClientReferred As System.Windows.Forms.TextBox
    Friend WithEvents EnClientOccupation As System.Windows.Forms.TextBox
    Friend WithEvents EnClientAddress2 As System.Windows.Forms.TextBox
    Friend WithEvents EnClientAddress1 As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Like every TextBox here, this exposes a String. An identifier typed with spaces or leading
    ''' zeros stays exactly as entered unless code trims or converts it.
    ''' </summary>
    Friend WithEvents EnClientId As System.Windows.Forms.TextBox
    Friend WithEvents EnClientName As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents ABBasal As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' An Infragistics UltraTree whose nodes are UltraTreeNode objects, the same type held by
    ''' CurrentNode.
    ''' </summary>
    Friend WithEvents TRSelected As Infragistics.Win.UltraWinTree.UltraTree
    ''' <summary>
    ''' A SplitContainer holds two panels, Panel1 and Panel2, separated by a user-movable splitter.
    ''' Controls must be parented to one of the panels, not to the container directly.
    ''' </summary>
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents LClient As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    ''' <summary>
    ''' A CheckBox's Checked property is a plain Boolean unless ThreeState is turned on. In that
    ''' case CheckState can also be Indeterminate while Checked still reads True.
    ''' </summary>
    Friend WithEvents CBNoIdealWeight As System.Windows.Forms.CheckBox
    Friend WithEvents LAge As System.Windows.Forms.Label
    Friend WithEvents Label100 As System.Windows.Forms.Label
    Friend WithEvents LCategories As System.Windows.Forms.Label
    Friend WithEvents Label101 As System.Windows.Forms.Label
    Friend WithEvents ABManual As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem16 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ABFMGettingStarted As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ABNMGettingStarted As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem17 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TutorialsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ABTutGettingStarted As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ABTutClientInfo As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ABTutNutr As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ABTutMealPlans As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ABTutTests As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ABTutExercises As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ABTutReports As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ABTutLicensing As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ABTutAdmin As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ABTutOrdering As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ABTutAddMealPlan As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ABTutAddFood As System.Windows.Forms.ToolStripMenuItem

#Region "Constants"

    ''' <summary>
    ''' A public field with no property wrapper, so it defaults to False and any code holding the
    ''' form can set or clear it without raising any event. Readers see only its latest value.
    ''' </summary>
    Public Changed As Boolean
    ''' <summary>
    ''' A Boolean that starts as False when the form is created. It stays False until some member
    ''' assigns it.
    ''' </summary>
    Public NoClient As Boolean
    ''' <summary>
    ''' Nothing until assigned. Reading its members while it is Nothing throws a
    ''' NullReferenceException, so code must assign it before using it or check for Nothing first.
    ''' </summary>
    Public Client As CClient
    'For deleting records
    'Clients
    'Tests
    'Results
    'Topics and Forms
    'Reports
    'Nutrition
    'Meal Plans
    'Exercises

    'Test Classes
    'Variable to maintain same selections within group

    Private PlanHistory As CPlan
    ''' <summary>
    ''' Holds a CPlan just as PlanHistory does. The two are separate references, so they may point
    ''' to different objects or to the same one, depending on what is assigned to each.
    ''' </summary>
    Private Plan As CPlan

    'Variable to see if mouse is up or down
    'Exercise Program
    Private Pyramids As CPyramids
    ''' <summary>
    ''' Holds the node to work on from an UltraTree such as TRSelected. It keeps that reference
    ''' after the node is removed from its tree unless it is cleared.
    ''' </summary>
    Private CurrentNode As UltraTreeNode
    ''' <summary>
    ''' ContextMenu is the older Windows Forms menu class, distinct from the ToolStripMenuItem-based
    ''' menus above. It appears only when shown with Show or attached through a control's
    ''' ContextMenu property.
    ''' </summary>
    Private ABMenu As ContextMenu

    'Physio Age
    ''' <summary>
    ''' Date is a value type, so after ReDim every unfilled slot holds Date.MinValue (midnight, 1
    ''' January 0001), never Nothing. Test for that value to find an empty slot.
    ''' </summary>
    Private TestDates() As Date

#End Region

End Class
