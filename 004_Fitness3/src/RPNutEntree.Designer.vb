<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class RPNutEntree
    Inherits DataDynamics.ActiveReports.ActiveReport

    'ActiveReport overrides dispose to clean up the component list. Do not remove the following two procedures.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private WithEvents PageHeader1 As DataDynamics.ActiveReports.PageHeader
    Private WithEvents Detail1 As DataDynamics.ActiveReports.Detail
    Private WithEvents PageFooter1 As DataDynamics.ActiveReports.PageFooter
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(RPNutEntree))
        Me.PageHeader1 = New DataDynamics.ActiveReports.PageHeader
        Me.LTitle = New DataDynamics.ActiveReports.Label
        Me.ImLogo = New DataDynamics.ActiveReports.Picture
        Me.Label2 = New DataDynamics.ActiveReports.Label
        Me.Label3 = New DataDynamics.ActiveReports.Label
        Me.EnPage = New DataDynamics.ActiveReports.TextBox
        Me.EnDate = New DataDynamics.ActiveReports.TextBox
        Me.Detail1 = New DataDynamics.ActiveReports.Detail
        Me.Shape2 = New DataDynamics.ActiveReports.Shape
        Me.Shape1 = New DataDynamics.ActiveReports.Shape
        Me.LMake = New DataDynamics.ActiveReports.Label
        Me.EnInstructions = New DataDynamics.ActiveReports.TextBox
        Me.SubMealReport = New DataDynamics.ActiveReports.SubReport
        Me.LNumber = New DataDynamics.ActiveReports.Label
        Me.LServing = New DataDynamics.ActiveReports.Label
        Me.Label1 = New DataDynamics.ActiveReports.Label
        Me.LTip = New DataDynamics.ActiveReports.Label
        Me.EnTip = New DataDynamics.ActiveReports.TextBox
        Me.Label4 = New DataDynamics.ActiveReports.Label
        Me.Label5 = New DataDynamics.ActiveReports.Label
        Me.Label6 = New DataDynamics.ActiveReports.Label
        Me.Label8 = New DataDynamics.ActiveReports.Label
        Me.Label9 = New DataDynamics.ActiveReports.Label
        Me.Label7 = New DataDynamics.ActiveReports.Label
        Me.Label10 = New DataDynamics.ActiveReports.Label
        Me.Label11 = New DataDynamics.ActiveReports.Label
        Me.Label12 = New DataDynamics.ActiveReports.Label
        Me.EnCalories = New DataDynamics.ActiveReports.TextBox
        Me.EnFat = New DataDynamics.ActiveReports.TextBox
        Me.EnCarbs = New DataDynamics.ActiveReports.TextBox
        Me.EnProtein = New DataDynamics.ActiveReports.TextBox
        Me.EnSatFat = New DataDynamics.ActiveReports.TextBox
        Me.EnCholesterol = New DataDynamics.ActiveReports.TextBox
        Me.EnFiber = New DataDynamics.ActiveReports.TextBox
        Me.EnSodium = New DataDynamics.ActiveReports.TextBox
        Me.PageFooter1 = New DataDynamics.ActiveReports.PageFooter
        Me.Label13 = New DataDynamics.ActiveReports.Label
        Me.EnProvidedBy = New DataDynamics.ActiveReports.TextBox
        Me.Label14 = New DataDynamics.ActiveReports.Label
        Me.Label15 = New DataDynamics.ActiveReports.Label
        Me.LFacility = New DataDynamics.ActiveReports.Label
        CType(Me.LTitle, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImLogo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EnPage, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EnDate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LMake, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EnInstructions, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LNumber, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LServing, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LTip, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EnTip, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EnCalories, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EnFat, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EnCarbs, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EnProtein, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EnSatFat, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EnCholesterol, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EnFiber, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EnSodium, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EnProvidedBy, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LFacility, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'PageHeader1
        '
        Me.PageHeader1.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.LTitle, Me.ImLogo, Me.Label2, Me.Label3, Me.EnPage, Me.EnDate})
        Me.PageHeader1.Height = 0.78125!
        Me.PageHeader1.Name = "PageHeader1"
        '
        'LTitle
        '
        Me.LTitle.Height = 0.729!
        Me.LTitle.HyperLink = Nothing
        Me.LTitle.Left = 1.989!
        Me.LTitle.Name = "LTitle"
        Me.LTitle.Style = "font-size: 15.75pt; font-weight: bold; text-align: center; text-justify: auto"
        Me.LTitle.Text = "Recipe Name"
        Me.LTitle.Top = 0.011!
        Me.LTitle.Width = 4.0!
        '
        'ImLogo
        '
        Me.ImLogo.Height = 0.74!
        Me.ImLogo.HyperLink = Nothing
        Me.ImLogo.ImageData = Nothing
        Me.ImLogo.Left = 0.0!
        Me.ImLogo.Name = "ImLogo"
        Me.ImLogo.SizeMode = DataDynamics.ActiveReports.SizeModes.Zoom
        Me.ImLogo.Top = 0.0!
        Me.ImLogo.Width = 1.989!
        '
        'Label2
        '
        Me.Label2.Height = 0.1879167!
        Me.Label2.HyperLink = Nothing
        Me.Label2.Left = 6.583835!
        Me.Label2.Name = "Label2"
        Me.Label2.Style = "font-size: 9.75pt; font-weight: bold; text-align: right"
        Me.Label2.Text = "Page:"
        Me.Label2.Top = 0.0!
        Me.Label2.Width = 0.5830002!
        '
        'Label3
        '
        Me.Label3.Height = 0.1879167!
        Me.Label3.HyperLink = Nothing
        Me.Label3.Left = 6.583835!
        Me.Label3.Name = "Label3"
        Me.Label3.Style = "font-size: 9.75pt; font-weight: bold; text-align: right"
        Me.Label3.Text = "Date:"
        Me.Label3.Top = 0.188!
        Me.Label3.Width = 0.5830002!
        '
        'EnPage
        '
        Me.EnPage.Height = 0.1770833!
        Me.EnPage.Left = 7.229!
        Me.EnPage.Name = "EnPage"
        Me.EnPage.Text = "TextBox1"
        Me.EnPage.Top = 0.0!
        Me.EnPage.Width = 0.770834!
        '
        'EnDate
        '
        Me.EnDate.Height = 0.1770833!
        Me.EnDate.Left = 7.228833!
        Me.EnDate.Name = "EnDate"
        Me.EnDate.Text = "12/31/2010"
        Me.EnDate.Top = 0.199!
        Me.EnDate.Width = 0.7710007!
        '
        'Detail1
        '
        Me.Detail1.ColumnSpacing = 0.0!
        Me.Detail1.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.Shape2, Me.Shape1, Me.LMake, Me.EnInstructions, Me.SubMealReport, Me.LNumber, Me.LServing, Me.Label1, Me.LTip, Me.EnTip, Me.Label4, Me.Label5, Me.Label6, Me.Label8, Me.Label9, Me.Label7, Me.Label10, Me.Label11, Me.Label12, Me.EnCalories, Me.EnFat, Me.EnCarbs, Me.EnProtein, Me.EnSatFat, Me.EnCholesterol, Me.EnFiber, Me.EnSodium})
        Me.Detail1.Height = 3.302083!
        Me.Detail1.Name = "Detail1"
        '
        'Shape2
        '
        Me.Shape2.BackColor = System.Drawing.Color.LightSteelBlue
        Me.Shape2.Height = 0.812!
        Me.Shape2.Left = 2.479!
        Me.Shape2.Name = "Shape2"
        Me.Shape2.RoundingRadius = 9.999999!
        Me.Shape2.Top = 0.0!
        Me.Shape2.Width = 3.24!
        '
        'Shape1
        '
        Me.Shape1.BackColor = System.Drawing.Color.LightSteelBlue
        Me.Shape1.Height = 1.083!
        Me.Shape1.Left = 1.302!
        Me.Shape1.Name = "Shape1"
        Me.Shape1.RoundingRadius = 9.999999!
        Me.Shape1.Top = 2.167!
        Me.Shape1.Width = 4.803!
        '
        'LMake
        '
        Me.LMake.Height = 0.2083333!
        Me.LMake.HyperLink = Nothing
        Me.LMake.Left = 2.537!
        Me.LMake.Name = "LMake"
        Me.LMake.Style = "text-align: center"
        Me.LMake.Text = ""
        Me.LMake.Top = 0.05!
        Me.LMake.Width = 3.114!
        '
        'EnInstructions
        '
        Me.EnInstructions.Height = 0.2!
        Me.EnInstructions.Left = 0.0!
        Me.EnInstructions.Name = "EnInstructions"
        Me.EnInstructions.Text = Nothing
        Me.EnInstructions.Top = 1.364!
        Me.EnInstructions.Width = 8.0!
        '
        'SubMealReport
        '
        Me.SubMealReport.CloseBorder = False
        Me.SubMealReport.Height = 0.229!
        Me.SubMealReport.Left = 0.0!
        Me.SubMealReport.Name = "SubMealReport"
        Me.SubMealReport.Report = Nothing
        Me.SubMealReport.ReportName = "SubReport1"
        Me.SubMealReport.Top = 0.8650001!
        Me.SubMealReport.Width = 8.0!
        '
        'LNumber
        '
        Me.LNumber.Height = 0.2083333!
        Me.LNumber.HyperLink = Nothing
        Me.LNumber.Left = 2.5365!
        Me.LNumber.Name = "LNumber"
        Me.LNumber.Style = "text-align: center"
        Me.LNumber.Text = ""
        Me.LNumber.Top = 0.301!
        Me.LNumber.Width = 3.114!
        '
        'LServing
        '
        Me.LServing.Height = 0.2083333!
        Me.LServing.HyperLink = Nothing
        Me.LServing.Left = 2.5365!
        Me.LServing.Name = "LServing"
        Me.LServing.Style = "font-size: 9.75pt; font-weight: bold; text-align: center"
        Me.LServing.Text = ""
        Me.LServing.Top = 0.552!
        Me.LServing.Width = 3.114!
        '
        'Label1
        '
        Me.Label1.Height = 0.2!
        Me.Label1.HyperLink = Nothing
        Me.Label1.Left = 0.0!
        Me.Label1.Name = "Label1"
        Me.Label1.Style = "font-size: 9.75pt; font-weight: bold"
        Me.Label1.Text = "Instructions:"
        Me.Label1.Top = 1.12!
        Me.Label1.Width = 1.0!
        '
        'LTip
        '
        Me.LTip.Height = 0.2!
        Me.LTip.HyperLink = Nothing
        Me.LTip.Left = 0.0!
        Me.LTip.Name = "LTip"
        Me.LTip.Style = "font-size: 9.75pt; font-weight: bold"
        Me.LTip.Text = "Tip:"
        Me.LTip.Top = 1.625!
        Me.LTip.Width = 1.0!
        '
        'EnTip
        '
        Me.EnTip.Height = 0.2!
        Me.EnTip.Left = 0.0!
        Me.EnTip.Name = "EnTip"
        Me.EnTip.Text = Nothing
        Me.EnTip.Top = 1.896!
        Me.EnTip.Width = 8.0!
        '
        'Label4
        '
        Me.Label4.Height = 0.2!
        Me.Label4.HyperLink = Nothing
        Me.Label4.Left = 1.365!
        Me.Label4.Name = "Label4"
        Me.Label4.Style = "font-size: 9.75pt; font-weight: bold"
        Me.Label4.Text = "Nutrition Information for 1 Serving:"
        Me.Label4.Top = 2.167!
        Me.Label4.Width = 2.479!
        '
        'Label5
        '
        Me.Label5.Height = 0.2!
        Me.Label5.HyperLink = Nothing
        Me.Label5.Left = 1.365!
        Me.Label5.Name = "Label5"
        Me.Label5.Style = "font-size: 9.75pt; font-weight: bold; text-align: right"
        Me.Label5.Text = "Calories:"
        Me.Label5.Top = 2.437!
        Me.Label5.Width = 1.062!
        '
        'Label6
        '
        Me.Label6.Height = 0.2!
        Me.Label6.HyperLink = Nothing
        Me.Label6.Left = 3.792!
        Me.Label6.Name = "Label6"
        Me.Label6.Style = "font-size: 9.75pt; font-weight: bold; text-align: right"
        Me.Label6.Text = "Saturated Fat:"
        Me.Label6.Top = 2.437!
        Me.Label6.Width = 1.0!
        '
        'Label8
        '
        Me.Label8.Height = 0.2!
        Me.Label8.HyperLink = Nothing
        Me.Label8.Left = 1.365!
        Me.Label8.Name = "Label8"
        Me.Label8.Style = "font-size: 9.75pt; font-weight: bold; text-align: right"
        Me.Label8.Text = "Carbohydrates:"
        Me.Label8.Top = 2.837!
        Me.Label8.Width = 1.062!
        '
        'Label9
        '
        Me.Label9.Height = 0.2!
        Me.Label9.HyperLink = Nothing
        Me.Label9.Left = 1.365!
        Me.Label9.Name = "Label9"
        Me.Label9.Style = "font-size: 9.75pt; font-weight: bold; text-align: right"
        Me.Label9.Text = "Fat:"
        Me.Label9.Top = 2.637!
        Me.Label9.Width = 1.062!
        '
        'Label7
        '
        Me.Label7.Height = 0.2!
        Me.Label7.HyperLink = Nothing
        Me.Label7.Left = 1.427!
        Me.Label7.Name = "Label7"
        Me.Label7.Style = "font-size: 9.75pt; font-weight: bold; text-align: right"
        Me.Label7.Text = "Protein:"
        Me.Label7.Top = 3.037!
        Me.Label7.Width = 1.0!
        '
        'Label10
        '
        Me.Label10.Height = 0.2!
        Me.Label10.HyperLink = Nothing
        Me.Label10.Left = 3.792!
        Me.Label10.Name = "Label10"
        Me.Label10.Style = "font-size: 9.75pt; font-weight: bold; text-align: right"
        Me.Label10.Text = "Sodium:"
        Me.Label10.Top = 3.037!
        Me.Label10.Width = 1.0!
        '
        'Label11
        '
        Me.Label11.Height = 0.2!
        Me.Label11.HyperLink = Nothing
        Me.Label11.Left = 3.792!
        Me.Label11.Name = "Label11"
        Me.Label11.Style = "font-size: 9.75pt; font-weight: bold; text-align: right"
        Me.Label11.Text = "Fiber:"
        Me.Label11.Top = 2.837!
        Me.Label11.Width = 1.0!
        '
        'Label12
        '
        Me.Label12.Height = 0.2!
        Me.Label12.HyperLink = Nothing
        Me.Label12.Left = 3.792!
        Me.Label12.Name = "Label12"
        Me.Label12.Style = "font-size: 9.75pt; font-weight: bold; text-align: right"
        Me.Label12.Text = "Cholesterol:"
        Me.Label12.Top = 2.637!
        Me.Label12.Width = 1.0!
        '
        'EnCalories
        '
        Me.EnCalories.Height = 0.2!
        Me.EnCalories.Left = 2.479!
        Me.EnCalories.Name = "EnCalories"
        Me.EnCalories.Text = Nothing
        Me.EnCalories.Top = 2.437!
        Me.EnCalories.Width = 1.313!
        '
        'EnFat
        '
        Me.EnFat.Height = 0.2000001!
        Me.EnFat.Left = 2.479!
        Me.EnFat.Name = "EnFat"
        Me.EnFat.Text = Nothing
        Me.EnFat.Top = 2.637!
        Me.EnFat.Width = 1.313!
        '
        'EnCarbs
        '
        Me.EnCarbs.Height = 0.2000001!
        Me.EnCarbs.Left = 2.479!
        Me.EnCarbs.Name = "EnCarbs"
        Me.EnCarbs.Text = Nothing
        Me.EnCarbs.Top = 2.837!
        Me.EnCarbs.Width = 1.313!
        '
        'EnProtein
        '
        Me.EnProtein.Height = 0.2000001!
        Me.EnProtein.Left = 2.479!
        Me.EnProtein.Name = "EnProtein"
        Me.EnProtein.Text = Nothing
        Me.EnProtein.Top = 3.037!
        Me.EnProtein.Width = 1.313!
        '
        'EnSatFat
        '
        Me.EnSatFat.Height = 0.2000001!
        Me.EnSatFat.Left = 4.792!
        Me.EnSatFat.Name = "EnSatFat"
        Me.EnSatFat.Text = Nothing
        Me.EnSatFat.Top = 2.437!
        Me.EnSatFat.Width = 1.313!
        '
        'EnCholesterol
        '
        Me.EnCholesterol.Height = 0.2000001!
        Me.EnCholesterol.Left = 4.792!
        Me.EnCholesterol.Name = "EnCholesterol"
        Me.EnCholesterol.Text = Nothing
        Me.EnCholesterol.Top = 2.637!
        Me.EnCholesterol.Width = 1.313!
        '
        'EnFiber
        '
        Me.EnFiber.Height = 0.2000001!
        Me.EnFiber.Left = 4.792!
        Me.EnFiber.Name = "EnFiber"
        Me.EnFiber.Text = Nothing
        Me.EnFiber.Top = 2.837!
        Me.EnFiber.Width = 1.313!
        '
        'EnSodium
        '
        Me.EnSodium.Height = 0.2000001!
        Me.EnSodium.Left = 4.792!
        Me.EnSodium.Name = "EnSodium"
        Me.EnSodium.Text = Nothing
        Me.EnSodium.Top = 3.037!
        Me.EnSodium.Width = 1.313!
        '
        'PageFooter1
        '
        Me.PageFooter1.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.Label13, Me.EnProvidedBy, Me.Label14, Me.Label15, Me.LFacility})
        Me.PageFooter1.Height = 0.4581667!
        Me.PageFooter1.Name = "PageFooter1"
        '
        'Label13
        '
        Me.Label13.Height = 0.1879167!
        Me.Label13.HyperLink = Nothing
        Me.Label13.Left = 0.0!
        Me.Label13.Name = "Label13"
        Me.Label13.Style = "font-size: 9.75pt; font-weight: bold; text-align: left"
        Me.Label13.Text = "Provided By:"
        Me.Label13.Top = 0.0!
        Me.Label13.Width = 0.896!
        '
        'EnProvidedBy
        '
        Me.EnProvidedBy.Height = 0.1770833!
        Me.EnProvidedBy.Left = 0.896!
        Me.EnProvidedBy.Name = "EnProvidedBy"
        Me.EnProvidedBy.Text = "TextBox1"
        Me.EnProvidedBy.Top = 0.011!
        Me.EnProvidedBy.Width = 5.219!
        '
        'Label14
        '
        Me.Label14.Height = 0.1351667!
        Me.Label14.HyperLink = Nothing
        Me.Label14.Left = 4.768372E-07!
        Me.Label14.Name = "Label14"
        Me.Label14.Style = "font-size: 7pt; ddo-char-set: 1"
        Me.Label14.Text = "Consult a qualified health professional before starting any exercise and/or nutri" & _
            "tion program."
        Me.Label14.Top = 0.188!
        Me.Label14.Width = 4.25!
        '
        'Label15
        '
        Me.Label15.Height = 0.1351667!
        Me.Label15.HyperLink = Nothing
        Me.Label15.Left = 4.521001!
        Me.Label15.Name = "Label15"
        Me.Label15.Style = "font-size: 7pt; ddo-char-set: 1"
        Me.Label15.Text = "Except as to user supplied materials, Copyright 1995-2019 ElteTo Systems, Inc."
        Me.Label15.Top = 0.323!
        Me.Label15.Width = 3.479!
        '
        'LFacility
        '
        Me.LFacility.Height = 0.1351667!
        Me.LFacility.HyperLink = Nothing
        Me.LFacility.Left = 4.768372E-07!
        Me.LFacility.Name = "LFacility"
        Me.LFacility.Style = "font-size: 7pt; ddo-char-set: 1"
        Me.LFacility.Text = "Facility Info"
        Me.LFacility.Top = 0.323!
        Me.LFacility.Width = 4.521001!
        '
        'RPNutEntree
        '
        Me.MasterReport = False
        Me.PageSettings.PaperHeight = 11.0!
        Me.PageSettings.PaperWidth = 8.5!
        Me.PrintWidth = 8.0!
        Me.Sections.Add(Me.PageHeader1)
        Me.Sections.Add(Me.Detail1)
        Me.Sections.Add(Me.PageFooter1)
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: Arial; font-style: normal; text-decoration: none; font-weight: norm" & _
                    "al; font-size: 10pt; color: Black; ddo-char-set: 204", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 16pt; font-weight: bold", "Heading1", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: Times New Roman; font-size: 14pt; font-weight: bold; font-style: ita" & _
                    "lic", "Heading2", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 13pt; font-weight: bold", "Heading3", "Normal"))
        CType(Me.LTitle, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImLogo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EnPage, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EnDate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LMake, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EnInstructions, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LNumber, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LServing, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LTip, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EnTip, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EnCalories, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EnFat, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EnCarbs, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EnProtein, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EnSatFat, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EnCholesterol, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EnFiber, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EnSodium, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EnProvidedBy, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LFacility, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
    Private WithEvents LTitle As DataDynamics.ActiveReports.Label
    Private WithEvents ImLogo As DataDynamics.ActiveReports.Picture
    Private WithEvents Label2 As DataDynamics.ActiveReports.Label
    Private WithEvents Label3 As DataDynamics.ActiveReports.Label
    Private WithEvents EnPage As DataDynamics.ActiveReports.TextBox
    Private WithEvents EnDate As DataDynamics.ActiveReports.TextBox
    Private WithEvents LMake As DataDynamics.ActiveReports.Label
    Private WithEvents EnInstructions As DataDynamics.ActiveReports.TextBox
    Private WithEvents SubMealReport As DataDynamics.ActiveReports.SubReport
    Private WithEvents LNumber As DataDynamics.ActiveReports.Label
    Private WithEvents LServing As DataDynamics.ActiveReports.Label
    Private WithEvents Label1 As DataDynamics.ActiveReports.Label
    Private WithEvents LTip As DataDynamics.ActiveReports.Label
    Private WithEvents EnTip As DataDynamics.ActiveReports.TextBox
    Private WithEvents Label4 As DataDynamics.ActiveReports.Label
    Private WithEvents Label5 As DataDynamics.ActiveReports.Label
    Private WithEvents Label6 As DataDynamics.ActiveReports.Label
    Private WithEvents Label8 As DataDynamics.ActiveReports.Label
    Private WithEvents Label9 As DataDynamics.ActiveReports.Label
    Private WithEvents Label7 As DataDynamics.ActiveReports.Label
    Private WithEvents Label10 As DataDynamics.ActiveReports.Label
    Private WithEvents Label11 As DataDynamics.ActiveReports.Label
    Private WithEvents Label12 As DataDynamics.ActiveReports.Label
    Private WithEvents EnCalories As DataDynamics.ActiveReports.TextBox
    Private WithEvents EnFat As DataDynamics.ActiveReports.TextBox
    Private WithEvents EnCarbs As DataDynamics.ActiveReports.TextBox
    Private WithEvents EnProtein As DataDynamics.ActiveReports.TextBox
    Private WithEvents EnSatFat As DataDynamics.ActiveReports.TextBox
    Private WithEvents EnCholesterol As DataDynamics.ActiveReports.TextBox
    Private WithEvents EnFiber As DataDynamics.ActiveReports.TextBox
    Private WithEvents EnSodium As DataDynamics.ActiveReports.TextBox
    Private WithEvents Shape1 As DataDynamics.ActiveReports.Shape
    Private WithEvents Shape2 As DataDynamics.ActiveReports.Shape
    Private WithEvents Label13 As DataDynamics.ActiveReports.Label
    Private WithEvents EnProvidedBy As DataDynamics.ActiveReports.TextBox
    Private WithEvents Label14 As DataDynamics.ActiveReports.Label
    Private WithEvents Label15 As DataDynamics.ActiveReports.Label
    Private WithEvents LFacility As DataDynamics.ActiveReports.Label
End Class
