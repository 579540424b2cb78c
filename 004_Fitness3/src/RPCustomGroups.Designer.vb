<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class RPCustomGroups
    Inherits DataDynamics.ActiveReports.ActiveReport

    'ActiveReport overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the ActiveReports Designer
    Private WithEvents PageHeader1 As DataDynamics.ActiveReports.PageHeader
    Private WithEvents Detail1 As DataDynamics.ActiveReports.Detail
    Private WithEvents PageFooter1 As DataDynamics.ActiveReports.PageFooter

    'NOTE: The following procedure is required by the ActiveReports Designer
    'It can be modified using the ActiveReports Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(RPCustomGroups))
        Me.PageHeader1 = New DataDynamics.ActiveReports.PageHeader
        Me.ImLogo = New DataDynamics.ActiveReports.Picture
        Me.LTitle = New DataDynamics.ActiveReports.Label
        Me.Label2 = New DataDynamics.ActiveReports.Label
        Me.Label3 = New DataDynamics.ActiveReports.Label
        Me.EnPage = New DataDynamics.ActiveReports.TextBox
        Me.EnDate = New DataDynamics.ActiveReports.TextBox
        Me.Detail1 = New DataDynamics.ActiveReports.Detail
        Me.EnName = New DataDynamics.ActiveReports.TextBox
        Me.PageFooter1 = New DataDynamics.ActiveReports.PageFooter
        Me.EnProvidedBy = New DataDynamics.ActiveReports.TextBox
        Me.Label12 = New DataDynamics.ActiveReports.Label
        Me.Label11 = New DataDynamics.ActiveReports.Label
        Me.LFacility = New DataDynamics.ActiveReports.Label
        Me.Label10 = New DataDynamics.ActiveReports.Label
        CType(Me.ImLogo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LTitle, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EnPage, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EnDate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EnName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EnProvidedBy, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LFacility, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'PageHeader1
        '
        Me.PageHeader1.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.ImLogo, Me.LTitle, Me.Label2, Me.Label3, Me.EnPage, Me.EnDate})
        Me.PageHeader1.Height = 0.74!
        Me.PageHeader1.Name = "PageHeader1"
        '
        'ImLogo
        '
        Me.ImLogo.Height = 0.74!
        Me.ImLogo.HyperLink = Nothing
        Me.ImLogo.ImageData = Nothing
        Me.ImLogo.Left = 0!
        Me.ImLogo.LineColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ImLogo.Name = "ImLogo"
        Me.ImLogo.SizeMode = DataDynamics.ActiveReports.SizeModes.Zoom
        Me.ImLogo.Top = 0!
        Me.ImLogo.Width = 1.989!
        '
        'LTitle
        '
        Me.LTitle.Height = 0.594!
        Me.LTitle.HyperLink = Nothing
        Me.LTitle.Left = 1.989!
        Me.LTitle.Name = "LTitle"
        Me.LTitle.Style = "font-size: 15.75pt; font-weight: bold; text-align: center; text-justify: auto"
        Me.LTitle.Text = "Custom Client Groups"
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
        Me.Detail1.ColumnSpacing = 0!
        Me.Detail1.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.EnName})
        Me.Detail1.Height = 0.2291667!
        Me.Detail1.Name = "Detail1"
        '
        'EnName
        '
        Me.EnName.Height = 0.1770833!
        Me.EnName.Left = 0!
        Me.EnName.Name = "EnName"
        Me.EnName.Text = "TextBox1"
        Me.EnName.Top = 0!
        Me.EnName.Width = 8.0!
        '
        'PageFooter1
        '
        Me.PageFooter1.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.EnProvidedBy, Me.Label12, Me.Label11, Me.LFacility, Me.Label10})
        Me.PageFooter1.Height = 0.4680834!
        Me.PageFooter1.Name = "PageFooter1"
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
        'Label11
        '
        Me.Label11.Height = 0.1351667!
        Me.Label11.HyperLink = Nothing
        Me.Label11.Left = 4.768372E-07!
        Me.Label11.Name = "Label11"
        Me.Label11.Style = "font-size: 7pt; ddo-char-set: 1"
        Me.Label11.Text = "Consult a qualified health professional before starting any exercise and/or nutrit" & _
            "ion program."
        Me.Label11.Top = 0.188!
        Me.Label11.Width = 4.25!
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
        'Label10
        '
        Me.Label10.Height = 0.1351667!
        Me.Label10.HyperLink = Nothing
        Me.Label10.Left = 4.521001!
        Me.Label10.Name = "Label10"
        Me.Label10.Style = "font-size: 7pt; ddo-char-set: 1"
        Me.Label10.Text = "Except as to user supplied materials, Copyright 1995-2019 ElteTo Systems, Inc."
        Me.Label10.Top = 0.323!
        Me.Label10.Width = 3.479!
        '
        'RPCustomGroups
        '
        Me.MasterReport = False
        Me.PageSettings.PaperHeight = 11.0!
        Me.PageSettings.PaperWidth = 8.5!
        Me.PrintWidth = 7.9375!
        Me.Sections.Add(Me.PageHeader1)
        Me.Sections.Add(Me.Detail1)
        Me.Sections.Add(Me.PageFooter1)
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: Arial; font-style: normal; text-decoration: none; font-weight: norm" & _
                    "al; font-size: 10pt; color: Black; ddo-char-set: 204", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 16pt; font-weight: bold", "Heading1", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: Times New Roman; font-size: 14pt; font-weight: bold; font-style: ita" & _
                    "lic", "Heading2", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 13pt; font-weight: bold", "Heading3", "Normal"))
        CType(Me.ImLogo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LTitle, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EnPage, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EnDate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EnName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EnProvidedBy, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LFacility, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
    Private WithEvents ImLogo As DataDynamics.ActiveReports.Picture
    Private WithEvents LTitle As DataDynamics.ActiveReports.Label
    Private WithEvents Label2 As DataDynamics.ActiveReports.Label
    Private WithEvents Label3 As DataDynamics.ActiveReports.Label
    Private WithEvents EnPage As DataDynamics.ActiveReports.TextBox
    Private WithEvents EnDate As DataDynamics.ActiveReports.TextBox
    Private WithEvents EnName As DataDynamics.ActiveReports.TextBox
    Private WithEvents EnProvidedBy As DataDynamics.ActiveReports.TextBox
    Private WithEvents Label12 As DataDynamics.ActiveReports.Label
    Private WithEvents Label11 As DataDynamics.ActiveReports.Label
    Private WithEvents LFacility As DataDynamics.ActiveReports.Label
    Private WithEvents Label10 As DataDynamics.ActiveReports.Label
End Class
