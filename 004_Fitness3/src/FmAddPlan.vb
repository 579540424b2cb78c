' Holds the state and designer controls of a Windows form for composing a plan. Public fields let
' code outside the form set or read a plan id, plan code and client id. Private recordsets hold
' lists of foods, dishes and categories, and paired slots keep a copied or menu-selected food and
' meal plus a meal-time code. Dispose releases the designer's component container before the base
' form cleans up.
Partial Friend Class FmAddPlan
    Inherits System.Windows.Forms.Form

    Public PlanId As Short = 0
    Public PlanCode As String = ""
    Public ClientId As Long = 0

    Private Changed As Boolean

    ''' <summary>
    ''' Field initializers run inside New before InitializeComponent, so these recordsets exist
    ''' before any control is created.
    ''' </summary>
    Private DsFoods As CADORecordset = New CADORecordset ' Lista de Alimentos
    Private DsDishes As CADORecordset = New CADORecordset ' Lista de Pratos

    Private DsCategories As CADORecordset = New CADORecordset ' Lista de Categorias

    Private Plan As CPlan
    Private CopyFood As CFood = Nothing
    Private MenuFood As CFood = Nothing
    Private CopyMeal As CMeal = Nothing
    Private MenuMeal As CMeal = Nothing
    Private CopyMealTimeCode As String = ""
    ''' <summary>
    ''' Dim at class level declares a Private field, like those above.
    ''' </summary>
    Dim CopyFlag As Boolean = False

    ''' <summary>
    ''' InitializeComponent creates and lays out the controls declared below, so nothing may touch
    ''' them before this call.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Managed components are released only when disposing is True, not from the finalizer
        ' path, while the base Dispose runs in both cases.
        If disposing Then
            ' The container stays Nothing when the designer added no component that needs it.
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    Friend WithEvents ABAlternatives As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem4 As System.Windows.Forms.ToolStripSeparator

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets Handles clauses bind event handlers to these controls, and Public ones are
    ''' reachable from other forms.
    ''' </summary>
    Public WithEvents PBRandomize As System.Windows.Forms.Button
    Public WithEvents PBCopyDay As System.Windows.Forms.Button
    Public WithEvents LDatabase As System.Windows.Forms.Label
    Friend WithEvents CmDatabase As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Public WithEvents LCategory As System.Windows.Forms.Label
    Friend WithEvents CmCategory As System.Windows.Forms.ComboBox
    Friend WithEvents ABMoveUp As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ABMoveDown As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents EnDate As Infragistics.Win.UltraWinSchedule.UltraCalendarCombo
    Public WithEvents LId As System.Windows.Forms.Label
    Public WithEvents LBDishes As System.Windows.Forms.ListBox
    Public WithEvents CMSearch As System.Windows.Forms.ComboBox
    Public WithEvents PBPrint As System.Windows.Forms.Button
    Public WithEvents PBView As System.Windows.Forms.Button
    Public WithEvents PBSave As System.Windows.Forms.Button
    Public WithEvents LWarning As System.Windows.Forms.Label
    Public WithEvents Label1 As System.Windows.Forms.Label
    Public WithEvents PBOk As System.Windows.Forms.Button
    Public WithEvents PBRemoveDay As System.Windows.Forms.Button
    Public WithEvents PBAddDay As System.Windows.Forms.Button
    Public WithEvents PBCancel As System.Windows.Forms.Button
    Public WithEvents PBHelp As System.Windows.Forms.Button
    Public WithEvents GEdit As System.Windows.Forms.GroupBox
    Public WithEvents PBAdd As System.Windows.Forms.Button
    Public WithEvents PBEdit As System.Windows.Forms.Button
    Public WithEvents PBDelete As System.Windows.Forms.Button
    Public WithEvents LBFoods As System.Windows.Forms.ListBox
    Public WithEvents PBExplanation As System.Windows.Forms.Button
    Public WithEvents RBFood As System.Windows.Forms.RadioButton
End Class
