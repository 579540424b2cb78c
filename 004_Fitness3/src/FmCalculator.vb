' Declares the controls and state of a Windows Forms calculator dialog: numbered entry text boxes,
' unit combo boxes and caption labels, two radio buttons, an answer label, a description box and
' three buttons (PBCalculate, PBCalcExit and PBCancel). Alongside the controls it keeps two
' formula strings, the unit and list codes for the answer, a placeholder text constant, and the
' public fields CalcId, Answer and Test that other code can read or set. The WithEvents
' declarations let Handles clauses bind to these controls' events.
Imports VB = Microsoft.VisualBasic


Imports SharedComms.CGlobals
Imports Shared3

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Friend Class FmCalculator
    Inherits System.Windows.Forms.Form

    Public WithEvents Label1 As System.Windows.Forms.Label
    Public WithEvents EnNotes As System.Windows.Forms.TextBox
    ''' <summary>
    ''' GCalc is an Infragistics UltraPanel rather than a standard Windows Forms container, so this
    ''' form needs the Infragistics Misc assembly to build and run.
    ''' </summary>
    Friend WithEvents GCalc As Infragistics.Win.Misc.UltraPanel
    ''' <summary>
    ''' Entry controls share one numbering scheme in which EnFieldN, CmUnitsN and LFieldN belong to
    ''' index N. Indices 0 to 7 and 10 to 18 have all three controls. Index 19 has only a text box,
    ''' and 8 and 9 have only labels, which are declared last. Any code that walks the indices by
    ''' number must allow for these gaps.
    ''' </summary>
    Public WithEvents EnField7 As System.Windows.Forms.TextBox
    Public WithEvents EnField6 As System.Windows.Forms.TextBox
    Public WithEvents CmUnits6 As System.Windows.Forms.ComboBox
    Public WithEvents CmUnits7 As System.Windows.Forms.ComboBox
    Public WithEvents LField6 As System.Windows.Forms.Label
    Public WithEvents EnField3 As System.Windows.Forms.TextBox
    Public WithEvents LField7 As System.Windows.Forms.Label
    Public WithEvents EnField4 As System.Windows.Forms.TextBox
    Public WithEvents EnField5 As System.Windows.Forms.TextBox
    Public WithEvents EnField0 As System.Windows.Forms.TextBox
    Public WithEvents CmUnits0 As System.Windows.Forms.ComboBox
    Public WithEvents EnField1 As System.Windows.Forms.TextBox
    Public WithEvents CmUnits1 As System.Windows.Forms.ComboBox
    Public WithEvents CmUnits3 As System.Windows.Forms.ComboBox
    Public WithEvents CmUnits4 As System.Windows.Forms.ComboBox
    Public WithEvents CmUnits5 As System.Windows.Forms.ComboBox
    Public WithEvents EnField2 As System.Windows.Forms.TextBox
    Public WithEvents CmUnits2 As System.Windows.Forms.ComboBox
    Public WithEvents LField0 As System.Windows.Forms.Label
    Public WithEvents LField1 As System.Windows.Forms.Label
    Public WithEvents LField2 As System.Windows.Forms.Label
    Public WithEvents LField3 As System.Windows.Forms.Label
    Public WithEvents LField5 As System.Windows.Forms.Label
    Public WithEvents LField4 As System.Windows.Forms.Label
    Public WithEvents EnField16 As System.Windows.Forms.TextBox
    Public WithEvents EnField15 As System.Windows.Forms.TextBox
    Public WithEvents CmUnits15 As System.Windows.Forms.ComboBox
    Public WithEvents EnField18 As System.Windows.Forms.TextBox
    Public WithEvents CmUnits18 As System.Windows.Forms.ComboBox
    Public WithEvents CmUnits16 As System.Windows.Forms.ComboBox
    Public WithEvents EnField17 As System.Windows.Forms.TextBox
    Public WithEvents CmUnits17 As System.Windows.Forms.ComboBox
    Public WithEvents LField15 As System.Windows.Forms.Label
    Public WithEvents EnField12 As System.Windows.Forms.TextBox
    Public WithEvents LField16 As System.Windows.Forms.Label
    Public WithEvents EnField13 As System.Windows.Forms.TextBox
    Public WithEvents LField18 As System.Windows.Forms.Label
    Public WithEvents EnField14 As System.Windows.Forms.TextBox
    Public WithEvents EnField10 As System.Windows.Forms.TextBox
    Public WithEvents LField17 As System.Windows.Forms.Label
    Public WithEvents CmUnits10 As System.Windows.Forms.ComboBox
    Public WithEvents CmUnits12 As System.Windows.Forms.ComboBox
    Public WithEvents CmUnits13 As System.Windows.Forms.ComboBox
    Public WithEvents CmUnits14 As System.Windows.Forms.ComboBox
    Public WithEvents EnField11 As System.Windows.Forms.TextBox
    Public WithEvents CmUnits11 As System.Windows.Forms.ComboBox
    Public WithEvents LField10 As System.Windows.Forms.Label
    Public WithEvents LField11 As System.Windows.Forms.Label
    Public WithEvents LField12 As System.Windows.Forms.Label
    Public WithEvents LField14 As System.Windows.Forms.Label
    Public WithEvents LField13 As System.Windows.Forms.Label
    Public WithEvents EnField19 As System.Windows.Forms.TextBox
    ''' <summary>
    ''' The description is a RichTextBox, unlike the plain TextBox entry fields and the notes box.
    ''' </summary>
    Friend WithEvents EnDescription As System.Windows.Forms.RichTextBox
    Private components As System.ComponentModel.IContainer
    Friend WithEvents Frame1 As System.Windows.Forms.GroupBox
    Friend WithEvents RBMale As System.Windows.Forms.RadioButton
    Friend WithEvents RBFemale As System.Windows.Forms.RadioButton
    Friend WithEvents LAnswer As System.Windows.Forms.Label
    Friend WithEvents PBCalculate As System.Windows.Forms.Button
    Friend WithEvents PBCalcExit As System.Windows.Forms.Button
    Friend WithEvents PBCancel As System.Windows.Forms.Button
    Friend WithEvents Frame2 As System.Windows.Forms.GroupBox
    Friend WithEvents LDescription As System.Windows.Forms.Label
    Friend WithEvents LField8 As System.Windows.Forms.Label
    Friend WithEvents LField9 As System.Windows.Forms.Label

    '-----------------------------------
    ' Private data
    '-----------------------------------
    Private MFormula As String
    ''' <summary>
    ''' Both formula strings are String fields that start as Nothing, so reading one before it is
    ''' assigned gives Nothing rather than an empty string.
    ''' </summary>
    Private FFormula As String

    ''' <summary>
    ''' Both codes start at 0 until they are assigned.
    ''' </summary>
    Private AnswerUnitCode As Integer           ' Value must be changed to proper unit code for answers
    Private AnswerListCode As Integer           ' Used if answer is a LIST_ITEM CEnum


    '-----------------------------------
    ' Constants
    '-----------------------------------
    Private Const UNANSWERED As String = "<None Selected>"


    '-----------------------------------
    ' Public interface functions
    '-----------------------------------
    Public CalcId As Short
    ''' <summary>
    ''' Answer starts at 0.0. This field alone cannot show whether a zero is a computed result or a
    ''' value that was never set.
    ''' </summary>
    Public Answer As Double

    ''' <summary>
    ''' Test starts as Nothing, so its members can be used only after a CTest has been assigned
    ''' here.
    ''' </summary>
    Public Test As CTest
End Class
