<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class RPClientGoalList
    Inherits DataDynamics.ActiveReports.ActiveReport

    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
        End If
        MyBase.Dispose(disposing)
    End Sub

    'NOTE: The following procedure is required by the ActiveReports Designer
    'It can be modified using the ActiveReports Designer... 
    'Do not modify it using the Code Editor.
    Private WithEvents PageHeader1 As DataDynamics.ActiveReports.PageHeader
    Private WithEvents Detail1 As DataDynamics.ActiveReports.Detail
    Private WithEvents PageFooter1 As DataDynamics.ActiveReports.PageFooter
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(RPClientGoalList))
        Me.PageHeader1 = New DataDynamics.ActiveReports.PageHeader
        Me.ImLogo = New DataDynamics.ActiveReports.Picture
        Me.LTitle = New DataDynamics.ActiveReports.Label
        Me.Label2 = New DataDynamics.ActiveReports.Label
        Me.Label3 = New DataDynamics.ActiveReports.Label
        Me.EnDate = New DataDynamics.ActiveReports.TextBox
        Me.EnPage = New DataDynamics.ActiveReports.TextBox
        Me.Label1 = New DataDynamics.ActiveReports.Label
        Me.Label4 = New DataDynamics.ActiveReports.Label
        Me.Label5 = New DataDynamics.ActiveReports.Label
        Me.Label6 = New DataDynamics.ActiveReports.Label
        Me.Detail1 = New DataDynamics.ActiveReports.Detail
        Me.EnGoals = New DataDynamics.ActiveReports.TextBox
        Me.EnStatus = New DataDynamics.ActiveReports.TextBox
        Me.EnAchieved = New DataDynamics.ActiveReports.TextBox
        Me.EnStartDate = New DataDynamics.ActiveReports.TextBox
        Me.PageFooter1 = New DataDynamics.ActiveReports.PageFooter
        Me.LFacility = New DataDynamics.ActiveReports.Label
        Me.Label10 = New DataDynamics.ActiveReports.Label
        Me.EnProvidedBy = New DataDynamics.ActiveReports.TextBox
        Me.Label11 = New DataDynamics.ActiveReports.Label
        Me.Label12 = New DataDynamics.ActiveReports.Label
        CType(Me.ImLogo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LTitle, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EnDate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EnPage, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EnGoals, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EnStatus, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EnAchieved, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EnStartDate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LFacility, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EnProvidedBy, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'PageHeader1
        '
        Me.PageHeader1.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.ImLogo, Me.LTitle, Me.Label2, Me.Label3, Me.EnDate, Me.EnPage, Me.Label1, Me.Label4, Me.Label5, Me.Label6})
        Me.PageHeader1.Height = 0.9485!
        Me.PageHeader1.Name = "PageHeader1"
        '
        'ImLogo
        '
        Me.ImLogo.Height = 0.74!
        Me.ImLogo.HyperLink = Nothing
        Me.ImLogo.ImageData = Nothing
        Me.ImLogo.Left = 0.0!
        Me.ImLogo.LineColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ImLogo.Name = "ImLogo"
        Me.ImLogo.SizeMode = DataDynamics.ActiveReports.SizeModes.Zoom
        Me.ImLogo.Top = 0.0!
        Me.ImLogo.Width = 1.989!
        '
        'LTitle
        '
        Me.LTitle.Height = 0.729!
        Me.LTitle.HyperLink = Nothing
        Me.LTitle.Left = 1.989!
        Me.LTitle.Name = "LTitle"
        Me.LTitle.Style = "font-size: 15.75pt; font-weight: bold; text-align: center; text-justify: auto"
        Me.LTitle.Text = "Goals for Sample Client Name between 12/31/2999 and 12/31/2999"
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
        'EnDate
        '
        Me.EnDate.Height = 0.1770833!
        Me.EnDate.Left = 7.228833!
        Me.EnDate.Name = "EnDate"
        Me.EnDate.Text = "12/31/2010"
        Me.EnDate.Top = 0.199!
        Me.EnDate.Width = 0.7710007!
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
        'Label1
        '
        Me.Label1.Height = 0.1875!
        Me.Label1.HyperLink = Nothing
        Me.Label1.Left = 0.0!
        Me.Label1.Name = "Label1"
        Me.Label1.Style = "font-size: 9.75pt; font-weight: bold"
        Me.Label1.Text = "Goals"
        Me.Label1.Top = 0.74!
        Me.Label1.Width = 0.8125!
        '
        'Label4
        '
        Me.Label4.Height = 0.1875!
        Me.Label4.HyperLink = Nothing
        Me.Label4.Left = 3.75!
        Me.Label4.Name = "Label4"
        Me.Label4.Style = "font-size: 9.75pt; font-weight: bold"
        Me.Label4.Text = "Goal Start Date"
        Me.Label4.Top = 0.761!
        Me.Label4.Width = 1.219!
        '
        'Label5
        '
        Me.Label5.Height = 0.1875!
        Me.Label5.HyperLink = Nothing
        Me.Label5.Left = 5.125!
        Me.Label5.Name = "Label5"
        Me.Label5.Style = "font-size: 9.75pt; font-weight: bold"
        Me.Label5.Text = "Status"
        Me.Label5.Top = 0.74!
        Me.Label5.Width = 0.948!
        '
        'Label6
        '
        Me.Label6.Height = 0.1875!
        Me.Label6.HyperLink = Nothing
        Me.Label6.Left = 6.646!
        Me.Label6.Name = "Label6"
        Me.Label6.Style = "font-size: 9.75pt; font-weight: bold"
        Me.Label6.Text = "Goal Achieved Date"
        Me.Label6.Top = 0.74!
        Me.Label6.Width = 1.354!
        '
        'Detail1
        '
        Me.Detail1.ColumnSpacing = 0.0!
        Me.Detail1.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.EnGoals, Me.EnStatus, Me.EnAchieved, Me.EnStartDate})
        Me.Detail1.Height = 0.1875!
        Me.Detail1.Name = "Detail1"
        '
        'EnGoals
        '
        Me.EnGoals.Height = 0.1979167!
        Me.EnGoals.Left = 0.0!
        Me.EnGoals.Name = "EnGoals"
        Me.EnGoals.Text = "TextBox1"
        Me.EnGoals.Top = 0.0!
        Me.EnGoals.Width = 3.75!
        '
        'EnStatus
        '
        Me.EnStatus.Height = 0.1979167!
        Me.EnStatus.Left = 5.125!
        Me.EnStatus.Name = "EnStatus"
        Me.EnStatus.Text = "TextBox1"
        Me.EnStatus.Top = 0.0!
        Me.EnStatus.Width = 1.208!
        '
        'EnAchieved
        '
        Me.EnAchieved.Height = 0.1979167!
        Me.EnAchieved.Left = 6.646!
        Me.EnAchieved.Name = "EnAchieved"
        Me.EnAchieved.Text = "TextBox1"
        Me.EnAchieved.Top = 0.0!
        Me.EnAchieved.Width = 1.354!
        '
        'EnStartDate
        '
        Me.EnStartDate.Height = 0.1979167!
        Me.EnStartDate.Left = 3.75!
        Me.EnStartDate.Name = "EnStartDate"
        Me.EnStartDate.Text = "TextBox1"
        Me.EnStartDate.Top = 0.0!
        Me.EnStartDate.Width = 1.219!
        '
        'PageFooter1
        '
        Me.PageFooter1.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.LFacility, Me.Label10, Me.EnProvidedBy, Me.Label11, Me.Label12})
        Me.PageFooter1.Height = 0.4680834!
        Me.PageFooter1.Name = "PageFooter1"
        '
        'LFacility
        '
        Me.LFacility.Height = 0.1351667!
        Me.LFacility.HyperLink = Nothing
        Me.LFacility.Left = 0.0000004768372!
        Me.LFacility.Name = "LFacility"
        Me.LFacility.Style = "font-size: 7pt; ddo-char-set: 1"
        Me.LFacility.Text = "Facility Info"
        Me.LFacility.Top = 0.323!
        Me.LFacility.Width = 4.521!
        '
        'Label10
        '
        Me.Label10.Height = 0.1351667!
        Me.Label10.HyperLink = Nothing
        Me.Label10.Left = 4.521!
        Me.Label10.Name = "Label10"
        Me.Label10.Style = "font-size: 7pt; ddo-char-set: 1"
        Me.Label10.Text = "Except as to user supplied materials, Copyright 1995-2019 ElteTo Systems, Inc."
        Me.Label10.Top = 0.323!
        Me.Label10.Width = 3.479!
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
        'Label11
        '
        Me.Label11.Height = 0.1351667!
        Me.Label11.HyperLink = Nothing
        Me.Label11.Left = 0.0000004768372!
        Me.Label11.Name = "Label11"
        Me.Label11.Style = "font-size: 7pt; ddo-char-set: 1"
        Me.Label11.Text = "Consult a qualified health professional before starting any exercise and/or nutri" & _
            "tion program."
        Me.Label11.Top = 0.188!
        Me.Label11.Width = 4.25!
        '
        'Label12
        '
        Me.Label12.Height = 0.1879167!
        Me.Label12.HyperLink = Nothing
        Me.Label12.Left = 0.0!
        Me.Label12.Name = "Label12"
        Me.Label12.Style = "font-size: 9.75pt; font-weight: bold; text-align: left"
        Me.Label12.Text = "Provided By:"
        Me.Label12.Top = 0.0!
        Me.Label12.Width = 0.896!
        '
        'RPClientGoalList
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
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: Times New Roman; font-size: 14pt; font-weight: bold; font-style: ital" & _
                    "ic", "Heading2", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 13pt; font-weight: bold", "Heading3", "Normal"))
        CType(Me.ImLogo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LTitle, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EnDate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EnPage, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EnGoals, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EnStatus, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EnAchieved, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EnStartDate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LFacility, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EnProvidedBy, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
    Private WithEvents ImLogo As DataDynamics.ActiveReports.Picture
    Private WithEvents LTitle As DataDynamics.ActiveReports.Label
    Private WithEvents Label2 As DataDynamics.ActiveReports.Label
    Private WithEvents Label3 As DataDynamics.ActiveReports.Label
    Private WithEvents EnDate As DataDynamics.ActiveReports.TextBox
    Private WithEvents EnPage As DataDynamics.ActiveReports.TextBox
    Private WithEvents Label1 As DataDynamics.ActiveReports.Label
    Private WithEvents Label4 As DataDynamics.ActiveReports.Label
    Private WithEvents Label5 As DataDynamics.ActiveReports.Label
    Private WithEvents Label6 As DataDynamics.ActiveReports.Label
    Private WithEvents EnGoals As DataDynamics.ActiveReports.TextBox
    Private WithEvents EnStatus As DataDynamics.ActiveReports.TextBox
    Private WithEvents EnAchieved As DataDynamics.ActiveReports.TextBox
    Private WithEvents EnStartDate As DataDynamics.ActiveReports.TextBox
    Private WithEvents LFacility As DataDynamics.ActiveReports.Label
    Private WithEvents Label10 As DataDynamics.ActiveReports.Label
    Private WithEvents EnProvidedBy As DataDynamics.ActiveReports.TextBox
    Private WithEvents Label11 As DataDynamics.ActiveReports.Label
    Private WithEvents Label12 As DataDynamics.ActiveReports.Label

End Class
