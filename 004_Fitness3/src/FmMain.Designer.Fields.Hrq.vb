Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win.UltraWinTree
Imports System.Windows.Forms
Imports Infragistics.Win.UltraWinTabControl
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinSchedule
Imports Infragistics.Win.Misc
Imports Infragistics.Win.UltraWinChart
Partial Class FmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Declares the form's controls for one block of numbered items: panels, paired radio buttons,
    ''' labels and a group box, with each kind reusing the same numeric suffixes. Because these are
    ''' WithEvents fields, any procedure whose Handles clause names one of them is attached to
    ''' whatever control the field currently holds. Assigning a different control detaches the
    ''' handler from the old one and attaches it to the new one. The fields stay Nothing until the
    ''' form's initialization code creates and assigns the controls, so handlers and callers must
    ''' not use them before that.
    ''' </summary>
    Public WithEvents RBNHRQ7 As System.Windows.Forms.RadioButton
    Public WithEvents RBYHRQ7 As System.Windows.Forms.RadioButton
    ''' <summary>
    ''' Each numbered panel is followed by two radio buttons with the same number. Windows Forms
    ''' makes radio buttons mutually exclusive only among children of the same parent. Which
    ''' container each pair is added to therefore decides whether each number keeps its own
    ''' independent choice.
    ''' </summary>
    Public WithEvents _FHRQ_8 As System.Windows.Forms.Panel
    Public WithEvents RBNHRQ8 As System.Windows.Forms.RadioButton
    Public WithEvents RBYHRQ8 As System.Windows.Forms.RadioButton
    Public WithEvents _FHRQ_9 As System.Windows.Forms.Panel
    Public WithEvents RBNHRQ9 As System.Windows.Forms.RadioButton
    Public WithEvents RBYHRQ9 As System.Windows.Forms.RadioButton
    ''' <summary>
    ''' The labels reuse the numeric suffixes of the radio pairs. Keeping a label, a panel and a
    ''' button pair on one number is the only link between them visible here, so renaming one
    ''' control breaks that correspondence.
    ''' </summary>
    Public WithEvents LHRQ0 As System.Windows.Forms.Label
    Public WithEvents LHRQ1 As System.Windows.Forms.Label
    Public WithEvents LHRQ2 As System.Windows.Forms.Label
    Public WithEvents LHRQ3 As System.Windows.Forms.Label
    Public WithEvents LHRQ4 As System.Windows.Forms.Label
    Public WithEvents LHRQ5 As System.Windows.Forms.Label
    Public WithEvents LHRQ6 As System.Windows.Forms.Label
    Public WithEvents LHRQ7 As System.Windows.Forms.Label
    Public WithEvents LHRQ8 As System.Windows.Forms.Label
    Public WithEvents LHRQ9 As System.Windows.Forms.Label
    ''' <summary>
    ''' GHRQ3 is a container control. Which of the following panels it actually holds is decided
    ''' where controls are added, not by the order of these declarations.
    ''' </summary>
    Public WithEvents GHRQ3 As System.Windows.Forms.GroupBox
    Public WithEvents _FHRQ_18 As System.Windows.Forms.Panel
    Public WithEvents RBNHRQ18 As System.Windows.Forms.RadioButton
    Public WithEvents RBYHRQ18 As System.Windows.Forms.RadioButton
    Public WithEvents _FHRQ_19 As System.Windows.Forms.Panel
    Public WithEvents RBNHRQ19 As System.Windows.Forms.RadioButton
    Public WithEvents RBYHRQ19 As System.Windows.Forms.RadioButton
    Public WithEvents _FHRQ_20 As System.Windows.Forms.Panel
    Public WithEvents RBNHRQ20 As System.Windows.Forms.RadioButton
    Public WithEvents RBYHRQ20 As System.Windows.Forms.RadioButton
    Public WithEvents _FHRQ_21 As System.Windows.Forms.Panel
    Public WithEvents RBNHRQ21 As System.Windows.Forms.RadioButton
    Public WithEvents RBYHRQ21 As System.Windows.Forms.RadioButton
    Public WithEvents _FHRQ_22 As System.Windows.Forms.Panel
    Public WithEvents RBNHRQ22 As System.Windows.Forms.RadioButton
    Public WithEvents RBYHRQ22 As System.Windows.Forms.RadioButton
    Public WithEvents _FHRQ_23 As System.Windows.Forms.Panel
    Public WithEvents RBNHRQ23 As System.Windows.Forms.RadioButton
    Public WithEvents RBYHRQ23 As System.Windows.Forms.RadioButton
    Public WithEvents _FHRQ_24 As System.Windows.Forms.Panel
    Public WithEvents RBNHRQ24 As System.Windows.Forms.RadioButton
    Public WithEvents RBYHRQ24 As System.Windows.Forms.RadioButton
    Public WithEvents _FHRQ_25 As System.Windows.Forms.Panel
    Public WithEvents RBNHRQ25 As System.Windows.Forms.RadioButton
    Public WithEvents RBYHRQ25 As System.Windows.Forms.RadioButton
    Public WithEvents _FHRQ_26 As System.Windows.Forms.Panel
    Public WithEvents RBNHRQ26 As System.Windows.Forms.RadioButton
    Public WithEvents RBYHRQ26 As System.Windows.Forms.RadioButton
    Public WithEvents _FHRQ_27 As System.Windows.Forms.Panel
    Public WithEvents RBNHRQ27 As System.Windows.Forms.RadioButton
    Public WithEvents RBYHRQ27 As System.Windows.Forms.RadioButton
    Public WithEvents LHRQ18 As System.Windows.Forms.Label
    Public WithEvents LHRQ19 As System.Windows.Forms.Label
    Public WithEvents LHRQ20 As System.Windows.Forms.Label
    Public WithEvents LHRQ21 As System.Windows.Forms.Label
    ''' <summary>
    ''' Declaration order, such as LHRQ26 coming before LHRQ23 and LHRQ22 coming after LHRQ25, has
    ''' no effect on layout, tab order or event wiring.
    ''' </summary>
    Public WithEvents LHRQ26 As System.Windows.Forms.Label
    Public WithEvents LHRQ23 As System.Windows.Forms.Label
    Public WithEvents LHRQ24 As System.Windows.Forms.Label
    Public WithEvents LHRQ25 As System.Windows.Forms.Label
    Public WithEvents LHRQ22 As System.Windows.Forms.Label
    Public WithEvents LHRQ27 As System.Windows.Forms.Label
End Class
