<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class RPSubMeal
    Inherits DataDynamics.ActiveReports.ActiveReport

    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private WithEvents Detail1 As DataDynamics.ActiveReports.Detail

    'NOTE: The following procedure is required by the ActiveReports Designer
    'It can be modified using the ActiveReports Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Detail1 = New DataDynamics.ActiveReports.Detail()
        Me.EnAmount = New DataDynamics.ActiveReports.TextBox()
        Me.EnUnits = New DataDynamics.ActiveReports.TextBox()
        Me.EnName = New DataDynamics.ActiveReports.TextBox()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'Detail1
        '
        Me.Detail1.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.EnAmount, Me.EnUnits, Me.EnName})
        Me.Detail1.Height = 0.2!
        Me.Detail1.Name = "Detail1"
        Me.Detail1.ColumnSpacing = 0.0!
        '
        'EnAmount
        '
        Me.EnAmount.Height = 0.2!
        Me.EnAmount.Left = 0.0!
        Me.EnAmount.Name = "EnAmount"
        Me.EnAmount.Style = "text-align: right"
        Me.EnAmount.Top = 0.0!
        Me.EnAmount.Width = 0.8!
        '
        'EnUnits
        '
        Me.EnUnits.Height = 0.2!
        Me.EnUnits.Left = 0.9!
        Me.EnUnits.Name = "EnUnits"
        Me.EnUnits.Top = 0.0!
        Me.EnUnits.Width = 1.4!
        '
        'EnName
        '
        Me.EnName.Height = 0.2!
        Me.EnName.Left = 2.4!
        Me.EnName.Name = "EnName"
        Me.EnName.Top = 0.0!
        Me.EnName.Width = 5.0!
        '
        'RPSubMeal
        '
        Me.MasterReport = False
        Me.PageSettings.PaperHeight = 11.0!
        Me.PageSettings.PaperWidth = 8.5!
        Me.PrintWidth = 7.5!
        Me.Sections.Add(Me.Detail1)
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: Arial; font-style: normal; text-decoration: none; font-weight: normal; font-size: 10pt; color: Black", "Normal"))
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
    Private WithEvents EnAmount As DataDynamics.ActiveReports.TextBox
    Private WithEvents EnUnits As DataDynamics.ActiveReports.TextBox
    Private WithEvents EnName As DataDynamics.ActiveReports.TextBox
End Class
