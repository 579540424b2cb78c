Partial Class FmEditExercise
    Inherits System.Windows.Forms.Form

    Friend WithEvents EnSets As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents EnRate2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents EnRate1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents EnHold As System.Windows.Forms.NumericUpDown
    Friend WithEvents EnRest As System.Windows.Forms.NumericUpDown
    Public WithEvents CBRest As System.Windows.Forms.CheckBox
    Public WithEvents CBHold As System.Windows.Forms.CheckBox
    Public WithEvents CBUse As System.Windows.Forms.CheckBox
    Public WithEvents CBRate As System.Windows.Forms.CheckBox
    Public WithEvents CmRest As System.Windows.Forms.ComboBox
    Public WithEvents CmHold As System.Windows.Forms.ComboBox
    Public WithEvents CmWeight As System.Windows.Forms.ComboBox
    Public WithEvents CmRate As System.Windows.Forms.ComboBox
    Public WithEvents EnUse As System.Windows.Forms.TextBox
    Public WithEvents Label8 As System.Windows.Forms.Label
    Public WithEvents Label5 As System.Windows.Forms.Label
End Class
