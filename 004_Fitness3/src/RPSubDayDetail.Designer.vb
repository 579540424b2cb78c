<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class RPSubDayDetail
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
        Me.SubMeal = New DataDynamics.ActiveReports.SubReport()
        Me.ReportFooter1 = New DataDynamics.ActiveReports.ReportFooter()
        Me.LDTotal = New DataDynamics.ActiveReports.Label()
        Me.LDCalories = New DataDynamics.ActiveReports.Label()
        Me.LDFat = New DataDynamics.ActiveReports.Label()
        Me.LDCarbs = New DataDynamics.ActiveReports.Label()
        Me.LDProtein = New DataDynamics.ActiveReports.Label()
        Me.LDSatFat = New DataDynamics.ActiveReports.Label()
        Me.LDCholesterol = New DataDynamics.ActiveReports.Label()
        Me.LDFiber = New DataDynamics.ActiveReports.Label()
        Me.LDSodium = New DataDynamics.ActiveReports.Label()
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
        Me.Detail1.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.SubMeal})
        Me.Detail1.Height = 0.2!
        Me.Detail1.Name = "Detail1"
        Me.Detail1.ColumnSpacing = 0.0!
        '
        'SubMeal
        '
        Me.SubMeal.Height = 0.2!
        Me.SubMeal.Left = 0.0!
        Me.SubMeal.Name = "SubMeal"
        Me.SubMeal.Top = 0.0!
        Me.SubMeal.Width = 10.5!
        '
        'ReportFooter1
        '
        Me.ReportFooter1.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.LDTotal, Me.LDCalories, Me.LDFat, Me.LDCarbs, Me.LDProtein, Me.LDSatFat, Me.LDCholesterol, Me.LDFiber, Me.LDSodium, Me.LineTotal})
        Me.ReportFooter1.Height = 0.35!
        Me.ReportFooter1.Name = "ReportFooter1"
        '
        'LDTotal
        '
        Me.LDTotal.Height = 0.22!
        Me.LDTotal.Left = 3.328!
        Me.LDTotal.Name = "LDTotal"
        Me.LDTotal.Style = "font-size: 11.25pt; font-weight: bold; text-align: right"
        Me.LDTotal.Text = "Day Total:"
        Me.LDTotal.Top = 0.05!
        Me.LDTotal.Width = 1.572!
        '
        'LDCalories
        '
        Me.LDCalories.Height = 0.22!
        Me.LDCalories.Left = 4.9!
        Me.LDCalories.Name = "LDCalories"
        Me.LDCalories.Style = "font-size: 9.75pt; font-weight: bold; text-align: right"
        Me.LDCalories.Text = ""
        Me.LDCalories.Top = 0.05!
        Me.LDCalories.Width = 0.7!
        '
        'LDFat
        '
        Me.LDFat.Height = 0.22!
        Me.LDFat.Left = 5.6!
        Me.LDFat.Name = "LDFat"
        Me.LDFat.Style = "font-size: 9.75pt; font-weight: bold; text-align: right"
        Me.LDFat.Text = ""
        Me.LDFat.Top = 0.05!
        Me.LDFat.Width = 0.55!
        '
        'LDCarbs
        '
        Me.LDCarbs.Height = 0.22!
        Me.LDCarbs.Left = 6.15!
        Me.LDCarbs.Name = "LDCarbs"
        Me.LDCarbs.Style = "font-size: 9.75pt; font-weight: bold; text-align: right"
        Me.LDCarbs.Text = ""
        Me.LDCarbs.Top = 0.05!
        Me.LDCarbs.Width = 1.0!
        '
        'LDProtein
        '
        Me.LDProtein.Height = 0.22!
        Me.LDProtein.Left = 7.15!
        Me.LDProtein.Name = "LDProtein"
        Me.LDProtein.Style = "font-size: 9.75pt; font-weight: bold; text-align: right"
        Me.LDProtein.Text = ""
        Me.LDProtein.Top = 0.05!
        Me.LDProtein.Width = 0.55!
        '
        'LDSatFat
        '
        Me.LDSatFat.Height = 0.22!
        Me.LDSatFat.Left = 7.7!
        Me.LDSatFat.Name = "LDSatFat"
        Me.LDSatFat.Style = "font-size: 9.75pt; font-weight: bold; text-align: right"
        Me.LDSatFat.Text = ""
        Me.LDSatFat.Top = 0.05!
        Me.LDSatFat.Width = 0.65!
        '
        'LDCholesterol
        '
        Me.LDCholesterol.Height = 0.22!
        Me.LDCholesterol.Left = 8.35!
        Me.LDCholesterol.Name = "LDCholesterol"
        Me.LDCholesterol.Style = "font-size: 9.75pt; font-weight: bold; text-align: right"
        Me.LDCholesterol.Text = ""
        Me.LDCholesterol.Top = 0.05!
        Me.LDCholesterol.Width = 0.8!
        '
        'LDFiber
        '
        Me.LDFiber.Height = 0.22!
        Me.LDFiber.Left = 9.15!
        Me.LDFiber.Name = "LDFiber"
        Me.LDFiber.Style = "font-size: 9.75pt; font-weight: bold; text-align: right"
        Me.LDFiber.Text = ""
        Me.LDFiber.Top = 0.05!
        Me.LDFiber.Width = 0.65!
        '
        'LDSodium
        '
        Me.LDSodium.Height = 0.22!
        Me.LDSodium.Left = 9.8!
        Me.LDSodium.Name = "LDSodium"
        Me.LDSodium.Style = "font-size: 9.75pt; font-weight: bold; text-align: right"
        Me.LDSodium.Text = ""
        Me.LDSodium.Top = 0.05!
        Me.LDSodium.Width = 0.65!
        '
        'LineTotal
        '
        Me.LineTotal.X1 = 4.9!
        Me.LineTotal.Y1 = 0.02!
        Me.LineTotal.X2 = 10.45!
        Me.LineTotal.Y2 = 0.02!
        Me.LineTotal.Name = "LineTotal"
        '
        'RPSubDayDetail
        '
        Me.MasterReport = False
        Me.PageSettings.PaperHeight = 11.0!
        Me.PageSettings.PaperWidth = 8.5!
        Me.PrintWidth = 10.5!
        Me.Sections.Add(Me.ReportHeader1)
        Me.Sections.Add(Me.Detail1)
        Me.Sections.Add(Me.ReportFooter1)
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: Arial; font-style: normal; text-decoration: none; font-weight: normal; font-size: 10pt; color: Black", "Normal"))
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
    Private WithEvents LDay As DataDynamics.ActiveReports.Label
    Private WithEvents SubMeal As DataDynamics.ActiveReports.SubReport
    Private WithEvents LDTotal As DataDynamics.ActiveReports.Label
    Private WithEvents LDCalories As DataDynamics.ActiveReports.Label
    Private WithEvents LDFat As DataDynamics.ActiveReports.Label
    Private WithEvents LDCarbs As DataDynamics.ActiveReports.Label
    Private WithEvents LDProtein As DataDynamics.ActiveReports.Label
    Private WithEvents LDSatFat As DataDynamics.ActiveReports.Label
    Private WithEvents LDCholesterol As DataDynamics.ActiveReports.Label
    Private WithEvents LDFiber As DataDynamics.ActiveReports.Label
    Private WithEvents LDSodium As DataDynamics.ActiveReports.Label
    Private WithEvents LineTotal As DataDynamics.ActiveReports.Line
End Class
