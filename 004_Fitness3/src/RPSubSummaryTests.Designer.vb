<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class RPSubSummaryTests
    Inherits DataDynamics.ActiveReports.ActiveReport

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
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
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(RPSubSummaryTests))
        Me.Detail1 = New DataDynamics.ActiveReports.Detail
        Me.Label1 = New DataDynamics.ActiveReports.Label
        Me.EnTest = New DataDynamics.ActiveReports.TextBox
        Me.EnStatus = New DataDynamics.ActiveReports.TextBox
        CType(Me.Label1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EnTest, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EnStatus, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'Detail1
        '
        Me.Detail1.ColumnSpacing = 0.0!
        Me.Detail1.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.Label1, Me.EnTest, Me.EnStatus})
        Me.Detail1.Height = 0.5833333!
        Me.Detail1.Name = "Detail1"
        '
        'Label1
        '
        Me.Label1.Height = 0.263!
        Me.Label1.HyperLink = Nothing
        Me.Label1.Left = 0.0!
        Me.Label1.Name = "Label1"
        Me.Label1.Style = "color: Blue; font-size: 12pt; font-weight: bold"
        Me.Label1.Text = "Test Name:"
        Me.Label1.Top = 0.0!
        Me.Label1.Width = 0.9480001!
        '
        'EnTest
        '
        Me.EnTest.Height = 0.263!
        Me.EnTest.Left = 1.0!
        Me.EnTest.Name = "EnTest"
        Me.EnTest.Style = "font-size: 12pt"
        Me.EnTest.Text = "TextBox1"
        Me.EnTest.Top = 0.0!
        Me.EnTest.Width = 6.6!
        '
        'EnStatus
        '
        Me.EnStatus.Height = 0.263!
        Me.EnStatus.Left = 0.0!
        Me.EnStatus.Name = "EnStatus"
        Me.EnStatus.Style = "font-size: 12pt"
        Me.EnStatus.Text = "TextBox1"
        Me.EnStatus.Top = 0.315!
        Me.EnStatus.Width = 7.6!
        '
        'RPSubSummaryTests
        '
        Me.MasterReport = False
        Me.PageSettings.PaperHeight = 11.0!
        Me.PageSettings.PaperWidth = 8.5!
        Me.PrintWidth = 7.6!
        Me.Sections.Add(Me.Detail1)
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: Arial; font-style: normal; text-decoration: none; font-weight: norm" & _
                    "al; font-size: 10pt; color: Black; ddo-char-set: 204", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 16pt; font-weight: bold", "Heading1", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: Times New Roman; font-size: 14pt; font-weight: bold; font-style: italic", _
                    "Heading2", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 13pt; font-weight: bold", "Heading3", "Normal"))
        CType(Me.Label1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EnTest, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EnStatus, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
    Private WithEvents Label1 As DataDynamics.ActiveReports.Label
    Private WithEvents EnTest As DataDynamics.ActiveReports.TextBox
    Private WithEvents EnStatus As DataDynamics.ActiveReports.TextBox
End Class
