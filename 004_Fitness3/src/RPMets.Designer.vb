<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class RPMets
    Inherits DataDynamics.ActiveReports.ActiveReport

    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
        End If
        MyBase.Dispose(disposing)
    End Sub

    'NOTE: The following procedure is required by the ActiveReports Designer
    'It can be modified using the ActiveReports Designer.
    'Do not modify it using the code editor.
    Private WithEvents PageHeader1 As DataDynamics.ActiveReports.PageHeader
    Private WithEvents Detail1 As DataDynamics.ActiveReports.Detail
    Private WithEvents PageFooter1 As DataDynamics.ActiveReports.PageFooter
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(RPMets))
        Me.PageHeader1 = New DataDynamics.ActiveReports.PageHeader
        Me.ImLogo = New DataDynamics.ActiveReports.Picture
        Me.LTitle = New DataDynamics.ActiveReports.Label
        Me.Label2 = New DataDynamics.ActiveReports.Label
        Me.Label3 = New DataDynamics.ActiveReports.Label
        Me.EnPage = New DataDynamics.ActiveReports.TextBox
        Me.EnDate = New DataDynamics.ActiveReports.TextBox
        Me.Detail1 = New DataDynamics.ActiveReports.Detail
        Me.EnExercise = New DataDynamics.ActiveReports.TextBox
        Me.EnOne = New DataDynamics.ActiveReports.TextBox
        Me.EnThirty = New DataDynamics.ActiveReports.TextBox
        Me.EnSixty = New DataDynamics.ActiveReports.TextBox
        Me.PageFooter1 = New DataDynamics.ActiveReports.PageFooter
        Me.Label8 = New DataDynamics.ActiveReports.Label
        Me.EnProvidedBy = New DataDynamics.ActiveReports.TextBox
        Me.Label14 = New DataDynamics.ActiveReports.Label
        Me.Label15 = New DataDynamics.ActiveReports.Label
        Me.LFacility = New DataDynamics.ActiveReports.Label
        Me.GroupHeader1 = New DataDynamics.ActiveReports.GroupHeader
        Me.Label1 = New DataDynamics.ActiveReports.Label
        Me.Label4 = New DataDynamics.ActiveReports.Label
        Me.Label5 = New DataDynamics.ActiveReports.Label
        Me.Label6 = New DataDynamics.ActiveReports.Label
        Me.Label7 = New DataDynamics.ActiveReports.Label
        Me.LDescription = New DataDynamics.ActiveReports.Label
        Me.EnId = New DataDynamics.ActiveReports.TextBox
        Me.EnHeight = New DataDynamics.ActiveReports.TextBox
        Me.EnAge = New DataDynamics.ActiveReports.TextBox
        Me.EnGender = New DataDynamics.ActiveReports.TextBox
        Me.EnWeight = New DataDynamics.ActiveReports.TextBox
        Me.GroupFooter1 = New DataDynamics.ActiveReports.GroupFooter
        Me.GroupHeader2 = New DataDynamics.ActiveReports.GroupHeader
        Me.Label9 = New DataDynamics.ActiveReports.Label
        Me.Label10 = New DataDynamics.ActiveReports.Label
        Me.Label11 = New DataDynamics.ActiveReports.Label
        Me.Label12 = New DataDynamics.ActiveReports.Label
        Me.Label13 = New DataDynamics.ActiveReports.Label
        Me.GroupFooter2 = New DataDynamics.ActiveReports.GroupFooter
        CType(Me.ImLogo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LTitle, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EnPage, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EnDate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EnExercise, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EnOne, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EnThirty, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EnSixty, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EnProvidedBy, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LFacility, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LDescription, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EnId, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EnHeight, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EnAge, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EnGender, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EnWeight, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'PageHeader1
        '
        Me.PageHeader1.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.ImLogo, Me.LTitle, Me.Label2, Me.Label3, Me.EnPage, Me.EnDate})
        Me.PageHeader1.Height = 0.7604167!
        Me.PageHeader1.Name = "PageHeader1"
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
        'LTitle
        '
        Me.LTitle.Height = 0.531!
        Me.LTitle.HyperLink = Nothing
        Me.LTitle.Left = 1.989!
        Me.LTitle.Name = "LTitle"
        Me.LTitle.Style = "font-size: 15.75pt; font-weight: bold; text-align: center; text-justify: auto"
        Me.LTitle.Text = "Calories Expended By Activity For Sample Client"
        Me.LTitle.Top = 0.011!
        Me.LTitle.Width = 4.0!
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
        Me.Detail1.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.EnExercise, Me.EnOne, Me.EnThirty, Me.EnSixty})
        Me.Detail1.Height = 0.21875!
        Me.Detail1.Name = "Detail1"
        '
        'EnExercise
        '
        Me.EnExercise.Height = 0.219!
        Me.EnExercise.Left = 0.0!
        Me.EnExercise.Name = "EnExercise"
        Me.EnExercise.Text = Nothing
        Me.EnExercise.Top = 0.0!
        Me.EnExercise.Width = 5.146!
        '
        'EnOne
        '
        Me.EnOne.Height = 0.219!
        Me.EnOne.Left = 5.146!
        Me.EnOne.Name = "EnOne"
        Me.EnOne.Text = Nothing
        Me.EnOne.Top = 0.0!
        Me.EnOne.Width = 0.8949997!
        '
        'EnThirty
        '
        Me.EnThirty.Height = 0.219!
        Me.EnThirty.Left = 6.062!
        Me.EnThirty.Name = "EnThirty"
        Me.EnThirty.Text = Nothing
        Me.EnThirty.Top = 0.0!
        Me.EnThirty.Width = 0.99!
        '
        'EnSixty
        '
        Me.EnSixty.Height = 0.219!
        Me.EnSixty.Left = 7.052001!
        Me.EnSixty.Name = "EnSixty"
        Me.EnSixty.Text = Nothing
        Me.EnSixty.Top = 0.0!
        Me.EnSixty.Width = 0.9479995!
        '
        'PageFooter1
        '
        Me.PageFooter1.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.Label8, Me.EnProvidedBy, Me.Label14, Me.Label15, Me.LFacility})
        Me.PageFooter1.Height = 0.4581667!
        Me.PageFooter1.Name = "PageFooter1"
        '
        'Label8
        '
        Me.Label8.Height = 0.1879167!
        Me.Label8.HyperLink = Nothing
        Me.Label8.Left = 0.0!
        Me.Label8.Name = "Label8"
        Me.Label8.Style = "font-size: 9.75pt; font-weight: bold; text-align: left"
        Me.Label8.Text = "Provided By:"
        Me.Label8.Top = 0.0!
        Me.Label8.Width = 0.896!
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
        Me.Label14.Text = "Consult a qualified health professional before starting any exercise and/or nutrit" & _
            "ion program."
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
        'GroupHeader1
        '
        Me.GroupHeader1.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.Label1, Me.Label4, Me.Label5, Me.Label6, Me.Label7, Me.LDescription, Me.EnId, Me.EnHeight, Me.EnAge, Me.EnGender, Me.EnWeight})
        Me.GroupHeader1.Height = 1.0625!
        Me.GroupHeader1.Name = "GroupHeader1"
        '
        'Label1
        '
        Me.Label1.Height = 0.219!
        Me.Label1.HyperLink = Nothing
        Me.Label1.Left = 1.7805!
        Me.Label1.Name = "Label1"
        Me.Label1.Style = "font-size: 9.75pt; font-weight: bold; text-align: right"
        Me.Label1.Text = "Client Id:"
        Me.Label1.Top = 0.0685!
        Me.Label1.Width = 1.156083!
        '
        'Label4
        '
        Me.Label4.Height = 0.219!
        Me.Label4.HyperLink = Nothing
        Me.Label4.Left = 1.7805!
        Me.Label4.Name = "Label4"
        Me.Label4.Style = "font-size: 9.75pt; font-weight: bold; text-align: right"
        Me.Label4.Text = "Client Height:"
        Me.Label4.Top = 0.287!
        Me.Label4.Width = 1.156083!
        '
        'Label5
        '
        Me.Label5.Height = 0.219!
        Me.Label5.HyperLink = Nothing
        Me.Label5.Left = 1.7805!
        Me.Label5.Name = "Label5"
        Me.Label5.Style = "font-size: 9.75pt; font-weight: bold; text-align: right"
        Me.Label5.Text = "Client Age:"
        Me.Label5.Top = 0.506!
        Me.Label5.Width = 1.156083!
        '
        'Label6
        '
        Me.Label6.Height = 0.219!
        Me.Label6.HyperLink = Nothing
        Me.Label6.Left = 4.1665!
        Me.Label6.Name = "Label6"
        Me.Label6.Style = "font-size: 9.75pt; font-weight: bold; text-align: right"
        Me.Label6.Text = "Client Gender:"
        Me.Label6.Top = 0.06900001!
        Me.Label6.Width = 1.063!
        '
        'Label7
        '
        Me.Label7.Height = 0.219!
        Me.Label7.HyperLink = Nothing
        Me.Label7.Left = 4.1665!
        Me.Label7.Name = "Label7"
        Me.Label7.Style = "font-size: 9.75pt; font-weight: bold; text-align: right"
        Me.Label7.Text = "Client Weight:"
        Me.Label7.Top = 0.288!
        Me.Label7.Width = 1.063!
        '
        'LDescription
        '
        Me.LDescription.Height = 0.1666667!
        Me.LDescription.HyperLink = Nothing
        Me.LDescription.Left = 0.8750001!
        Me.LDescription.Name = "LDescription"
        Me.LDescription.Style = "font-size: 9.75pt; font-weight: bold; text-align: center"
        Me.LDescription.Text = "All Calorie calculations are based upon a 200 Pound Male."
        Me.LDescription.Top = 0.7920001!
        Me.LDescription.Width = 5.781001!
        '
        'EnId
        '
        Me.EnId.Height = 0.219!
        Me.EnId.Left = 2.9365!
        Me.EnId.Name = "EnId"
        Me.EnId.Text = Nothing
        Me.EnId.Top = 0.06900001!
        Me.EnId.Width = 1.23!
        '
        'EnHeight
        '
        Me.EnHeight.Height = 0.219!
        Me.EnHeight.Left = 2.9365!
        Me.EnHeight.Name = "EnHeight"
        Me.EnHeight.Text = Nothing
        Me.EnHeight.Top = 0.288!
        Me.EnHeight.Width = 1.23!
        '
        'EnAge
        '
        Me.EnAge.Height = 0.219!
        Me.EnAge.Left = 2.9365!
        Me.EnAge.Name = "EnAge"
        Me.EnAge.Text = Nothing
        Me.EnAge.Top = 0.506!
        Me.EnAge.Width = 1.23!
        '
        'EnGender
        '
        Me.EnGender.Height = 0.219!
        Me.EnGender.Left = 5.2295!
        Me.EnGender.Name = "EnGender"
        Me.EnGender.Text = Nothing
        Me.EnGender.Top = 0.06900001!
        Me.EnGender.Width = 0.99!
        '
        'EnWeight
        '
        Me.EnWeight.Height = 0.219!
        Me.EnWeight.Left = 5.2295!
        Me.EnWeight.Name = "EnWeight"
        Me.EnWeight.Text = Nothing
        Me.EnWeight.Top = 0.288!
        Me.EnWeight.Width = 0.99!
        '
        'GroupFooter1
        '
        Me.GroupFooter1.Height = 0.0!
        Me.GroupFooter1.Name = "GroupFooter1"
        '
        'GroupHeader2
        '
        Me.GroupHeader2.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.Label9, Me.Label10, Me.Label11, Me.Label12, Me.Label13})
        Me.GroupHeader2.Height = 0.21925!
        Me.GroupHeader2.Name = "GroupHeader2"
        Me.GroupHeader2.RepeatStyle = DataDynamics.ActiveReports.RepeatStyle.OnPage
        '
        'Label9
        '
        Me.Label9.Height = 0.219!
        Me.Label9.HyperLink = Nothing
        Me.Label9.Left = 0.0!
        Me.Label9.Name = "Label9"
        Me.Label9.Style = "font-size: 9.75pt; font-weight: bold; text-align: left"
        Me.Label9.Text = "Exercise"
        Me.Label9.Top = 0.0!
        Me.Label9.Width = 1.156083!
        '
        'Label10
        '
        Me.Label10.Height = 0.219!
        Me.Label10.HyperLink = Nothing
        Me.Label10.Left = 5.146!
        Me.Label10.Name = "Label10"
        Me.Label10.Style = "font-size: 9.75pt; font-weight: bold; text-align: left"
        Me.Label10.Text = "1 minute"
        Me.Label10.Top = 0.0!
        Me.Label10.Width = 0.6250002!
        '
        'Label11
        '
        Me.Label11.Height = 0.219!
        Me.Label11.HyperLink = Nothing
        Me.Label11.Left = 6.041!
        Me.Label11.Name = "Label11"
        Me.Label11.Style = "font-size: 9.75pt; font-weight: bold; text-align: left"
        Me.Label11.Text = "30 minutes"
        Me.Label11.Top = 0.0!
        Me.Label11.Width = 0.8020003!
        '
        'Label12
        '
        Me.Label12.Height = 0.219!
        Me.Label12.HyperLink = Nothing
        Me.Label12.Left = 7.052001!
        Me.Label12.Name = "Label12"
        Me.Label12.Style = "font-size: 9.75pt; font-weight: bold; text-align: left"
        Me.Label12.Text = "60 minutes"
        Me.Label12.Top = 0.0!
        Me.Label12.Width = 0.7810004!
        '
        'Label13
        '
        Me.Label13.Height = 0.219!
        Me.Label13.HyperLink = Nothing
        Me.Label13.Left = 4.104!
        Me.Label13.Name = "Label13"
        Me.Label13.Style = "font-size: 9.75pt; font-weight: bold; text-align: left"
        Me.Label13.Text = "Calories per:"
        Me.Label13.Top = 0.0!
        Me.Label13.Width = 0.9060004!
        '
        'GroupFooter2
        '
        Me.GroupFooter2.Height = 0.0!
        Me.GroupFooter2.Name = "GroupFooter2"
        '
        'RPMets
        '
        Me.MasterReport = False
        Me.PageSettings.PaperHeight = 11.0!
        Me.PageSettings.PaperWidth = 8.5!
        Me.PrintWidth = 8.0!
        Me.Sections.Add(Me.PageHeader1)
        Me.Sections.Add(Me.GroupHeader1)
        Me.Sections.Add(Me.GroupHeader2)
        Me.Sections.Add(Me.Detail1)
        Me.Sections.Add(Me.GroupFooter2)
        Me.Sections.Add(Me.GroupFooter1)
        Me.Sections.Add(Me.PageFooter1)
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: Arial; font-style: normal; text-decoration: none; font-weight: normal; fo" & _
                    "nt-size: 10pt; color: Black; ddo-char-set: 204", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 16pt; font-weight: bold", "Heading1", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: Times New Roman; font-size: 14pt; font-weight: bold; font-style: italic", "Heading2", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 13pt; font-weight: bold", "Heading3", "Normal"))
        CType(Me.ImLogo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LTitle, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EnPage, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EnDate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EnExercise, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EnOne, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EnThirty, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EnSixty, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EnProvidedBy, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LFacility, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LDescription, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EnId, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EnHeight, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EnAge, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EnGender, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EnWeight, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
    Private WithEvents ImLogo As DataDynamics.ActiveReports.Picture
    Private WithEvents LTitle As DataDynamics.ActiveReports.Label
    Private WithEvents Label2 As DataDynamics.ActiveReports.Label
    Private WithEvents Label3 As DataDynamics.ActiveReports.Label
    Private WithEvents EnPage As DataDynamics.ActiveReports.TextBox
    Private WithEvents EnDate As DataDynamics.ActiveReports.TextBox
    Private WithEvents GroupHeader1 As DataDynamics.ActiveReports.GroupHeader
    Private WithEvents Label1 As DataDynamics.ActiveReports.Label
    Private WithEvents Label4 As DataDynamics.ActiveReports.Label
    Private WithEvents Label5 As DataDynamics.ActiveReports.Label
    Private WithEvents Label6 As DataDynamics.ActiveReports.Label
    Private WithEvents Label7 As DataDynamics.ActiveReports.Label
    Private WithEvents LDescription As DataDynamics.ActiveReports.Label
    Private WithEvents GroupFooter1 As DataDynamics.ActiveReports.GroupFooter
    Private WithEvents GroupHeader2 As DataDynamics.ActiveReports.GroupHeader
    Private WithEvents Label9 As DataDynamics.ActiveReports.Label
    Private WithEvents GroupFooter2 As DataDynamics.ActiveReports.GroupFooter
    Private WithEvents EnId As DataDynamics.ActiveReports.TextBox
    Private WithEvents EnHeight As DataDynamics.ActiveReports.TextBox
    Private WithEvents EnAge As DataDynamics.ActiveReports.TextBox
    Private WithEvents EnGender As DataDynamics.ActiveReports.TextBox
    Private WithEvents EnWeight As DataDynamics.ActiveReports.TextBox
    Private WithEvents Label10 As DataDynamics.ActiveReports.Label
    Private WithEvents Label11 As DataDynamics.ActiveReports.Label
    Private WithEvents Label12 As DataDynamics.ActiveReports.Label
    Private WithEvents Label13 As DataDynamics.ActiveReports.Label
    Private WithEvents EnExercise As DataDynamics.ActiveReports.TextBox
    Private WithEvents EnOne As DataDynamics.ActiveReports.TextBox
    Private WithEvents EnThirty As DataDynamics.ActiveReports.TextBox
    Private WithEvents EnSixty As DataDynamics.ActiveReports.TextBox
    Private WithEvents Label8 As DataDynamics.ActiveReports.Label
    Private WithEvents EnProvidedBy As DataDynamics.ActiveReports.TextBox
    Private WithEvents Label14 As DataDynamics.ActiveReports.Label
    Private WithEvents Label15 As DataDynamics.ActiveReports.Label
    Private WithEvents LFacility As DataDynamics.ActiveReports.Label
End Class
