<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class RPClientActivity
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
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(RPClientActivity))
        Me.PageHeader1 = New DataDynamics.ActiveReports.PageHeader
        Me.ImLogo = New DataDynamics.ActiveReports.Picture
        Me.LTitle = New DataDynamics.ActiveReports.Label
        Me.Label2 = New DataDynamics.ActiveReports.Label
        Me.Label3 = New DataDynamics.ActiveReports.Label
        Me.EnDate = New DataDynamics.ActiveReports.TextBox
        Me.EnPage = New DataDynamics.ActiveReports.TextBox
        Me.Detail1 = New DataDynamics.ActiveReports.Detail
        Me.EnDay = New DataDynamics.ActiveReports.TextBox
        Me.En0 = New DataDynamics.ActiveReports.TextBox
        Me.En1 = New DataDynamics.ActiveReports.TextBox
        Me.En2 = New DataDynamics.ActiveReports.TextBox
        Me.En3 = New DataDynamics.ActiveReports.TextBox
        Me.En4 = New DataDynamics.ActiveReports.TextBox
        Me.En5 = New DataDynamics.ActiveReports.TextBox
        Me.PageFooter1 = New DataDynamics.ActiveReports.PageFooter
        Me.LFacility = New DataDynamics.ActiveReports.Label
        Me.Label10 = New DataDynamics.ActiveReports.Label
        Me.Label11 = New DataDynamics.ActiveReports.Label
        Me.EnProvidedBy = New DataDynamics.ActiveReports.TextBox
        Me.Label12 = New DataDynamics.ActiveReports.Label
        Me.Label1 = New DataDynamics.ActiveReports.Label
        Me.Label4 = New DataDynamics.ActiveReports.Label
        Me.Label5 = New DataDynamics.ActiveReports.Label
        Me.Label6 = New DataDynamics.ActiveReports.Label
        Me.Label7 = New DataDynamics.ActiveReports.Label
        Me.Label8 = New DataDynamics.ActiveReports.Label
        Me.GroupHeader1 = New DataDynamics.ActiveReports.GroupHeader
        Me.GroupFooter1 = New DataDynamics.ActiveReports.GroupFooter
        Me.EnT0 = New DataDynamics.ActiveReports.TextBox
        Me.EnT1 = New DataDynamics.ActiveReports.TextBox
        Me.EnT2 = New DataDynamics.ActiveReports.TextBox
        Me.EnT3 = New DataDynamics.ActiveReports.TextBox
        Me.EnT4 = New DataDynamics.ActiveReports.TextBox
        Me.EnT5 = New DataDynamics.ActiveReports.TextBox
        Me.Label9 = New DataDynamics.ActiveReports.Label
        Me.Line1 = New DataDynamics.ActiveReports.Line
        CType(Me.ImLogo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LTitle, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EnDate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EnPage, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EnDay, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.En0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.En1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.En2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.En3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.En4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.En5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LFacility, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EnProvidedBy, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EnT0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EnT1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EnT2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EnT3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EnT4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EnT5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'PageHeader1
        '
        Me.PageHeader1.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.ImLogo, Me.LTitle, Me.Label2, Me.Label3, Me.EnDate, Me.EnPage})
        Me.PageHeader1.Height = 0.7503333!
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
        Me.LTitle.Text = "Client Custom Activity"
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
        'Detail1
        '
        Me.Detail1.ColumnSpacing = 0.0!
        Me.Detail1.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.EnDay, Me.En0, Me.En1, Me.En2, Me.En3, Me.En4, Me.En5})
        Me.Detail1.Height = 0.21875!
        Me.Detail1.Name = "Detail1"
        '
        'EnDay
        '
        Me.EnDay.Height = 0.2!
        Me.EnDay.Left = 0.0!
        Me.EnDay.Name = "EnDay"
        Me.EnDay.Style = "font-size: 9.75pt; font-weight: bold; text-align: right"
        Me.EnDay.Text = "TextBox1"
        Me.EnDay.Top = 0.0!
        Me.EnDay.Width = 0.9110001!
        '
        'En0
        '
        Me.En0.Height = 0.2!
        Me.En0.Left = 0.9110001!
        Me.En0.Name = "En0"
        Me.En0.Style = "text-align: center"
        Me.En0.Text = "0"
        Me.En0.Top = 0.0!
        Me.En0.Width = 1.178!
        '
        'En1
        '
        Me.En1.Height = 0.2!
        Me.En1.Left = 2.089!
        Me.En1.Name = "En1"
        Me.En1.Style = "text-align: center"
        Me.En1.Text = "0"
        Me.En1.Top = 0.0!
        Me.En1.Width = 1.178!
        '
        'En2
        '
        Me.En2.Height = 0.2!
        Me.En2.Left = 3.267!
        Me.En2.Name = "En2"
        Me.En2.Style = "text-align: center"
        Me.En2.Text = "0"
        Me.En2.Top = 0.0!
        Me.En2.Width = 1.178!
        '
        'En3
        '
        Me.En3.Height = 0.2!
        Me.En3.Left = 4.445!
        Me.En3.Name = "En3"
        Me.En3.Style = "text-align: center"
        Me.En3.Text = "0"
        Me.En3.Top = 0.0!
        Me.En3.Width = 1.178!
        '
        'En4
        '
        Me.En4.Height = 0.2!
        Me.En4.Left = 5.623!
        Me.En4.Name = "En4"
        Me.En4.Style = "text-align: center"
        Me.En4.Text = "0"
        Me.En4.Top = 0.0!
        Me.En4.Width = 1.178!
        '
        'En5
        '
        Me.En5.Height = 0.2!
        Me.En5.Left = 6.801!
        Me.En5.Name = "En5"
        Me.En5.Style = "text-align: center"
        Me.En5.Text = "0"
        Me.En5.Top = 0.0!
        Me.En5.Width = 1.178!
        '
        'PageFooter1
        '
        Me.PageFooter1.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.LFacility, Me.Label10, Me.Label11, Me.EnProvidedBy, Me.Label12})
        Me.PageFooter1.Height = 0.448!
        Me.PageFooter1.Name = "PageFooter1"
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
        'Label11
        '
        Me.Label11.Height = 0.1351667!
        Me.Label11.HyperLink = Nothing
        Me.Label11.Left = 4.768372E-07!
        Me.Label11.Name = "Label11"
        Me.Label11.Style = "font-size: 7pt; ddo-char-set: 1"
        Me.Label11.Text = "Consult a qualified health professional before starting any exercise and/or nutri" & _
            "tion program."
        Me.Label11.Top = 0.188!
        Me.Label11.Width = 4.25!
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
        'Label1
        '
        Me.Label1.Height = 0.1879167!
        Me.Label1.HyperLink = Nothing
        Me.Label1.Left = 0.9110001!
        Me.Label1.Name = "Label1"
        Me.Label1.Style = "font-size: 9.75pt; font-weight: bold; text-align: center; text-decoration: underl" & _
            "ine"
        Me.Label1.Text = "Sleeping"
        Me.Label1.Top = 0.062!
        Me.Label1.Width = 1.178!
        '
        'Label4
        '
        Me.Label4.Height = 0.1879167!
        Me.Label4.HyperLink = Nothing
        Me.Label4.Left = 2.089!
        Me.Label4.Name = "Label4"
        Me.Label4.Style = "font-size: 9.75pt; font-weight: bold; text-align: center; text-decoration: underl" & _
            "ine"
        Me.Label4.Text = "Sitting"
        Me.Label4.Top = 0.062!
        Me.Label4.Width = 1.178!
        '
        'Label5
        '
        Me.Label5.Height = 0.1879167!
        Me.Label5.HyperLink = Nothing
        Me.Label5.Left = 3.267!
        Me.Label5.Name = "Label5"
        Me.Label5.Style = "font-size: 9.75pt; font-weight: bold; text-align: center; text-decoration: underl" & _
            "ine"
        Me.Label5.Text = "Light Activity"
        Me.Label5.Top = 0.062!
        Me.Label5.Width = 1.178!
        '
        'Label6
        '
        Me.Label6.Height = 0.1879167!
        Me.Label6.HyperLink = Nothing
        Me.Label6.Left = 4.445!
        Me.Label6.Name = "Label6"
        Me.Label6.Style = "font-size: 9.75pt; font-weight: bold; text-align: center; text-decoration: underl" & _
            "ine"
        Me.Label6.Text = "Moderate Activity"
        Me.Label6.Top = 0.062!
        Me.Label6.Width = 1.178!
        '
        'Label7
        '
        Me.Label7.Height = 0.1879167!
        Me.Label7.HyperLink = Nothing
        Me.Label7.Left = 5.623!
        Me.Label7.Name = "Label7"
        Me.Label7.Style = "font-size: 9.75pt; font-weight: bold; text-align: center; text-decoration: underl" & _
            "ine"
        Me.Label7.Text = "Heavy Activity"
        Me.Label7.Top = 0.062!
        Me.Label7.Width = 1.178!
        '
        'Label8
        '
        Me.Label8.Height = 0.1879167!
        Me.Label8.HyperLink = Nothing
        Me.Label8.Left = 6.801!
        Me.Label8.Name = "Label8"
        Me.Label8.Style = "font-size: 9.75pt; font-weight: bold; text-align: center; text-decoration: underl" & _
            "ine"
        Me.Label8.Text = "Intense Activity"
        Me.Label8.Top = 0.062!
        Me.Label8.Width = 1.178!
        '
        'GroupHeader1
        '
        Me.GroupHeader1.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.Label1, Me.Label4, Me.Label5, Me.Label6, Me.Label7, Me.Label8})
        Me.GroupHeader1.Height = 0.25!
        Me.GroupHeader1.Name = "GroupHeader1"
        '
        'GroupFooter1
        '
        Me.GroupFooter1.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.EnT0, Me.EnT1, Me.EnT2, Me.EnT3, Me.EnT4, Me.EnT5, Me.Label9, Me.Line1})
        Me.GroupFooter1.Height = 0.25!
        Me.GroupFooter1.Name = "GroupFooter1"
        '
        'EnT0
        '
        Me.EnT0.Height = 0.2!
        Me.EnT0.Left = 0.9110001!
        Me.EnT0.Name = "EnT0"
        Me.EnT0.Style = "text-align: center"
        Me.EnT0.Text = "0"
        Me.EnT0.Top = 0.05!
        Me.EnT0.Width = 1.178!
        '
        'EnT1
        '
        Me.EnT1.Height = 0.2!
        Me.EnT1.Left = 2.089!
        Me.EnT1.Name = "EnT1"
        Me.EnT1.Style = "text-align: center"
        Me.EnT1.Text = "0"
        Me.EnT1.Top = 0.05!
        Me.EnT1.Width = 1.178!
        '
        'EnT2
        '
        Me.EnT2.Height = 0.2!
        Me.EnT2.Left = 3.267!
        Me.EnT2.Name = "EnT2"
        Me.EnT2.Style = "text-align: center"
        Me.EnT2.Text = "0"
        Me.EnT2.Top = 0.05!
        Me.EnT2.Width = 1.178!
        '
        'EnT3
        '
        Me.EnT3.Height = 0.2!
        Me.EnT3.Left = 4.445!
        Me.EnT3.Name = "EnT3"
        Me.EnT3.Style = "text-align: center"
        Me.EnT3.Text = "0"
        Me.EnT3.Top = 0.05!
        Me.EnT3.Width = 1.178!
        '
        'EnT4
        '
        Me.EnT4.Height = 0.2!
        Me.EnT4.Left = 5.623!
        Me.EnT4.Name = "EnT4"
        Me.EnT4.Style = "text-align: center"
        Me.EnT4.Text = "0"
        Me.EnT4.Top = 0.05!
        Me.EnT4.Width = 1.178!
        '
        'EnT5
        '
        Me.EnT5.Height = 0.2!
        Me.EnT5.Left = 6.801!
        Me.EnT5.Name = "EnT5"
        Me.EnT5.Style = "text-align: center"
        Me.EnT5.Text = "0"
        Me.EnT5.Top = 0.05!
        Me.EnT5.Width = 1.178!
        '
        'Label9
        '
        Me.Label9.Height = 0.1879167!
        Me.Label9.HyperLink = Nothing
        Me.Label9.Left = 0.088!
        Me.Label9.Name = "Label9"
        Me.Label9.Style = "font-size: 9.75pt; font-weight: bold; text-align: right"
        Me.Label9.Text = "Total:"
        Me.Label9.Top = 0.05!
        Me.Label9.Width = 0.8230003!
        '
        'Line1
        '
        Me.Line1.Height = 0.0!
        Me.Line1.Left = 0.9110001!
        Me.Line1.LineWeight = 1.0!
        Me.Line1.Name = "Line1"
        Me.Line1.Top = 0.0!
        Me.Line1.Width = 7.068001!
        Me.Line1.X1 = 0.9110001!
        Me.Line1.X2 = 7.979001!
        Me.Line1.Y1 = 0.0!
        Me.Line1.Y2 = 0.0!
        '
        'RPClientActivity
        '
        Me.MasterReport = False
        Me.PageSettings.PaperHeight = 11.0!
        Me.PageSettings.PaperWidth = 8.5!
        Me.PrintWidth = 8.0!
        Me.Sections.Add(Me.PageHeader1)
        Me.Sections.Add(Me.GroupHeader1)
        Me.Sections.Add(Me.Detail1)
        Me.Sections.Add(Me.GroupFooter1)
        Me.Sections.Add(Me.PageFooter1)
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: Arial; font-style: normal; text-decoration: none; font-weight: norma" & _
                    "l; font-size: 10pt; color: Black; ddo-char-set: 204", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 16pt; font-weight: bold", "Heading1", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: Times New Roman; font-size: 14pt; font-weight: bold; font-style: ita" & _
                    "lic", "Heading2", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 13pt; font-weight: bold", "Heading3", "Normal"))
        CType(Me.ImLogo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LTitle, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EnDate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EnPage, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EnDay, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.En0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.En1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.En2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.En3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.En4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.En5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LFacility, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EnProvidedBy, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EnT0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EnT1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EnT2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EnT3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EnT4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EnT5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub

    Private WithEvents ImLogo As DataDynamics.ActiveReports.Picture
    Private WithEvents LTitle As DataDynamics.ActiveReports.Label
    Private WithEvents Label2 As DataDynamics.ActiveReports.Label
    Private WithEvents Label3 As DataDynamics.ActiveReports.Label
    Private WithEvents EnDate As DataDynamics.ActiveReports.TextBox
    Private WithEvents EnPage As DataDynamics.ActiveReports.TextBox
    Private WithEvents LFacility As DataDynamics.ActiveReports.Label
    Private WithEvents Label10 As DataDynamics.ActiveReports.Label
    Private WithEvents Label1 As DataDynamics.ActiveReports.Label
    Private WithEvents Label4 As DataDynamics.ActiveReports.Label
    Private WithEvents Label5 As DataDynamics.ActiveReports.Label
    Private WithEvents Label6 As DataDynamics.ActiveReports.Label
    Private WithEvents Label7 As DataDynamics.ActiveReports.Label
    Private WithEvents Label8 As DataDynamics.ActiveReports.Label
    Private WithEvents GroupHeader1 As DataDynamics.ActiveReports.GroupHeader
    Private WithEvents GroupFooter1 As DataDynamics.ActiveReports.GroupFooter
    Private WithEvents EnDay As DataDynamics.ActiveReports.TextBox
    Private WithEvents En0 As DataDynamics.ActiveReports.TextBox
    Private WithEvents En1 As DataDynamics.ActiveReports.TextBox
    Private WithEvents En2 As DataDynamics.ActiveReports.TextBox
    Private WithEvents En3 As DataDynamics.ActiveReports.TextBox
    Private WithEvents En4 As DataDynamics.ActiveReports.TextBox
    Private WithEvents En5 As DataDynamics.ActiveReports.TextBox
    Private WithEvents EnT0 As DataDynamics.ActiveReports.TextBox
    Private WithEvents EnT1 As DataDynamics.ActiveReports.TextBox
    Private WithEvents EnT2 As DataDynamics.ActiveReports.TextBox
    Private WithEvents EnT3 As DataDynamics.ActiveReports.TextBox
    Private WithEvents EnT4 As DataDynamics.ActiveReports.TextBox
    Private WithEvents EnT5 As DataDynamics.ActiveReports.TextBox
    Private WithEvents Label9 As DataDynamics.ActiveReports.Label
    Private WithEvents Line1 As DataDynamics.ActiveReports.Line
    Private WithEvents Label11 As DataDynamics.ActiveReports.Label
    Private WithEvents EnProvidedBy As DataDynamics.ActiveReports.TextBox
    Private WithEvents Label12 As DataDynamics.ActiveReports.Label
End Class
