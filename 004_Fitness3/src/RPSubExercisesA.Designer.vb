<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class RPSubExercisesA
    Inherits DataDynamics.ActiveReports.ActiveReport

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
        End If
        MyBase.Dispose(disposing)
    End Sub

    'NOTE: The following procedure is required by the ActiveReports Designer
    'It can be modified using the ActiveReports Designer.
    'Do not modify it using the code editor.
    Private WithEvents Detail1 As DataDynamics.ActiveReports.Detail
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Detail1 = New DataDynamics.ActiveReports.Detail
        Me.EnDescription = New DataDynamics.ActiveReports.TextBox
        CType(Me.EnDescription, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'Detail1
        '
        Me.Detail1.ColumnSpacing = 0!
        Me.Detail1.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.EnDescription})
        Me.Detail1.Height = 0.188!
        Me.Detail1.Name = "Detail1"
        '
        'EnDescription
        '
        Me.EnDescription.Height = 0.188!
        Me.EnDescription.Left = 0!
        Me.EnDescription.Name = "EnDescription"
        Me.EnDescription.Style = "font-size: 9.75pt"
        Me.EnDescription.Text = "Exercise"
        Me.EnDescription.Top = 0!
        Me.EnDescription.Width = 6.833!
        '
        'RPSubExercisesA
        '
        Me.MasterReport = False
        Me.PageSettings.PaperHeight = 11.0!
        Me.PageSettings.PaperWidth = 8.5!
        Me.PrintWidth = 6.833!
        Me.Sections.Add(Me.Detail1)
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: Arial; font-style: normal; text-decoration: none; font-weight: norma" & _
                    "l; font-size: 10pt; color: Black", "Normal"))
        CType(Me.EnDescription, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
    Private WithEvents EnDescription As DataDynamics.ActiveReports.TextBox
End Class
