<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class RPSubDayDetail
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
    Private WithEvents ReportFooter1 As DataDynamics.ActiveReports.ReportFooter
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.ReportHeader1 = New DataDynamics.ActiveReports.ReportHeader
        Me.LDay = New DataDynamics.ActiveReports.Label
        Me.Label1 = New DataDynamics.ActiveReports.Label
        Me.Label2 = New DataDynamics.ActiveReports.Label
        Me.Label3 = New DataDynamics.ActiveReports.Label
        Me.LHCalories = New DataDynamics.ActiveReports.Label
        Me.LHFat = New DataDynamics.ActiveReports.Label
        Me.LHCarbs = New DataDynamics.ActiveReports.Label
        Me.LHProtein = New DataDynamics.ActiveReports.Label
        Me.LHSatFat = New DataDynamics.ActiveReports.Label
        Me.LHCholesterol = New DataDynamics.ActiveReports.Label
        Me.LHFiber = New DataDynamics.ActiveReports.Label
        Me.LHSodium = New DataDynamics.ActiveReports.Label
        Me.Line1 = New DataDynamics.ActiveReports.Line
        Me.Detail1 = New DataDynamics.ActiveReports.Detail
        Me.SubMeal = New DataDynamics.ActiveReports.SubReport
        Me.LNone = New DataDynamics.ActiveReports.Label
        Me.ReportFooter1 = New DataDynamics.ActiveReports.ReportFooter
        Me.LTotal = New DataDynamics.ActiveReports.Label
        Me.LTCalories = New DataDynamics.ActiveReports.Label
        Me.LTFat = New DataDynamics.ActiveReports.Label
        Me.LTCarbs = New DataDynamics.ActiveReports.Label
        Me.LTProtein = New DataDynamics.ActiveReports.Label
        Me.LTSatFat = New DataDynamics.ActiveReports.Label
        Me.LTCholesterol = New DataDynamics.ActiveReports.Label
        Me.LTFiber = New DataDynamics.ActiveReports.Label
        Me.LTSodium = New DataDynamics.ActiveReports.Label
        CType(Me.LDay, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LHCalories, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LHFat, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LHCarbs, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LHProtein, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LHSatFat, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LHCholesterol, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LHFiber, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LHSodium, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LNone, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LTotal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LTCalories, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LTFat, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LTCarbs, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LTProtein, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LTSatFat, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LTCholesterol, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LTFiber, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LTSodium, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'ReportHeader1
        '
        Me.ReportHeader1.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.LDay, Me.Label1, Me.Label2, Me.Label3, Me.LHCalories, Me.LHFat, Me.LHCarbs, Me.LHProtein, Me.LHSatFat, Me.LHCholesterol, Me.LHFiber, Me.LHSodium, Me.Line1})
        Me.ReportHeader1.Height = 0.46!
        Me.ReportHeader1.Name = "ReportHeader1"
        '
        'LDay
        '
        Me.LDay.Height = 0.22!
        Me.LDay.HyperLink = Nothing
        Me.LDay.Left = 0!
        Me.LDay.Name = "LDay"
        Me.LDay.Style = "font-size: 11.25pt; font-weight: bold"
        Me.LDay.Text = "Day 1"
        Me.LDay.Top = 0!
        Me.LDay.Width = 2.0!
        '
        'Label1
        '
        Me.Label1.Height = 0.2!
        Me.Label1.HyperLink = Nothing
        Me.Label1.Left = 0.094!
        Me.Label1.Name = "Label1"
        Me.Label1.Style = "font-size: 8pt; font-weight: bold"
        Me.Label1.Text = "Food"
        Me.Label1.Top = 0.23!
        Me.Label1.Width = 2.65!
        '
        'Label2
        '
        Me.Label2.Height = 0.2!
        Me.Label2.HyperLink = Nothing
        Me.Label2.Left = 2.744!
        Me.Label2.Name = "Label2"
        Me.Label2.Style = "font-size: 8pt; font-weight: bold; text-align: right"
        Me.Label2.Text = "Amount"
        Me.Label2.Top = 0.23!
        Me.Label2.Width = 0.792!
        '
        'Label3
        '
        Me.Label3.Height = 0.2!
        Me.Label3.HyperLink = Nothing
        Me.Label3.Left = 3.64!
        Me.Label3.Name = "Label3"
        Me.Label3.Style = "font-size: 8pt; font-weight: bold"
        Me.Label3.Text = "Units"
        Me.Label3.Top = 0.23!
        Me.Label3.Width = 1.26!
        '
        'LHCalories
        '
        Me.LHCalories.Height = 0.2!
        Me.LHCalories.HyperLink = Nothing
        Me.LHCalories.Left = 4.9!
        Me.LHCalories.Name = "LHCalories"
        Me.LHCalories.Style = "font-size: 8pt; font-weight: bold; text-align: right"
        Me.LHCalories.Text = "Calories"
        Me.LHCalories.Top = 0.23!
        Me.LHCalories.Width = 0.7!
        '
        'LHFat
        '
        Me.LHFat.Height = 0.2!
        Me.LHFat.HyperLink = Nothing
        Me.LHFat.Left = 5.6!
        Me.LHFat.Name = "LHFat"
        Me.LHFat.Style = "font-size: 8pt; font-weight: bold; text-align: right"
        Me.LHFat.Text = "Fat"
        Me.LHFat.Top = 0.23!
        Me.LHFat.Width = 0.55!
        '
        'LHCarbs
        '
        Me.LHCarbs.Height = 0.2!
        Me.LHCarbs.HyperLink = Nothing
        Me.LHCarbs.Left = 6.15!
        Me.LHCarbs.Name = "LHCarbs"
        Me.LHCarbs.Style = "font-size: 8pt; font-weight: bold; text-align: right"
        Me.LHCarbs.Text = "Carbohydrates"
        Me.LHCarbs.Top = 0.23!
        Me.LHCarbs.Width = 1.0!
        '
        'LHProtein
        '
        Me.LHProtein.Height = 0.2!
        Me.LHProtein.HyperLink = Nothing
        Me.LHProtein.Left = 7.15!
        Me.LHProtein.Name = "LHProtein"
        Me.LHProtein.Style = "font-size: 8pt; font-weight: bold; text-align: right"
        Me.LHProtein.Text = "Protein"
        Me.LHProtein.Top = 0.23!
        Me.LHProtein.Width = 0.55!
        '
        'LHSatFat
        '
        Me.LHSatFat.Height = 0.2!
        Me.LHSatFat.HyperLink = Nothing
        Me.LHSatFat.Left = 7.7!
        Me.LHSatFat.Name = "LHSatFat"
        Me.LHSatFat.Style = "font-size: 8pt; font-weight: bold; text-align: right"
        Me.LHSatFat.Text = "Sat Fat"
        Me.LHSatFat.Top = 0.23!
        Me.LHSatFat.Width = 0.65!
        '
        'LHCholesterol
        '
        Me.LHCholesterol.Height = 0.2!
        Me.LHCholesterol.HyperLink = Nothing
        Me.LHCholesterol.Left = 8.35!
        Me.LHCholesterol.Name = "LHCholesterol"
        Me.LHCholesterol.Style = "font-size: 8pt; font-weight: bold; text-align: right"
        Me.LHCholesterol.Text = "Cholesterol"
        Me.LHCholesterol.Top = 0.23!
        Me.LHCholesterol.Width = 0.8!
        '
        'LHFiber
        '
        Me.LHFiber.Height = 0.2!
        Me.LHFiber.HyperLink = Nothing
        Me.LHFiber.Left = 9.15!
        Me.LHFiber.Name = "LHFiber"
        Me.LHFiber.Style = "font-size: 8pt; font-weight: bold; text-align: right"
        Me.LHFiber.Text = "Fiber"
        Me.LHFiber.Top = 0.23!
        Me.LHFiber.Width = 0.65!
        '
        'LHSodium
        '
        Me.LHSodium.Height = 0.2!
        Me.LHSodium.HyperLink = Nothing
        Me.LHSodium.Left = 9.8!
        Me.LHSodium.Name = "LHSodium"
        Me.LHSodium.Style = "font-size: 8pt; font-weight: bold; text-align: right"
        Me.LHSodium.Text = "Sodium"
        Me.LHSodium.Top = 0.23!
        Me.LHSodium.Width = 0.65!
        '
        'Line1
        '
        Me.Line1.Height = 0!
        Me.Line1.Left = 0!
        Me.Line1.LineWeight = 1!
        Me.Line1.Name = "Line1"
        Me.Line1.Top = 0.44!
        Me.Line1.Width = 10.5!
        Me.Line1.X1 = 0!
        Me.Line1.X2 = 10.5!
        Me.Line1.Y1 = 0.44!
        Me.Line1.Y2 = 0.44!
        '
        'Detail1
        '
        Me.Detail1.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.SubMeal, Me.LNone})
        Me.Detail1.ColumnSpacing = 0!
        Me.Detail1.Height = 0.2!
        Me.Detail1.Name = "Detail1"
        '
        'SubMeal
        '
        Me.SubMeal.CloseBorder = False
        Me.SubMeal.Height = 0.188!
        Me.SubMeal.Left = 0!
        Me.SubMeal.Name = "SubMeal"
        Me.SubMeal.Report = Nothing
        Me.SubMeal.ReportName = "SubMeal"
        Me.SubMeal.Top = 0!
        Me.SubMeal.Width = 10.5!
        '
        'LNone
        '
        Me.LNone.Height = 0.2!
        Me.LNone.HyperLink = Nothing
        Me.LNone.Left = 0.094!
        Me.LNone.Name = "LNone"
        Me.LNone.Text = "No foods planned for this day."
        Me.LNone.Top = 0!
        Me.LNone.Width = 6.0!
        '
        'ReportFooter1
        '
        Me.ReportFooter1.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.LTotal, Me.LTCalories, Me.LTFat, Me.LTCarbs, Me.LTProtein, Me.LTSatFat, Me.LTCholesterol, Me.LTFiber, Me.LTSodium})
        Me.ReportFooter1.BackColor = System.Drawing.Color.Gainsboro
        Me.ReportFooter1.Height = 0.3!
        Me.ReportFooter1.Name = "ReportFooter1"
        '
        'LTotal
        '
        Me.LTotal.Height = 0.2!
        Me.LTotal.HyperLink = Nothing
        Me.LTotal.Left = 3.328!
        Me.LTotal.Name = "LTotal"
        Me.LTotal.Style = "font-size: 11.25pt; font-weight: bold; text-align: right"
        Me.LTotal.Text = "Day Total:"
        Me.LTotal.Top = 0.02!
        Me.LTotal.Width = 1.572!
        '
        'LTCalories
        '
        Me.LTCalories.Height = 0.2!
        Me.LTCalories.HyperLink = Nothing
        Me.LTCalories.Left = 4.9!
        Me.LTCalories.Name = "LTCalories"
        Me.LTCalories.Style = "font-size: 9.75pt; font-weight: bold; text-align: right"
        Me.LTCalories.Text = ""
        Me.LTCalories.Top = 0.02!
        Me.LTCalories.Width = 0.7!
        '
        'LTFat
        '
        Me.LTFat.Height = 0.2!
        Me.LTFat.HyperLink = Nothing
        Me.LTFat.Left = 5.6!
        Me.LTFat.Name = "LTFat"
        Me.LTFat.Style = "font-size: 9.75pt; font-weight: bold; text-align: right"
        Me.LTFat.Text = ""
        Me.LTFat.Top = 0.02!
        Me.LTFat.Width = 0.55!
        '
        'LTCarbs
        '
        Me.LTCarbs.Height = 0.2!
        Me.LTCarbs.HyperLink = Nothing
        Me.LTCarbs.Left = 6.15!
        Me.LTCarbs.Name = "LTCarbs"
        Me.LTCarbs.Style = "font-size: 9.75pt; font-weight: bold; text-align: right"
        Me.LTCarbs.Text = ""
        Me.LTCarbs.Top = 0.02!
        Me.LTCarbs.Width = 1.0!
        '
        'LTProtein
        '
        Me.LTProtein.Height = 0.2!
        Me.LTProtein.HyperLink = Nothing
        Me.LTProtein.Left = 7.15!
        Me.LTProtein.Name = "LTProtein"
        Me.LTProtein.Style = "font-size: 9.75pt; font-weight: bold; text-align: right"
        Me.LTProtein.Text = ""
        Me.LTProtein.Top = 0.02!
        Me.LTProtein.Width = 0.55!
        '
        'LTSatFat
        '
        Me.LTSatFat.Height = 0.2!
        Me.LTSatFat.HyperLink = Nothing
        Me.LTSatFat.Left = 7.7!
        Me.LTSatFat.Name = "LTSatFat"
        Me.LTSatFat.Style = "font-size: 9.75pt; font-weight: bold; text-align: right"
        Me.LTSatFat.Text = ""
        Me.LTSatFat.Top = 0.02!
        Me.LTSatFat.Width = 0.65!
        '
        'LTCholesterol
        '
        Me.LTCholesterol.Height = 0.2!
        Me.LTCholesterol.HyperLink = Nothing
        Me.LTCholesterol.Left = 8.35!
        Me.LTCholesterol.Name = "LTCholesterol"
        Me.LTCholesterol.Style = "font-size: 9.75pt; font-weight: bold; text-align: right"
        Me.LTCholesterol.Text = ""
        Me.LTCholesterol.Top = 0.02!
        Me.LTCholesterol.Width = 0.8!
        '
        'LTFiber
        '
        Me.LTFiber.Height = 0.2!
        Me.LTFiber.HyperLink = Nothing
        Me.LTFiber.Left = 9.15!
        Me.LTFiber.Name = "LTFiber"
        Me.LTFiber.Style = "font-size: 9.75pt; font-weight: bold; text-align: right"
        Me.LTFiber.Text = ""
        Me.LTFiber.Top = 0.02!
        Me.LTFiber.Width = 0.65!
        '
        'LTSodium
        '
        Me.LTSodium.Height = 0.2!
        Me.LTSodium.HyperLink = Nothing
        Me.LTSodium.Left = 9.8!
        Me.LTSodium.Name = "LTSodium"
        Me.LTSodium.Style = "font-size: 9.75pt; font-weight: bold; text-align: right"
        Me.LTSodium.Text = ""
        Me.LTSodium.Top = 0.02!
        Me.LTSodium.Width = 0.65!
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
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: Arial; font-style: normal; text-decoration: none; font-weight: norma" & _
                    "l; font-size: 10pt; color: Black", "Normal"))
        CType(Me.LDay, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LHCalories, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LHFat, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LHCarbs, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LHProtein, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LHSatFat, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LHCholesterol, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LHFiber, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LHSodium, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LNone, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LTotal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LTCalories, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LTFat, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LTCarbs, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LTProtein, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LTSatFat, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LTCholesterol, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LTFiber, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LTSodium, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
    Private WithEvents LDay As DataDynamics.ActiveReports.Label
    Private WithEvents Label1 As DataDynamics.ActiveReports.Label
    Private WithEvents Label2 As DataDynamics.ActiveReports.Label
    Private WithEvents Label3 As DataDynamics.ActiveReports.Label
    Private WithEvents LHCalories As DataDynamics.ActiveReports.Label
    Private WithEvents LHFat As DataDynamics.ActiveReports.Label
    Private WithEvents LHCarbs As DataDynamics.ActiveReports.Label
    Private WithEvents LHProtein As DataDynamics.ActiveReports.Label
    Private WithEvents LHSatFat As DataDynamics.ActiveReports.Label
    Private WithEvents LHCholesterol As DataDynamics.ActiveReports.Label
    Private WithEvents LHFiber As DataDynamics.ActiveReports.Label
    Private WithEvents LHSodium As DataDynamics.ActiveReports.Label
    Private WithEvents Line1 As DataDynamics.ActiveReports.Line
    Private WithEvents SubMeal As DataDynamics.ActiveReports.SubReport
    Private WithEvents LNone As DataDynamics.ActiveReports.Label
    Private WithEvents LTotal As DataDynamics.ActiveReports.Label
    Private WithEvents LTCalories As DataDynamics.ActiveReports.Label
    Private WithEvents LTFat As DataDynamics.ActiveReports.Label
    Private WithEvents LTCarbs As DataDynamics.ActiveReports.Label
    Private WithEvents LTProtein As DataDynamics.ActiveReports.Label
    Private WithEvents LTSatFat As DataDynamics.ActiveReports.Label
    Private WithEvents LTCholesterol As DataDynamics.ActiveReports.Label
    Private WithEvents LTFiber As DataDynamics.ActiveReports.Label
    Private WithEvents LTSodium As DataDynamics.ActiveReports.Label
End Class
