' Declares the designer-managed half of a settings form: its tab control and tab pages, numeric
' entry boxes, radio buttons, group boxes and labels, plus three Boolean flags. The constructor
' builds every control through InitializeComponent, and Dispose frees the components container
' before handing off to the base Form.
Imports System.Windows.Forms
Imports VB = Microsoft.VisualBasic
Partial Friend Class FmSet
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Every control is declared WithEvents so that handlers using Handles clauses attach
    ''' automatically. Public and Friend behave the same here, because the class itself is Friend.
    ''' </summary>
    Public WithEvents PBLogos As System.Windows.Forms.Button
    Friend WithEvents EnRepetitions As System.Windows.Forms.NumericUpDown
    Friend WithEvents EnSets As System.Windows.Forms.NumericUpDown
    Friend WithEvents EnRepPercent As System.Windows.Forms.NumericUpDown
    Friend WithEvents EnWeightPercent As System.Windows.Forms.NumericUpDown
    Friend WithEvents EnMonths As System.Windows.Forms.NumericUpDown
    Friend WithEvents TBSettings As Infragistics.Win.UltraWinTabControl.UltraTabControl
    Friend WithEvents UltraTabSharedControlsPage1 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabPageControl1 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl2 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl3 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Public WithEvents Frame2 As System.Windows.Forms.GroupBox
    Public WithEvents Frame4 As System.Windows.Forms.GroupBox
    Public WithEvents RBWConstant As System.Windows.Forms.RadioButton
    Public WithEvents RBWDecrease As System.Windows.Forms.RadioButton
    Public WithEvents RBWIncrease As System.Windows.Forms.RadioButton
    Public WithEvents Label8 As System.Windows.Forms.Label
    Public WithEvents Frame3 As System.Windows.Forms.GroupBox
    Public WithEvents RBRIncrease As System.Windows.Forms.RadioButton
    Public WithEvents RBRDecrease As System.Windows.Forms.RadioButton
    Public WithEvents RBRConstant As System.Windows.Forms.RadioButton
    Public WithEvents Label7 As System.Windows.Forms.Label
    Public WithEvents Label9 As System.Windows.Forms.Label
    Public WithEvents Label6 As System.Windows.Forms.Label
    Public WithEvents Frame1 As System.Windows.Forms.GroupBox
    Public WithEvents RBAnatomical As System.Windows.Forms.RadioButton
    Public WithEvents RBCommon As System.Windows.Forms.RadioButton
    Public WithEvents CBBubble As System.Windows.Forms.CheckBox
    Public WithEvents EnLeft As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Public so that other code in the assembly can read or set it. It starts False.
    ''' </summary>
    Public MailSet As Boolean = False
    ''' <summary>
    ''' A class-level Dim is Private and defaults to False.
    ''' </summary>
    Dim Changed As Boolean
    ''' <summary>
    ''' Unlike the other two flags, this one starts True.
    ''' </summary>
    Private LoadFlag As Boolean = True
    Friend WithEvents UltraTabPageControl5 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents Frame5 As System.Windows.Forms.GroupBox
    Friend WithEvents EnProtein As System.Windows.Forms.NumericUpDown
    Friend WithEvents EnCarbs As System.Windows.Forms.NumericUpDown
    Friend WithEvents EnFat As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents RBKatch As System.Windows.Forms.RadioButton
    Friend WithEvents RBMifflin As System.Windows.Forms.RadioButton
    Friend WithEvents RBBenedict As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents EnDecimals As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label31 As System.Windows.Forms.Label

    ''' <summary>
    ''' Constructing the form is the only place the controls get created. Until InitializeComponent
    ''' runs, every control field above is Nothing.
    ''' </summary>
    Public Sub New()

        ' The base Form must be constructed before InitializeComponent adds controls to it.
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal Disposing As Boolean)
        ' Disposing is True only on an explicit Dispose call, not during finalization. Only then
        ' is it valid to touch other managed objects such as the container.
        If Disposing Then
            ' The container may never have been created, so it is checked for Nothing first.
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        ' This runs on both paths, so the base Form always releases its own resources and child
        ' controls.
        MyBase.Dispose(Disposing)
    End Sub

End Class
