<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class RPSubDay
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
    Private WithEvents GroupHeader1 As DataDynamics.ActiveReports.GroupHeader
    Private WithEvents Detail1 As DataDynamics.ActiveReports.Detail
    Private WithEvents ReportFooter1 As DataDynamics.ActiveReports.ReportFooter
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.ReportHeader1 = New DataDynamics.ActiveReports.ReportHeader
        Me.LDay = New DataDynamics.ActiveReports.Label
        Me.Label1 = New DataDynamics.ActiveReports.Label
        Me.Label2 = New DataDynamics.ActiveReports.Label
        Me.Label3 = New DataDynamics.ActiveReports.Label
        Me.Label4 = New DataDynamics.ActiveReports.Label
        Me.Line1 = New DataDynamics.ActiveReports.Line
        Me.GroupHeader1 = New DataDynamics.ActiveReports.GroupHeader
        Me.LMeal = New DataDynamics.ActiveReports.Label
        Me.EnNotes = New DataDynamics.ActiveReports.TextBox
        Me.Detail1 = New DataDynamics.ActiveReports.Detail
        Me.EnAmount = New DataDynamics.ActiveReports.TextBox
        Me.EnUnits = New DataDynamics.ActiveReports.TextBox
        Me.EnName = New DataDynamics.ActiveReports.TextBox
        Me.EnCalories = New DataDynamics.ActiveReports.TextBox
        Me.ReportFooter1 = New DataDynamics.ActiveReports.ReportFooter
        Me.Label5 = New DataDynamics.ActiveReports.Label
        Me.Label6 = New DataDynamics.ActiveReports.Label
        Me.Label7 = New DataDynamics.ActiveReports.Label
        Me.Label8 = New DataDynamics.ActiveReports.Label
        Me.LTotal = New DataDynamics.ActiveReports.Label
        Me.LTCalories = New DataDynamics.ActiveReports.Label
        Me.LTFat = New DataDynamics.ActiveReports.Label
        Me.LTCarbs = New DataDynamics.ActiveReports.Label
        Me.LTProtein = New DataDynamics.ActiveReports.Label
        CType(Me.LDay, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LMeal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EnNotes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EnAmount, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EnUnits, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EnName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EnCalories, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LTotal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LTCalories, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LTFat, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LTCarbs, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LTProtein, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'ReportHeader1
        '
        Me.ReportHeader1.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.LDay, Me.Label1, Me.Label2, Me.Label3, Me.Label4, Me.Line1})
        Me.ReportHeader1.Height = 0.45!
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
        Me.Label1.Left = 0.1!
        Me.Label1.Name = "Label1"
        Me.Label1.Style = "font-weight: bold; text-align: right"
        Me.Label1.Text = "Amount"
        Me.Label1.Top = 0.23!
        Me.Label1.Width = 0.8!
        '
        'Label2
        '
        Me.Label2.Height = 0.2!
        Me.Label2.HyperLink = Nothing
        Me.Label2.Left = 1.0!
        Me.Label2.Name = "Label2"
        Me.Label2.Style = "font-weight: bold"
        Me.Label2.Text = "Units"
        Me.Label2.Top = 0.23!
        Me.Label2.Width = 1.75!
        '
        'Label3
        '
        Me.Label3.Height = 0.2!
        Me.Label3.HyperLink = Nothing
        Me.Label3.Left = 2.8!
        Me.Label3.Name = "Label3"
        Me.Label3.Style = "font-weight: bold"
        Me.Label3.Text = "Food"
        Me.Label3.Top = 0.23!
        Me.Label3.Width = 4.0!
        '
        'Label4
        '
        Me.Label4.Height = 0.2!
        Me.Label4.HyperLink = Nothing
        Me.Label4.Left = 6.8!
        Me.Label4.Name = "Label4"
        Me.Label4.Style = "font-weight: bold; text-align: right"
        Me.Label4.Text = "Calories"
        Me.Label4.Top = 0.23!
        Me.Label4.Width = 1.2!
        '
        'Line1
        '
        Me.Line1.Height = 0!
        Me.Line1.Left = 0!
        Me.Line1.LineWeight = 1!
        Me.Line1.Name = "Line1"
        Me.Line1.Top = 0.44!
        Me.Line1.Width = 8.0!
        Me.Line1.X1 = 0!
        Me.Line1.X2 = 8.0!
        Me.Line1.Y1 = 0.44!
        Me.Line1.Y2 = 0.44!
        '
        'GroupHeader1
        '
        Me.GroupHeader1.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.LMeal, Me.EnNotes})
        Me.GroupHeader1.CanShrink = True
        Me.GroupHeader1.DataField = "MealTimeCode"
        Me.GroupHeader1.Height = 0.4!
        Me.GroupHeader1.KeepTogether = True
        Me.GroupHeader1.Name = "GroupHeader1"
        '
        'LMeal
        '
        Me.LMeal.Height = 0.2!
        Me.LMeal.HyperLink = Nothing
        Me.LMeal.Left = 0!
        Me.LMeal.Name = "LMeal"
        Me.LMeal.Style = "font-size: 9.75pt; font-weight: bold; font-style: italic"
        Me.LMeal.Text = "Breakfast"
        Me.LMeal.Top = 0!
        Me.LMeal.Width = 4.0!
        '
        'EnNotes
        '
        Me.EnNotes.Height = 0.2!
        Me.EnNotes.Left = 0.1!
        Me.EnNotes.Name = "EnNotes"
        Me.EnNotes.Text = "Note"
        Me.EnNotes.Top = 0.2!
        Me.EnNotes.Width = 7.9!
        '
        'Detail1
        '
        Me.Detail1.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.EnAmount, Me.EnUnits, Me.EnName, Me.EnCalories})
        Me.Detail1.ColumnSpacing = 0!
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
        Me.EnName.Width = 4.0!
        '
        'EnCalories
        '
        Me.EnCalories.Height = 0.2!
        Me.EnCalories.Left = 6.8!
        Me.EnCalories.Name = "EnCalories"
        Me.EnCalories.Style = "text-align: right"
        Me.EnCalories.Text = "0 kCal"
        Me.EnCalories.Top = 0!
        Me.EnCalories.Width = 1.2!
        '
        'ReportFooter1
        '
        Me.ReportFooter1.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.Label5, Me.Label6, Me.Label7, Me.Label8, Me.LTotal, Me.LTCalories, Me.LTFat, Me.LTCarbs, Me.LTProtein})
        Me.ReportFooter1.BackColor = System.Drawing.Color.LightSteelBlue
        Me.ReportFooter1.Height = 0.45!
        Me.ReportFooter1.Name = "ReportFooter1"
        '
        'Label5
        '
        Me.Label5.Height = 0.2!
        Me.Label5.HyperLink = Nothing
        Me.Label5.Left = 1.0!
        Me.Label5.Name = "Label5"
        Me.Label5.Style = "font-weight: bold; text-align: right"
        Me.Label5.Text = "Calories"
        Me.Label5.Top = 0.02!
        Me.Label5.Width = 1.7!
        '
        'Label6
        '
        Me.Label6.Height = 0.2!
        Me.Label6.HyperLink = Nothing
        Me.Label6.Left = 2.75!
        Me.Label6.Name = "Label6"
        Me.Label6.Style = "font-weight: bold; text-align: right"
        Me.Label6.Text = "Fat"
        Me.Label6.Top = 0.02!
        Me.Label6.Width = 1.7!
        '
        'Label7
        '
        Me.Label7.Height = 0.2!
        Me.Label7.HyperLink = Nothing
        Me.Label7.Left = 4.5!
        Me.Label7.Name = "Label7"
        Me.Label7.Style = "font-weight: bold; text-align: right"
        Me.Label7.Text = "Carbohydrates"
        Me.Label7.Top = 0.02!
        Me.Label7.Width = 1.7!
        '
        'Label8
        '
        Me.Label8.Height = 0.2!
        Me.Label8.HyperLink = Nothing
        Me.Label8.Left = 6.25!
        Me.Label8.Name = "Label8"
        Me.Label8.Style = "font-weight: bold; text-align: right"
        Me.Label8.Text = "Protein"
        Me.Label8.Top = 0.02!
        Me.Label8.Width = 1.7!
        '
        'LTotal
        '
        Me.LTotal.Height = 0.2!
        Me.LTotal.HyperLink = Nothing
        Me.LTotal.Left = 0!
        Me.LTotal.Name = "LTotal"
        Me.LTotal.Style = "font-weight: bold"
        Me.LTotal.Text = "Day Total:"
        Me.LTotal.Top = 0.22!
        Me.LTotal.Width = 1.0!
        '
        'LTCalories
        '
        Me.LTCalories.Height = 0.2!
        Me.LTCalories.HyperLink = Nothing
        Me.LTCalories.Left = 1.0!
        Me.LTCalories.Name = "LTCalories"
        Me.LTCalories.Style = "text-align: right"
        Me.LTCalories.Text = ""
        Me.LTCalories.Top = 0.22!
        Me.LTCalories.Width = 1.7!
        '
        'LTFat
        '
        Me.LTFat.Height = 0.2!
        Me.LTFat.HyperLink = Nothing
        Me.LTFat.Left = 2.75!
        Me.LTFat.Name = "LTFat"
        Me.LTFat.Style = "text-align: right"
        Me.LTFat.Text = ""
        Me.LTFat.Top = 0.22!
        Me.LTFat.Width = 1.7!
        '
        'LTCarbs
        '
        Me.LTCarbs.Height = 0.2!
        Me.LTCarbs.HyperLink = Nothing
        Me.LTCarbs.Left = 4.5!
        Me.LTCarbs.Name = "LTCarbs"
        Me.LTCarbs.Style = "text-align: right"
        Me.LTCarbs.Text = ""
        Me.LTCarbs.Top = 0.22!
        Me.LTCarbs.Width = 1.7!
        '
        'LTProtein
        '
        Me.LTProtein.Height = 0.2!
        Me.LTProtein.HyperLink = Nothing
        Me.LTProtein.Left = 6.25!
        Me.LTProtein.Name = "LTProtein"
        Me.LTProtein.Style = "text-align: right"
        Me.LTProtein.Text = ""
        Me.LTProtein.Top = 0.22!
        Me.LTProtein.Width = 1.7!
        '
        'RPSubDay
        '
        Me.MasterReport = False
        Me.PageSettings.PaperHeight = 11.0!
        Me.PageSettings.PaperWidth = 8.5!
        Me.PrintWidth = 8.0!
        Me.Sections.Add(Me.ReportHeader1)
        Me.Sections.Add(Me.GroupHeader1)
        Me.Sections.Add(Me.Detail1)
        Me.Sections.Add(Me.ReportFooter1)
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: Arial; font-style: normal; text-decoration: none; font-weight: norma" & _
                    "l; font-size: 10pt; color: Black", "Normal"))
        CType(Me.LDay, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LMeal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EnNotes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EnAmount, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EnUnits, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EnName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EnCalories, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LTotal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LTCalories, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LTFat, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LTCarbs, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LTProtein, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
    Private WithEvents LDay As DataDynamics.ActiveReports.Label
    Private WithEvents Label1 As DataDynamics.ActiveReports.Label
    Private WithEvents Label2 As DataDynamics.ActiveReports.Label
    Private WithEvents Label3 As DataDynamics.ActiveReports.Label
    Private WithEvents Label4 As DataDynamics.ActiveReports.Label
    Private WithEvents Line1 As DataDynamics.ActiveReports.Line
    Private WithEvents LMeal As DataDynamics.ActiveReports.Label
    Private WithEvents EnNotes As DataDynamics.ActiveReports.TextBox
    Private WithEvents EnAmount As DataDynamics.ActiveReports.TextBox
    Private WithEvents EnUnits As DataDynamics.ActiveReports.TextBox
    Private WithEvents EnName As DataDynamics.ActiveReports.TextBox
    Private WithEvents EnCalories As DataDynamics.ActiveReports.TextBox
    Private WithEvents Label5 As DataDynamics.ActiveReports.Label
    Private WithEvents Label6 As DataDynamics.ActiveReports.Label
    Private WithEvents Label7 As DataDynamics.ActiveReports.Label
    Private WithEvents Label8 As DataDynamics.ActiveReports.Label
    Private WithEvents LTotal As DataDynamics.ActiveReports.Label
    Private WithEvents LTCalories As DataDynamics.ActiveReports.Label
    Private WithEvents LTFat As DataDynamics.ActiveReports.Label
    Private WithEvents LTCarbs As DataDynamics.ActiveReports.Label
    Private WithEvents LTProtein As DataDynamics.ActiveReports.Label
End Class
