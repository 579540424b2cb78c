<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class RPSubDay
    Inherits DataDynamics.ActiveReports.ActiveReport

    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private WithEvents ReportHeader1 As DataDynamics.ActiveReports.ReportHeader
    Private WithEvents Detail1 As DataDynamics.ActiveReports.Detail
    Private WithEvents ReportFooter1 As DataDynamics.ActiveReports.ReportFooter

    'NOTE: The following procedure is required by the ActiveReports Designer
    'It can be modified using the ActiveReports Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.ReportHeader1 = New DataDynamics.ActiveReports.ReportHeader()
        Me.LDay = New DataDynamics.ActiveReports.Label()
        Me.Detail1 = New DataDynamics.ActiveReports.Detail()
        Me.LMeal = New DataDynamics.ActiveReports.Label()
        Me.EnFoods = New DataDynamics.ActiveReports.TextBox()
        Me.ReportFooter1 = New DataDynamics.ActiveReports.ReportFooter()
        Me.LTotals = New DataDynamics.ActiveReports.Label()
        Me.LCCalories = New DataDynamics.ActiveReports.Label()
        Me.EnCalories = New DataDynamics.ActiveReports.TextBox()
        Me.LCFat = New DataDynamics.ActiveReports.Label()
        Me.EnFat = New DataDynamics.ActiveReports.TextBox()
        Me.LCCarbs = New DataDynamics.ActiveReports.Label()
        Me.EnCarbs = New DataDynamics.ActiveReports.TextBox()
        Me.LCProtein = New DataDynamics.ActiveReports.Label()
        Me.EnProtein = New DataDynamics.ActiveReports.TextBox()
        Me.LCSatFat = New DataDynamics.ActiveReports.Label()
        Me.EnSatFat = New DataDynamics.ActiveReports.TextBox()
        Me.LCCholesterol = New DataDynamics.ActiveReports.Label()
        Me.EnCholesterol = New DataDynamics.ActiveReports.TextBox()
        Me.LCFiber = New DataDynamics.ActiveReports.Label()
        Me.EnFiber = New DataDynamics.ActiveReports.TextBox()
        Me.LCSodium = New DataDynamics.ActiveReports.Label()
        Me.EnSodium = New DataDynamics.ActiveReports.TextBox()
        Me.LineTotal = New DataDynamics.ActiveReports.Line()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'ReportHeader1
        '
        Me.ReportHeader1.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.LDay})
        Me.ReportHeader1.Height = 0.3!
        Me.ReportHeader1.Name = "ReportHeader1"
        '
        'LDay
        '
        Me.LDay.Height = 0.22!
        Me.LDay.Left = 0.0!
        Me.LDay.Name = "LDay"
        Me.LDay.Style = "font-size: 12pt; font-weight: bold"
        Me.LDay.Text = ""
        Me.LDay.Top = 0.05!
        Me.LDay.Width = 4.0!
        '
        'Detail1
        '
        Me.Detail1.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.LMeal, Me.EnFoods})
        Me.Detail1.Height = 0.22!
        Me.Detail1.Name = "Detail1"
        Me.Detail1.ColumnSpacing = 0.0!
        '
        'LMeal
        '
        Me.LMeal.Height = 0.2!
        Me.LMeal.Left = 0.0!
        Me.LMeal.Name = "LMeal"
        Me.LMeal.Style = "font-size: 9.75pt; font-weight: bold"
        Me.LMeal.Text = ""
        Me.LMeal.Top = 0.0!
        Me.LMeal.Width = 1.3!
        '
        'EnFoods
        '
        Me.EnFoods.Height = 0.2!
        Me.EnFoods.Left = 1.35!
        Me.EnFoods.Name = "EnFoods"
        Me.EnFoods.Top = 0.0!
        Me.EnFoods.Width = 6.6!
        '
        'ReportFooter1
        '
        Me.ReportFooter1.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.LTotals, Me.LCCalories, Me.EnCalories, Me.LCFat, Me.EnFat, Me.LCCarbs, Me.EnCarbs, Me.LCProtein, Me.EnProtein, Me.LCSatFat, Me.EnSatFat, Me.LCCholesterol, Me.EnCholesterol, Me.LCFiber, Me.EnFiber, Me.LCSodium, Me.EnSodium, Me.LineTotal})
        Me.ReportFooter1.Height = 0.9!
        Me.ReportFooter1.Name = "ReportFooter1"
        '
        'LTotals
        '
        Me.LTotals.Height = 0.2!
        Me.LTotals.Left = 0.0!
        Me.LTotals.Name = "LTotals"
        Me.LTotals.Style = "font-size: 9.75pt; font-weight: bold"
        Me.LTotals.Text = "Day Totals:"
        Me.LTotals.Top = 0.05!
        Me.LTotals.Width = 1.3!
        '
        'LCCalories
        '
        Me.LCCalories.Height = 0.2!
        Me.LCCalories.Left = 1.35!
        Me.LCCalories.Name = "LCCalories"
        Me.LCCalories.Style = "font-size: 9pt; text-align: right"
        Me.LCCalories.Text = "Calories:"
        Me.LCCalories.Top = 0.05!
        Me.LCCalories.Width = 1.3!
        '
        'EnCalories
        '
        Me.EnCalories.Height = 0.2!
        Me.EnCalories.Left = 2.7!
        Me.EnCalories.Name = "EnCalories"
        Me.EnCalories.Top = 0.05!
        Me.EnCalories.Width = 1.9!
        '
        'LCFat
        '
        Me.LCFat.Height = 0.2!
        Me.LCFat.Left = 4.65!
        Me.LCFat.Name = "LCFat"
        Me.LCFat.Style = "font-size: 9pt; text-align: right"
        Me.LCFat.Text = "Fat:"
        Me.LCFat.Top = 0.05!
        Me.LCFat.Width = 1.3!
        '
        'EnFat
        '
        Me.EnFat.Height = 0.2!
        Me.EnFat.Left = 6.0!
        Me.EnFat.Name = "EnFat"
        Me.EnFat.Top = 0.05!
        Me.EnFat.Width = 1.9!
        '
        'LCCarbs
        '
        Me.LCCarbs.Height = 0.2!
        Me.LCCarbs.Left = 1.35!
        Me.LCCarbs.Name = "LCCarbs"
        Me.LCCarbs.Style = "font-size: 9pt; text-align: right"
        Me.LCCarbs.Text = "Carbohydrates:"
        Me.LCCarbs.Top = 0.25!
        Me.LCCarbs.Width = 1.3!
        '
        'EnCarbs
        '
        Me.EnCarbs.Height = 0.2!
        Me.EnCarbs.Left = 2.7!
        Me.EnCarbs.Name = "EnCarbs"
        Me.EnCarbs.Top = 0.25!
        Me.EnCarbs.Width = 1.9!
        '
        'LCProtein
        '
        Me.LCProtein.Height = 0.2!
        Me.LCProtein.Left = 4.65!
        Me.LCProtein.Name = "LCProtein"
        Me.LCProtein.Style = "font-size: 9pt; text-align: right"
        Me.LCProtein.Text = "Protein:"
        Me.LCProtein.Top = 0.25!
        Me.LCProtein.Width = 1.3!
        '
        'EnProtein
        '
        Me.EnProtein.Height = 0.2!
        Me.EnProtein.Left = 6.0!
        Me.EnProtein.Name = "EnProtein"
        Me.EnProtein.Top = 0.25!
        Me.EnProtein.Width = 1.9!
        '
        'LCSatFat
        '
        Me.LCSatFat.Height = 0.2!
        Me.LCSatFat.Left = 1.35!
        Me.LCSatFat.Name = "LCSatFat"
        Me.LCSatFat.Style = "font-size: 9pt; text-align: right"
        Me.LCSatFat.Text = "Saturated Fat:"
        Me.LCSatFat.Top = 0.45!
        Me.LCSatFat.Width = 1.3!
        '
        'EnSatFat
        '
        Me.EnSatFat.Height = 0.2!
        Me.EnSatFat.Left = 2.7!
        Me.EnSatFat.Name = "EnSatFat"
        Me.EnSatFat.Top = 0.45!
        Me.EnSatFat.Width = 1.9!
        '
        'LCCholesterol
        '
        Me.LCCholesterol.Height = 0.2!
        Me.LCCholesterol.Left = 4.65!
        Me.LCCholesterol.Name = "LCCholesterol"
        Me.LCCholesterol.Style = "font-size: 9pt; text-align: right"
        Me.LCCholesterol.Text = "Cholesterol:"
        Me.LCCholesterol.Top = 0.45!
        Me.LCCholesterol.Width = 1.3!
        '
        'EnCholesterol
        '
        Me.EnCholesterol.Height = 0.2!
        Me.EnCholesterol.Left = 6.0!
        Me.EnCholesterol.Name = "EnCholesterol"
        Me.EnCholesterol.Top = 0.45!
        Me.EnCholesterol.Width = 1.9!
        '
        'LCFiber
        '
        Me.LCFiber.Height = 0.2!
        Me.LCFiber.Left = 1.35!
        Me.LCFiber.Name = "LCFiber"
        Me.LCFiber.Style = "font-size: 9pt; text-align: right"
        Me.LCFiber.Text = "Fiber:"
        Me.LCFiber.Top = 0.65!
        Me.LCFiber.Width = 1.3!
        '
        'EnFiber
        '
        Me.EnFiber.Height = 0.2!
        Me.EnFiber.Left = 2.7!
        Me.EnFiber.Name = "EnFiber"
        Me.EnFiber.Top = 0.65!
        Me.EnFiber.Width = 1.9!
        '
        'LCSodium
        '
        Me.LCSodium.Height = 0.2!
        Me.LCSodium.Left = 4.65!
        Me.LCSodium.Name = "LCSodium"
        Me.LCSodium.Style = "font-size: 9pt; text-align: right"
        Me.LCSodium.Text = "Sodium:"
        Me.LCSodium.Top = 0.65!
        Me.LCSodium.Width = 1.3!
        '
        'EnSodium
        '
        Me.EnSodium.Height = 0.2!
        Me.EnSodium.Left = 6.0!
        Me.EnSodium.Name = "EnSodium"
        Me.EnSodium.Top = 0.65!
        Me.EnSodium.Width = 1.9!
        '
        'LineTotal
        '
        Me.LineTotal.X1 = 0.0!
        Me.LineTotal.Y1 = 0.02!
        Me.LineTotal.X2 = 8.0!
        Me.LineTotal.Y2 = 0.02!
        Me.LineTotal.Name = "LineTotal"
        '
        'RPSubDay
        '
        Me.MasterReport = False
        Me.PageSettings.PaperHeight = 11.0!
        Me.PageSettings.PaperWidth = 8.5!
        Me.PrintWidth = 8.0!
        Me.Sections.Add(Me.ReportHeader1)
        Me.Sections.Add(Me.Detail1)
        Me.Sections.Add(Me.ReportFooter1)
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: Arial; font-style: normal; text-decoration: none; font-weight: normal; font-size: 10pt; color: Black", "Normal"))
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
    Private WithEvents LDay As DataDynamics.ActiveReports.Label
    Private WithEvents LMeal As DataDynamics.ActiveReports.Label
    Private WithEvents EnFoods As DataDynamics.ActiveReports.TextBox
    Private WithEvents LTotals As DataDynamics.ActiveReports.Label
    Private WithEvents LCCalories As DataDynamics.ActiveReports.Label
    Private WithEvents EnCalories As DataDynamics.ActiveReports.TextBox
    Private WithEvents LCFat As DataDynamics.ActiveReports.Label
    Private WithEvents EnFat As DataDynamics.ActiveReports.TextBox
    Private WithEvents LCCarbs As DataDynamics.ActiveReports.Label
    Private WithEvents EnCarbs As DataDynamics.ActiveReports.TextBox
    Private WithEvents LCProtein As DataDynamics.ActiveReports.Label
    Private WithEvents EnProtein As DataDynamics.ActiveReports.TextBox
    Private WithEvents LCSatFat As DataDynamics.ActiveReports.Label
    Private WithEvents EnSatFat As DataDynamics.ActiveReports.TextBox
    Private WithEvents LCCholesterol As DataDynamics.ActiveReports.Label
    Private WithEvents EnCholesterol As DataDynamics.ActiveReports.TextBox
    Private WithEvents LCFiber As DataDynamics.ActiveReports.Label
    Private WithEvents EnFiber As DataDynamics.ActiveReports.TextBox
    Private WithEvents LCSodium As DataDynamics.ActiveReports.Label
    Private WithEvents EnSodium As DataDynamics.ActiveReports.TextBox
    Private WithEvents LineTotal As DataDynamics.ActiveReports.Line
End Class
