<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class RPGroupResults
    Inherits DataDynamics.ActiveReports.ActiveReport

    'Form overrides dispose to clean up the component list.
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
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(RPGroupResults))
        Me.PageHeader1 = New DataDynamics.ActiveReports.PageHeader()
        Me.Label1 = New DataDynamics.ActiveReports.Label()
        Me.ImLogo = New DataDynamics.ActiveReports.Picture()
        Me.Label2 = New DataDynamics.ActiveReports.Label()
        Me.Label3 = New DataDynamics.ActiveReports.Label()
        Me.EnPage = New DataDynamics.ActiveReports.TextBox()
        Me.EnDate = New DataDynamics.ActiveReports.TextBox()
        Me.Detail1 = New DataDynamics.ActiveReports.Detail()
        Me.EnTestDate = New DataDynamics.ActiveReports.TextBox()
        Me.EnId = New DataDynamics.ActiveReports.TextBox()
        Me.EnName = New DataDynamics.ActiveReports.TextBox()
        Me.EnResult = New DataDynamics.ActiveReports.TextBox()
        Me.EnRanking = New DataDynamics.ActiveReports.TextBox()
        Me.EnAge = New DataDynamics.ActiveReports.TextBox()
        Me.EnTrainer = New DataDynamics.ActiveReports.TextBox()
        Me.PageFooter1 = New DataDynamics.ActiveReports.PageFooter()
        Me.Label5 = New DataDynamics.ActiveReports.Label()
        Me.EnProvidedBy = New DataDynamics.ActiveReports.TextBox()
        Me.LFacility = New DataDynamics.ActiveReports.Label()
        Me.Label6 = New DataDynamics.ActiveReports.Label()
        Me.Label24 = New DataDynamics.ActiveReports.Label()
        Me.GroupHeader1 = New DataDynamics.ActiveReports.GroupHeader()
        Me.Shape1 = New DataDynamics.ActiveReports.Shape()
        Me.Label4 = New DataDynamics.ActiveReports.Label()
        Me.Label7 = New DataDynamics.ActiveReports.Label()
        Me.Label8 = New DataDynamics.ActiveReports.Label()
        Me.Label9 = New DataDynamics.ActiveReports.Label()
        Me.Label10 = New DataDynamics.ActiveReports.Label()
        Me.Label12 = New DataDynamics.ActiveReports.Label()
        Me.Label13 = New DataDynamics.ActiveReports.Label()
        Me.EnCategory1 = New DataDynamics.ActiveReports.TextBox()
        Me.EnCategory2 = New DataDynamics.ActiveReports.TextBox()
        Me.EnCategory4 = New DataDynamics.ActiveReports.TextBox()
        Me.EnCategory5 = New DataDynamics.ActiveReports.TextBox()
        Me.EnStart = New DataDynamics.ActiveReports.TextBox()
        Me.EnEnd = New DataDynamics.ActiveReports.TextBox()
        Me.EnGender = New DataDynamics.ActiveReports.TextBox()
        Me.Label21 = New DataDynamics.ActiveReports.Label()
        Me.EnCategory3 = New DataDynamics.ActiveReports.TextBox()
        Me.Label22 = New DataDynamics.ActiveReports.Label()
        Me.EnCategory6 = New DataDynamics.ActiveReports.TextBox()
        Me.Label25 = New DataDynamics.ActiveReports.Label()
        Me.Label26 = New DataDynamics.ActiveReports.Label()
        Me.EnTotalClients = New DataDynamics.ActiveReports.TextBox()
        Me.GroupFooter1 = New DataDynamics.ActiveReports.GroupFooter()
        Me.GroupHeader2 = New DataDynamics.ActiveReports.GroupHeader()
        Me.Label27 = New DataDynamics.ActiveReports.Label()
        Me.Label28 = New DataDynamics.ActiveReports.Label()
        Me.Label11 = New DataDynamics.ActiveReports.Label()
        Me.Label17 = New DataDynamics.ActiveReports.Label()
        Me.Label14 = New DataDynamics.ActiveReports.Label()
        Me.Label15 = New DataDynamics.ActiveReports.Label()
        Me.Label16 = New DataDynamics.ActiveReports.Label()
        Me.Line1 = New DataDynamics.ActiveReports.Line()
        Me.Label19 = New DataDynamics.ActiveReports.Label()
        Me.EnTestName = New DataDynamics.ActiveReports.TextBox()
        Me.CrossSectionBox1 = New DataDynamics.ActiveReports.CrossSectionBox()
        Me.Label18 = New DataDynamics.ActiveReports.Label()
        Me.Label23 = New DataDynamics.ActiveReports.Label()
        Me.EnMedian = New DataDynamics.ActiveReports.TextBox()
        Me.EnAverage = New DataDynamics.ActiveReports.TextBox()
        Me.GroupFooter2 = New DataDynamics.ActiveReports.GroupFooter()
        Me.Label20 = New DataDynamics.ActiveReports.Label()
        Me.EnAverageResult = New DataDynamics.ActiveReports.TextBox()
        Me.Line2 = New DataDynamics.ActiveReports.Line()
        CType(Me.Label1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImLogo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EnPage, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EnDate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EnTestDate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EnId, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EnName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EnResult, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EnRanking, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EnAge, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EnTrainer, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EnProvidedBy, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LFacility, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label24, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EnCategory1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EnCategory2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EnCategory4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EnCategory5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EnStart, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EnEnd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EnGender, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EnCategory3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label22, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EnCategory6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label25, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label26, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EnTotalClients, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label27, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label28, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EnTestName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label23, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EnMedian, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EnAverage, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EnAverageResult, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'PageHeader1
        '
        Me.PageHeader1.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.Label1, Me.ImLogo, Me.Label2, Me.Label3, Me.EnPage, Me.EnDate})
        Me.PageHeader1.Height = 0.74!
        Me.PageHeader1.Name = "PageHeader1"
        '
        'Label1
        '
        Me.Label1.Height = 0.271!
        Me.Label1.HyperLink = Nothing
        Me.Label1.Left = 1.989!
        Me.Label1.Name = "Label1"
        Me.Label1.Style = "font-size: 15.75pt; font-weight: bold; text-align: center; text-justify: auto"
        Me.Label1.Text = "Group Results By Test"
        Me.Label1.Top = 0.011!
        Me.Label1.Width = 4.0!
        '
        'ImLogo
        '
        Me.ImLogo.Height = 0.74!
        Me.ImLogo.HyperLink = Nothing
        Me.ImLogo.ImageData = Nothing
        Me.ImLogo.Left = 0!
        Me.ImLogo.Name = "ImLogo"
        Me.ImLogo.SizeMode = DataDynamics.ActiveReports.SizeModes.Zoom
        Me.ImLogo.Top = 0!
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
        Me.Label2.Top = 0!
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
        Me.EnPage.Top = 0!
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
        Me.Detail1.ColumnSpacing = 0!
        Me.Detail1.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.EnTestDate, Me.EnId, Me.EnName, Me.EnResult, Me.EnRanking, Me.EnAge, Me.EnTrainer})
        Me.Detail1.Height = 0.2!
        Me.Detail1.Name = "Detail1"
        '
        'EnTestDate
        '
        Me.EnTestDate.Height = 0.2!
        Me.EnTestDate.Left = 0!
        Me.EnTestDate.Name = "EnTestDate"
        Me.EnTestDate.Text = Nothing
        Me.EnTestDate.Top = 0!
        Me.EnTestDate.Width = 0.7500001!
        '
        'EnId
        '
        Me.EnId.Height = 0.2!
        Me.EnId.Left = 0.979!
        Me.EnId.Name = "EnId"
        Me.EnId.Text = Nothing
        Me.EnId.Top = 0!
        Me.EnId.Width = 0.7179999!
        '
        'EnName
        '
        Me.EnName.Height = 0.2!
        Me.EnName.Left = 1.75!
        Me.EnName.Name = "EnName"
        Me.EnName.Text = Nothing
        Me.EnName.Top = 0!
        Me.EnName.Width = 1.843!
        '
        'EnResult
        '
        Me.EnResult.Height = 0.2!
        Me.EnResult.Left = 4.114!
        Me.EnResult.Name = "EnResult"
        Me.EnResult.Text = Nothing
        Me.EnResult.Top = 0!
        Me.EnResult.Width = 1.302!
        '
        'EnRanking
        '
        Me.EnRanking.Height = 0.2!
        Me.EnRanking.Left = 5.416!
        Me.EnRanking.Name = "EnRanking"
        Me.EnRanking.Text = Nothing
        Me.EnRanking.Top = 0!
        Me.EnRanking.Width = 0.6150002!
        '
        'EnAge
        '
        Me.EnAge.Height = 0.2!
        Me.EnAge.Left = 3.604!
        Me.EnAge.Name = "EnAge"
        Me.EnAge.Text = Nothing
        Me.EnAge.Top = 0!
        Me.EnAge.Width = 0.5100002!
        '
        'EnTrainer
        '
        Me.EnTrainer.Height = 0.2!
        Me.EnTrainer.Left = 6.115!
        Me.EnTrainer.Name = "EnTrainer"
        Me.EnTrainer.Text = Nothing
        Me.EnTrainer.Top = 0!
        Me.EnTrainer.Width = 1.885!
        '
        'PageFooter1
        '
        Me.PageFooter1.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.Label5, Me.EnProvidedBy, Me.LFacility, Me.Label6, Me.Label24})
        Me.PageFooter1.Height = 0.4581667!
        Me.PageFooter1.Name = "PageFooter1"
        '
        'Label5
        '
        Me.Label5.Height = 0.1879167!
        Me.Label5.HyperLink = Nothing
        Me.Label5.Left = 0!
        Me.Label5.Name = "Label5"
        Me.Label5.Style = "font-size: 9.75pt; font-weight: bold; text-align: left"
        Me.Label5.Text = "Provided By:"
        Me.Label5.Top = 0!
        Me.Label5.Width = 0.896!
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
        'Label6
        '
        Me.Label6.Height = 0.1351667!
        Me.Label6.HyperLink = Nothing
        Me.Label6.Left = 4.521001!
        Me.Label6.Name = "Label6"
        Me.Label6.Style = "font-size: 7pt; ddo-char-set: 1"
        Me.Label6.Text = "Except as to user supplied materials, Copyright 1995-2019 ElteTo Systems, Inc."
        Me.Label6.Top = 0.323!
        Me.Label6.Width = 3.479!
        '
        'Label24
        '
        Me.Label24.Height = 0.1351667!
        Me.Label24.HyperLink = Nothing
        Me.Label24.Left = 4.768372E-07!
        Me.Label24.Name = "Label24"
        Me.Label24.Style = "font-size: 7pt; ddo-char-set: 1"
        Me.Label24.Text = "Consult a qualified health professional before starting any exercise and/or nutrit" & _
            "ion program."
        Me.Label24.Top = 0.188!
        Me.Label24.Width = 4.25!
        '
        'GroupHeader1
        '
        Me.GroupHeader1.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.Shape1, Me.Label4, Me.Label7, Me.Label8, Me.Label9, Me.Label10, Me.Label12, Me.Label13, Me.EnCategory1, Me.EnCategory2, Me.EnCategory4, Me.EnCategory5, Me.EnStart, Me.EnEnd, Me.EnGender, Me.Label21, Me.EnCategory3, Me.Label22, Me.EnCategory6, Me.Label25, Me.Label26, Me.EnTotalClients})
        Me.GroupHeader1.Height = 1.511583!
        Me.GroupHeader1.Name = "GroupHeader1"
        '
        'Shape1
        '
        Me.Shape1.BackColor = System.Drawing.Color.FromArgb(CType(CType(176, Byte), Integer), CType(CType(196, Byte), Integer), CType(CType(222, Byte), Integer))
        Me.Shape1.Height = 1.2!
        Me.Shape1.Left = 0.7500001!
        Me.Shape1.Name = "Shape1"
        Me.Shape1.RoundingRadius = 9.999999!
        Me.Shape1.Top = 0.281!
        Me.Shape1.Width = 6.5!
        '
        'Label4
        '
        Me.Label4.Height = 0.2!
        Me.Label4.HyperLink = Nothing
        Me.Label4.Left = 2.948!
        Me.Label4.Name = "Label4"
        Me.Label4.Style = "font-size: 9.75pt; font-weight: bold; text-align: right"
        Me.Label4.Text = "Gender:"
        Me.Label4.Top = 0.281!
        Me.Label4.Width = 1.0!
        '
        'Label7
        '
        Me.Label7.Height = 0.2!
        Me.Label7.HyperLink = Nothing
        Me.Label7.Left = 2.208!
        Me.Label7.Name = "Label7"
        Me.Label7.Style = "font-size: 9.75pt; font-weight: bold; text-align: right"
        Me.Label7.Text = "Start Age:"
        Me.Label7.Top = 0.481!
        Me.Label7.Width = 1.0!
        '
        'Label8
        '
        Me.Label8.Height = 0.2!
        Me.Label8.HyperLink = Nothing
        Me.Label8.Left = 0.7500001!
        Me.Label8.Name = "Label8"
        Me.Label8.Style = "font-size: 9.75pt; font-weight: bold; text-align: right"
        Me.Label8.Text = "Category 1:"
        Me.Label8.Top = 0.681!
        Me.Label8.Width = 1.0!
        '
        'Label9
        '
        Me.Label9.Height = 0.2!
        Me.Label9.HyperLink = Nothing
        Me.Label9.Left = 0.7500001!
        Me.Label9.Name = "Label9"
        Me.Label9.Style = "font-size: 9.75pt; font-weight: bold; text-align: right"
        Me.Label9.Text = "Category 2:"
        Me.Label9.Top = 0.8810001!
        Me.Label9.Width = 1.0!
        '
        'Label10
        '
        Me.Label10.Height = 0.2!
        Me.Label10.HyperLink = Nothing
        Me.Label10.Left = 4.0!
        Me.Label10.Name = "Label10"
        Me.Label10.Style = "font-size: 9.75pt; font-weight: bold; text-align: right"
        Me.Label10.Text = "End Age:"
        Me.Label10.Top = 0.481!
        Me.Label10.Width = 1.0!
        '
        'Label12
        '
        Me.Label12.Height = 0.2!
        Me.Label12.HyperLink = Nothing
        Me.Label12.Left = 4.0!
        Me.Label12.Name = "Label12"
        Me.Label12.Style = "font-size: 9.75pt; font-weight: bold; text-align: right"
        Me.Label12.Text = "Category 4:"
        Me.Label12.Top = 0.681!
        Me.Label12.Width = 1.0!
        '
        'Label13
        '
        Me.Label13.Height = 0.2!
        Me.Label13.HyperLink = Nothing
        Me.Label13.Left = 4.0!
        Me.Label13.Name = "Label13"
        Me.Label13.Style = "font-size: 9.75pt; font-weight: bold; text-align: right"
        Me.Label13.Text = "Category 5:"
        Me.Label13.Top = 0.8810001!
        Me.Label13.Width = 1.0!
        '
        'EnCategory1
        '
        Me.EnCategory1.CanGrow = False
        Me.EnCategory1.Height = 0.2!
        Me.EnCategory1.Left = 1.75!
        Me.EnCategory1.Name = "EnCategory1"
        Me.EnCategory1.Text = "TextBox1"
        Me.EnCategory1.Top = 0.681!
        Me.EnCategory1.Width = 2.25!
        '
        'EnCategory2
        '
        Me.EnCategory2.CanGrow = False
        Me.EnCategory2.Height = 0.2!
        Me.EnCategory2.Left = 1.75!
        Me.EnCategory2.Name = "EnCategory2"
        Me.EnCategory2.Text = "TextBox1"
        Me.EnCategory2.Top = 0.8810001!
        Me.EnCategory2.Width = 2.25!
        '
        'EnCategory4
        '
        Me.EnCategory4.CanGrow = False
        Me.EnCategory4.Height = 0.2!
        Me.EnCategory4.Left = 5.0!
        Me.EnCategory4.Name = "EnCategory4"
        Me.EnCategory4.Text = "TextBox1"
        Me.EnCategory4.Top = 0.681!
        Me.EnCategory4.Width = 2.25!
        '
        'EnCategory5
        '
        Me.EnCategory5.CanGrow = False
        Me.EnCategory5.Height = 0.2!
        Me.EnCategory5.Left = 5.0!
        Me.EnCategory5.Name = "EnCategory5"
        Me.EnCategory5.Text = "TextBox1"
        Me.EnCategory5.Top = 0.8810001!
        Me.EnCategory5.Width = 2.25!
        '
        'EnStart
        '
        Me.EnStart.Height = 0.2!
        Me.EnStart.Left = 3.208!
        Me.EnStart.Name = "EnStart"
        Me.EnStart.Text = "TextBox6"
        Me.EnStart.Top = 0.481!
        Me.EnStart.Width = 0.792!
        '
        'EnEnd
        '
        Me.EnEnd.Height = 0.2!
        Me.EnEnd.Left = 5.0!
        Me.EnEnd.Name = "EnEnd"
        Me.EnEnd.Text = "TextBox6"
        Me.EnEnd.Top = 0.481!
        Me.EnEnd.Width = 0.792!
        '
        'EnGender
        '
        Me.EnGender.Height = 0.2!
        Me.EnGender.Left = 3.948!
        Me.EnGender.Name = "EnGender"
        Me.EnGender.Text = "TextBox1"
        Me.EnGender.Top = 0.281!
        Me.EnGender.Width = 1.104!
        '
        'Label21
        '
        Me.Label21.Height = 0.2!
        Me.Label21.HyperLink = Nothing
        Me.Label21.Left = 0.7500002!
        Me.Label21.Name = "Label21"
        Me.Label21.Style = "font-size: 9.75pt; font-weight: bold; text-align: right"
        Me.Label21.Text = "Category 3:"
        Me.Label21.Top = 1.081!
        Me.Label21.Width = 1.0!
        '
        'EnCategory3
        '
        Me.EnCategory3.CanGrow = False
        Me.EnCategory3.Height = 0.2!
        Me.EnCategory3.Left = 1.75!
        Me.EnCategory3.Name = "EnCategory3"
        Me.EnCategory3.Text = "TextBox1"
        Me.EnCategory3.Top = 1.071!
        Me.EnCategory3.Width = 2.25!
        '
        'Label22
        '
        Me.Label22.Height = 0.2!
        Me.Label22.HyperLink = Nothing
        Me.Label22.Left = 4.0!
        Me.Label22.Name = "Label22"
        Me.Label22.Style = "font-size: 9.75pt; font-weight: bold; text-align: right"
        Me.Label22.Text = "Category 6:"
        Me.Label22.Top = 1.071!
        Me.Label22.Width = 1.0!
        '
        'EnCategory6
        '
        Me.EnCategory6.CanGrow = False
        Me.EnCategory6.Height = 0.2!
        Me.EnCategory6.Left = 5.0!
        Me.EnCategory6.Name = "EnCategory6"
        Me.EnCategory6.Text = "TextBox1"
        Me.EnCategory6.Top = 1.071!
        Me.EnCategory6.Width = 2.25!
        '
        'Label25
        '
        Me.Label25.Height = 0.2!
        Me.Label25.HyperLink = Nothing
        Me.Label25.Left = 0!
        Me.Label25.Name = "Label25"
        Me.Label25.Style = ""
        Me.Label25.Text = "Ranking by test of each client, as determined by the criteria below. It uses the " & _
            "most recent test in the date range for each client."
        Me.Label25.Top = 0!
        Me.Label25.Width = 8.0!
        '
        'Label26
        '
        Me.Label26.Height = 0.2!
        Me.Label26.HyperLink = Nothing
        Me.Label26.Left = 3.0!
        Me.Label26.Name = "Label26"
        Me.Label26.Style = "font-size: 9.75pt; font-weight: bold; text-align: right"
        Me.Label26.Text = "Total Clients:"
        Me.Label26.Top = 1.281!
        Me.Label26.Width = 1.0!
        '
        'EnTotalClients
        '
        Me.EnTotalClients.Height = 0.2!
        Me.EnTotalClients.Left = 4.0!
        Me.EnTotalClients.Name = "EnTotalClients"
        Me.EnTotalClients.Text = "TextBox1"
        Me.EnTotalClients.Top = 1.281!
        Me.EnTotalClients.Width = 1.104!
        '
        'GroupFooter1
        '
        Me.GroupFooter1.Height = 0!
        Me.GroupFooter1.Name = "GroupFooter1"
        '
        'GroupHeader2
        '
        Me.GroupHeader2.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.Label27, Me.Label28, Me.Label11, Me.Label17, Me.Label14, Me.Label15, Me.Label16, Me.Line1, Me.Label19, Me.EnTestName, Me.CrossSectionBox1, Me.Label18, Me.Label23, Me.EnMedian, Me.EnAverage})
        Me.GroupHeader2.DataField = "Description"
        Me.GroupHeader2.GroupKeepTogether = DataDynamics.ActiveReports.GroupKeepTogether.All
        Me.GroupHeader2.Height = 0.5041666!
        Me.GroupHeader2.Name = "GroupHeader2"
        '
        'Label27
        '
        Me.Label27.Height = 0.2!
        Me.Label27.HyperLink = Nothing
        Me.Label27.Left = 3.593!
        Me.Label27.Name = "Label27"
        Me.Label27.Style = "font-size: 9.75pt; font-weight: bold; text-align: left"
        Me.Label27.Text = "Age"
        Me.Label27.Top = 0.25!
        Me.Label27.Width = 0.521!
        '
        'Label28
        '
        Me.Label28.Height = 0.2!
        Me.Label28.HyperLink = Nothing
        Me.Label28.Left = 6.115!
        Me.Label28.Name = "Label28"
        Me.Label28.Style = "font-size: 9.75pt; font-weight: bold; text-align: left"
        Me.Label28.Text = "Trainer Name"
        Me.Label28.Top = 0.25!
        Me.Label28.Width = 1.885!
        '
        'Label11
        '
        Me.Label11.Height = 0.2!
        Me.Label11.HyperLink = Nothing
        Me.Label11.Left = 0!
        Me.Label11.Name = "Label11"
        Me.Label11.Style = "font-size: 9.75pt; font-weight: bold; text-align: left"
        Me.Label11.Text = "Test Date"
        Me.Label11.Top = 0.25!
        Me.Label11.Width = 0.7500001!
        '
        'Label17
        '
        Me.Label17.Height = 0.2!
        Me.Label17.HyperLink = Nothing
        Me.Label17.Left = 5.416!
        Me.Label17.Name = "Label17"
        Me.Label17.Style = "font-size: 9.75pt; font-weight: bold; text-align: left"
        Me.Label17.Text = "Ranking"
        Me.Label17.Top = 0.25!
        Me.Label17.Width = 0.6150001!
        '
        'Label14
        '
        Me.Label14.Height = 0.2!
        Me.Label14.HyperLink = Nothing
        Me.Label14.Left = 4.114!
        Me.Label14.Name = "Label14"
        Me.Label14.Style = "font-size: 9.75pt; font-weight: bold; text-align: left"
        Me.Label14.Text = "Result"
        Me.Label14.Top = 0.25!
        Me.Label14.Width = 0.6150001!
        '
        'Label15
        '
        Me.Label15.Height = 0.2!
        Me.Label15.HyperLink = Nothing
        Me.Label15.Left = 0.979!
        Me.Label15.Name = "Label15"
        Me.Label15.Style = "font-size: 9.75pt; font-weight: bold; text-align: left"
        Me.Label15.Text = "Client Id"
        Me.Label15.Top = 0.25!
        Me.Label15.Width = 0.6150001!
        '
        'Label16
        '
        Me.Label16.Height = 0.2!
        Me.Label16.HyperLink = Nothing
        Me.Label16.Left = 1.697!
        Me.Label16.Name = "Label16"
        Me.Label16.Style = "font-size: 9.75pt; font-weight: bold; text-align: left"
        Me.Label16.Text = "Client Name"
        Me.Label16.Top = 0.25!
        Me.Label16.Width = 1.896!
        '
        'Line1
        '
        Me.Line1.Height = 0!
        Me.Line1.Left = 0!
        Me.Line1.LineWeight = 1.0!
        Me.Line1.Name = "Line1"
        Me.Line1.Top = 0.45!
        Me.Line1.Width = 8.0!
        Me.Line1.X1 = 0!
        Me.Line1.X2 = 8.0!
        Me.Line1.Y1 = 0.45!
        Me.Line1.Y2 = 0.45!
        '
        'Label19
        '
        Me.Label19.Height = 0.2!
        Me.Label19.HyperLink = Nothing
        Me.Label19.Left = 0!
        Me.Label19.Name = "Label19"
        Me.Label19.Style = "font-size: 9.75pt; font-weight: bold; text-align: left"
        Me.Label19.Text = "Test:"
        Me.Label19.Top = 0!
        Me.Label19.Width = 0.396!
        '
        'EnTestName
        '
        Me.EnTestName.Height = 0.2!
        Me.EnTestName.Left = 0.448!
        Me.EnTestName.Name = "EnTestName"
        Me.EnTestName.Text = Nothing
        Me.EnTestName.Top = 0!
        Me.EnTestName.Width = 3.5!
        '
        'CrossSectionBox1
        '
        Me.CrossSectionBox1.Bottom = 0.25!
        Me.CrossSectionBox1.Left = 0!
        Me.CrossSectionBox1.LineWeight = 1.0!
        Me.CrossSectionBox1.Name = "CrossSectionBox1"
        Me.CrossSectionBox1.Right = 8.0!
        Me.CrossSectionBox1.Top = 0!
        '
        'Label18
        '
        Me.Label18.Height = 0.2!
        Me.Label18.HyperLink = Nothing
        Me.Label18.Left = 3.947999!
        Me.Label18.Name = "Label18"
        Me.Label18.Style = "font-size: 9.75pt; font-weight: bold; text-align: left"
        Me.Label18.Text = "Median:"
        Me.Label18.Top = 0!
        Me.Label18.Width = 0.6150001!
        '
        'Label23
        '
        Me.Label23.Height = 0.2!
        Me.Label23.HyperLink = Nothing
        Me.Label23.Left = 5.844!
        Me.Label23.Name = "Label23"
        Me.Label23.Style = "font-size: 9.75pt; font-weight: bold; text-align: left"
        Me.Label23.Text = "Average:"
        Me.Label23.Top = 0!
        Me.Label23.Width = 0.6150001!
        '
        'EnMedian
        '
        Me.EnMedian.Height = 0.2!
        Me.EnMedian.Left = 4.563!
        Me.EnMedian.Name = "EnMedian"
        Me.EnMedian.Text = Nothing
        Me.EnMedian.Top = 0!
        Me.EnMedian.Width = 1.281!
        '
        'EnAverage
        '
        Me.EnAverage.Height = 0.2!
        Me.EnAverage.Left = 6.459!
        Me.EnAverage.Name = "EnAverage"
        Me.EnAverage.Text = Nothing
        Me.EnAverage.Top = 0!
        Me.EnAverage.Width = 1.541!
        '
        'GroupFooter2
        '
        Me.GroupFooter2.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.Label20, Me.EnAverageResult, Me.Line2})
        Me.GroupFooter2.Height = 0.25!
        Me.GroupFooter2.Name = "GroupFooter2"
        '
        'Label20
        '
        Me.Label20.Height = 0.2!
        Me.Label20.HyperLink = Nothing
        Me.Label20.Left = 2.208!
        Me.Label20.Name = "Label20"
        Me.Label20.Style = "font-size: 9.75pt; font-weight: bold; text-align: right"
        Me.Label20.Text = "Average Result:"
        Me.Label20.Top = 0.05!
        Me.Label20.Width = 1.896!
        '
        'EnAverageResult
        '
        Me.EnAverageResult.Height = 0.2!
        Me.EnAverageResult.Left = 4.114!
        Me.EnAverageResult.Name = "EnAverageResult"
        Me.EnAverageResult.Text = Nothing
        Me.EnAverageResult.Top = 0.05!
        Me.EnAverageResult.Width = 2.687!
        '
        'Line2
        '
        Me.Line2.Height = 0!
        Me.Line2.Left = 4.114!
        Me.Line2.LineWeight = 1.0!
        Me.Line2.Name = "Line2"
        Me.Line2.Top = 0!
        Me.Line2.Width = 1.104!
        Me.Line2.X1 = 4.114!
        Me.Line2.X2 = 5.218!
        Me.Line2.Y1 = 0!
        Me.Line2.Y2 = 0!
        '
        'RPGroupResults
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
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: Arial; font-style: normal; text-decoration: none; font-weight: norma" & _
                    "l; font-size: 10pt; color: Black; ddo-char-set: 204", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 16pt; font-weight: bold", "Heading1", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: Times New Roman; font-size: 14pt; font-weight: bold; font-style: ita" & _
                    "lic", "Heading2", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 13pt; font-weight: bold", "Heading3", "Normal"))
        CType(Me.Label1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImLogo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EnPage, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EnDate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EnTestDate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EnId, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EnName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EnResult, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EnRanking, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EnAge, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EnTrainer, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EnProvidedBy, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LFacility, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label24, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EnCategory1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EnCategory2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EnCategory4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EnCategory5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EnStart, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EnEnd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EnGender, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EnCategory3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label22, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EnCategory6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label25, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label26, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EnTotalClients, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label27, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label28, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EnTestName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label23, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EnMedian, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EnAverage, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EnAverageResult, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
    Private WithEvents GroupHeader1 As DataDynamics.ActiveReports.GroupHeader
    Private WithEvents GroupFooter1 As DataDynamics.ActiveReports.GroupFooter
    Private WithEvents GroupHeader2 As DataDynamics.ActiveReports.GroupHeader
    Private WithEvents GroupFooter2 As DataDynamics.ActiveReports.GroupFooter
    Private WithEvents Label1 As DataDynamics.ActiveReports.Label
    Private WithEvents ImLogo As DataDynamics.ActiveReports.Picture
    Private WithEvents Label2 As DataDynamics.ActiveReports.Label
    Private WithEvents Label3 As DataDynamics.ActiveReports.Label
    Private WithEvents EnPage As DataDynamics.ActiveReports.TextBox
    Private WithEvents EnDate As DataDynamics.ActiveReports.TextBox
    Private WithEvents Shape1 As DataDynamics.ActiveReports.Shape
    Private WithEvents Label4 As DataDynamics.ActiveReports.Label
    Private WithEvents Label7 As DataDynamics.ActiveReports.Label
    Private WithEvents Label8 As DataDynamics.ActiveReports.Label
    Private WithEvents Label9 As DataDynamics.ActiveReports.Label
    Private WithEvents Label10 As DataDynamics.ActiveReports.Label
    Private WithEvents Label12 As DataDynamics.ActiveReports.Label
    Private WithEvents Label13 As DataDynamics.ActiveReports.Label
    Private WithEvents EnCategory1 As DataDynamics.ActiveReports.TextBox
    Private WithEvents EnCategory2 As DataDynamics.ActiveReports.TextBox
    Private WithEvents EnCategory4 As DataDynamics.ActiveReports.TextBox
    Private WithEvents EnCategory5 As DataDynamics.ActiveReports.TextBox
    Private WithEvents EnStart As DataDynamics.ActiveReports.TextBox
    Private WithEvents EnEnd As DataDynamics.ActiveReports.TextBox
    Private WithEvents EnGender As DataDynamics.ActiveReports.TextBox
    Private WithEvents EnTestDate As DataDynamics.ActiveReports.TextBox
    Private WithEvents EnId As DataDynamics.ActiveReports.TextBox
    Private WithEvents EnName As DataDynamics.ActiveReports.TextBox
    Private WithEvents EnResult As DataDynamics.ActiveReports.TextBox
    Private WithEvents EnRanking As DataDynamics.ActiveReports.TextBox
    Private WithEvents Label11 As DataDynamics.ActiveReports.Label
    Private WithEvents Label17 As DataDynamics.ActiveReports.Label
    Private WithEvents Label14 As DataDynamics.ActiveReports.Label
    Private WithEvents Label15 As DataDynamics.ActiveReports.Label
    Private WithEvents Label16 As DataDynamics.ActiveReports.Label
    Private WithEvents Line1 As DataDynamics.ActiveReports.Line
    Private WithEvents Label19 As DataDynamics.ActiveReports.Label
    Private WithEvents EnTestName As DataDynamics.ActiveReports.TextBox
    Private WithEvents Label20 As DataDynamics.ActiveReports.Label
    Private WithEvents EnAverageResult As DataDynamics.ActiveReports.TextBox
    Private WithEvents Line2 As DataDynamics.ActiveReports.Line
    Private WithEvents Label21 As DataDynamics.ActiveReports.Label
    Private WithEvents EnCategory3 As DataDynamics.ActiveReports.TextBox
    Private WithEvents Label22 As DataDynamics.ActiveReports.Label
    Private WithEvents EnCategory6 As DataDynamics.ActiveReports.TextBox
    Private WithEvents CrossSectionBox1 As DataDynamics.ActiveReports.CrossSectionBox
    Private WithEvents Label18 As DataDynamics.ActiveReports.Label
    Private WithEvents Label23 As DataDynamics.ActiveReports.Label
    Private WithEvents EnMedian As DataDynamics.ActiveReports.TextBox
    Private WithEvents EnAverage As DataDynamics.ActiveReports.TextBox
    Private WithEvents Label5 As DataDynamics.ActiveReports.Label
    Private WithEvents EnProvidedBy As DataDynamics.ActiveReports.TextBox
    Private WithEvents LFacility As DataDynamics.ActiveReports.Label
    Private WithEvents Label6 As DataDynamics.ActiveReports.Label
    Private WithEvents Label24 As DataDynamics.ActiveReports.Label
    Private WithEvents Label25 As DataDynamics.ActiveReports.Label
    Private WithEvents Label26 As DataDynamics.ActiveReports.Label
    Private WithEvents EnTotalClients As DataDynamics.ActiveReports.TextBox
    Private WithEvents Label27 As DataDynamics.ActiveReports.Label
    Private WithEvents Label28 As DataDynamics.ActiveReports.Label
    Private WithEvents EnAge As DataDynamics.ActiveReports.TextBox
    Private WithEvents EnTrainer As DataDynamics.ActiveReports.TextBox
End Class
