' Declares the controls of a Windows Forms dialog: labels, text boxes, three buttons, a LEADTOOLS
' raster image viewer, group boxes holding checkboxes, two combo boxes and a numeric up-down. The
' constructor builds them by calling InitializeComponent, and Dispose releases the component
' container before the base form cleans up. Two public fields and a private flag hold state for
' the rest of the partial class.
Option Strict Off
Option Explicit On
Imports Leadtools
Imports Leadtools.WinForms
Imports VB = Microsoft.VisualBasic
Partial Friend Class FmEditExercise
	Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Container for designer components; it stays Nothing when none were added, which Dispose
    ''' checks for.
    ''' </summary>
    Private components As System.ComponentModel.IContainer
    Public WithEvents Label1 As System.Windows.Forms.Label
    Public WithEvents Label4 As System.Windows.Forms.Label
    Public WithEvents EnCName As System.Windows.Forms.TextBox
    Public WithEvents PBOk As System.Windows.Forms.Button
    Public WithEvents PBHelp As System.Windows.Forms.Button
    Public WithEvents PBCancel As System.Windows.Forms.Button
    Public WithEvents EnName As System.Windows.Forms.TextBox
    Public WithEvents LExerciseNumber As System.Windows.Forms.Label
    Friend WithEvents ImPic As Leadtools.WinForms.RasterImageViewer
    Public WithEvents FCriteria As System.Windows.Forms.GroupBox
    Public WithEvents GExerciseType As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' The eight _CBType_ checkboxes are numbered 0 to 7 with no gaps, so code can address them by
    ''' suffix.
    ''' </summary>
    Public WithEvents _CBType_3 As System.Windows.Forms.CheckBox
    Public WithEvents _CBType_6 As System.Windows.Forms.CheckBox
    Public WithEvents _CBType_0 As System.Windows.Forms.CheckBox
    Public WithEvents _CBType_1 As System.Windows.Forms.CheckBox
    Public WithEvents _CBType_2 As System.Windows.Forms.CheckBox
    Public WithEvents _CBType_4 As System.Windows.Forms.CheckBox
    Public WithEvents _CBType_5 As System.Windows.Forms.CheckBox
    Public WithEvents _CBType_7 As System.Windows.Forms.CheckBox
    Public WithEvents GBodyArea As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' The twenty-four _CBCrit_ checkboxes are numbered 0 to 23 with no gaps; suffixes 0 to 8 are
    ''' declared next to GBodyArea and 9 to 23 next to GRapid.
    ''' </summary>
    Public WithEvents _CBCrit_5 As System.Windows.Forms.CheckBox
    Public WithEvents _CBCrit_4 As System.Windows.Forms.CheckBox
    Public WithEvents _CBCrit_3 As System.Windows.Forms.CheckBox
    Public WithEvents _CBCrit_2 As System.Windows.Forms.CheckBox
    Public WithEvents _CBCrit_0 As System.Windows.Forms.CheckBox
    Public WithEvents _CBCrit_1 As System.Windows.Forms.CheckBox
    Public WithEvents _CBCrit_7 As System.Windows.Forms.CheckBox
    Public WithEvents _CBCrit_6 As System.Windows.Forms.CheckBox
    Public WithEvents _CBCrit_8 As System.Windows.Forms.CheckBox
    Public WithEvents GRapid As System.Windows.Forms.GroupBox
    Public WithEvents _CBCrit_23 As System.Windows.Forms.CheckBox
    Public WithEvents _CBCrit_22 As System.Windows.Forms.CheckBox
    Public WithEvents _CBCrit_21 As System.Windows.Forms.CheckBox
    Public WithEvents _CBCrit_20 As System.Windows.Forms.CheckBox
    Public WithEvents _CBCrit_19 As System.Windows.Forms.CheckBox
    Public WithEvents _CBCrit_18 As System.Windows.Forms.CheckBox
    Public WithEvents _CBCrit_17 As System.Windows.Forms.CheckBox
    Public WithEvents _CBCrit_16 As System.Windows.Forms.CheckBox
    Public WithEvents _CBCrit_15 As System.Windows.Forms.CheckBox
    Public WithEvents _CBCrit_14 As System.Windows.Forms.CheckBox
    Public WithEvents _CBCrit_13 As System.Windows.Forms.CheckBox
    Public WithEvents _CBCrit_12 As System.Windows.Forms.CheckBox
    Public WithEvents _CBCrit_11 As System.Windows.Forms.CheckBox
    Public WithEvents _CBCrit_10 As System.Windows.Forms.CheckBox
    Public WithEvents _CBCrit_9 As System.Windows.Forms.CheckBox
    Public WithEvents CmTimes As System.Windows.Forms.ComboBox
    Public WithEvents CmRepetitions As System.Windows.Forms.ComboBox
    ''' <summary>
    ''' Unlike most controls here, this one and the viewer are Friend, so they are visible only
    ''' inside the assembly.
    ''' </summary>
    Friend WithEvents EnRepetitions As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label2 As System.Windows.Forms.Label

	''' <summary>
	''' Both fields start at zero or empty and are Public, so other code can read and set them.
	''' </summary>
	Public ExerciseCounter As Short = 0
	Public ExerciseCode As String = ""
	''' <summary>
	''' Dim in a class is Private; the flag starts as False.
	''' </summary>
	Dim Changed As Boolean

    Public Sub New()
        MyBase.New()


        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' disposing is False when called from the finalizer, and managed components are then left
        ' alone.
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        ' Runs in both cases so the form's own handle and resources are always released.
        MyBase.Dispose(disposing)
    End Sub
End Class
