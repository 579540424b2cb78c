<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class RPSubMeal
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
    Private WithEvents ReportHeader1 As DataDynamics.ActiveReports.ReportHeader
    Private WithEvents Detail1 As DataDynamics.ActiveReports.Detail
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.ReportHeader1 = New DataDynamics.ActiveReports.ReportHeader
        Me.LIngredients = New DataDynamics.ActiveReports.Label
        Me.Detail1 = New DataDynamics.ActiveReports.Detail
        Me.EnAmount = New DataDynamics.ActiveReports.TextBox
        Me.EnUnits = New DataDynamics.ActiveReports.TextBox
        Me.EnName = New DataDynamics.ActiveReports.TextBox
        CType(Me.LIngredients, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EnAmount, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EnUnits, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EnName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'ReportHeader1
        '
        Me.ReportHeader1.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.LIngredients})
        Me.ReportHeader1.Height = 0.22!
        Me.ReportHeader1.Name = "ReportHeader1"
        '
        'LIngredients
        '
        Me.LIngredients.Height = 0.2!
        Me.LIngredients.HyperLink = Nothing
        Me.LIngredients.Left = 0!
        Me.LIngredients.Name = "LIngredients"
        Me.LIngredients.Style = "font-size: 9.75pt; font-weight: bold"
        Me.LIngredients.Text = "Ingredients:"
        Me.LIngredients.Top = 0!
        Me.LIngredients.Width = 2.0!
        '
        'Detail1
        '
        Me.Detail1.ColumnSpacing = 0!
        Me.Detail1.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.EnAmount, Me.EnUnits, Me.EnName})
        Me.Detail1.Height = 0.2!
        Me.Detail1.Name = "Detail1"
        '
        'EnAmount
        '
        Me.EnAmount.Height = 0.2!
        Me.EnAmount.Left = 0.1!
        Me.EnAmount.Name = "EnAmount"
        Me.EnAmount.Style = "text-align: right"
        Me.EnAmount.Text = "1"
        Me.EnAmount.Top = 0!
        Me.EnAmount.Width = 0.8!
        '
        'EnUnits
        '
        Me.EnUnits.Height = 0.2!
        Me.EnUnits.Left = 1.0!
        Me.EnUnits.Name = "EnUnits"
        Me.EnUnits.Text = "cup"
        Me.EnUnits.Top = 0!
        Me.EnUnits.Width = 1.75!
        '
        'EnName
        '
        Me.EnName.Height = 0.2!
        Me.EnName.Left = 2.8!
        Me.EnName.Name = "EnName"
        Me.EnName.Text = "Food"
        Me.EnName.Top = 0!
        Me.EnName.Width = 5.2!
        '
        'RPSubMeal
        '
        Me.MasterReport = False
        Me.PageSettings.PaperHeight = 11.0!
        Me.PageSettings.PaperWidth = 8.5!
        Me.PrintWidth = 8.0!
        Me.Sections.Add(Me.ReportHeader1)
        Me.Sections.Add(Me.Detail1)
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: Arial; font-style: normal; text-decoration: none; font-weight: norma" & _
                    "l; font-size: 10pt; color: Black", "Normal"))
        CType(Me.LIngredients, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EnAmount, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EnUnits, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EnName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
    Private WithEvents LIngredients As DataDynamics.ActiveReports.Label
    Private WithEvents EnAmount As DataDynamics.ActiveReports.TextBox
    Private WithEvents EnUnits As DataDynamics.ActiveReports.TextBox
    Private WithEvents EnName As DataDynamics.ActiveReports.TextBox
End Class
