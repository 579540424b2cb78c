<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class RPTestWorksheet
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
    Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(RPTestWorksheet))
    Me.PageHeader1 = New DataDynamics.ActiveReports.PageHeader
    Me.EnPage = New DataDynamics.ActiveReports.TextBox
    Me.EnDate = New DataDynamics.ActiveReports.TextBox
    Me.Label3 = New DataDynamics.ActiveReports.Label
    Me.Label2 = New DataDynamics.ActiveReports.Label
    Me.LTitle = New DataDynamics.ActiveReports.Label
    Me.ImLogo = New DataDynamics.ActiveReports.Picture
    Me.Line1 = New DataDynamics.ActiveReports.Line
    Me.Detail1 = New DataDynamics.ActiveReports.Detail
    Me.Label7 = New DataDynamics.ActiveReports.Label
    Me.EnName = New DataDynamics.ActiveReports.TextBox
    Me.Label1 = New DataDynamics.ActiveReports.Label
    Me.Line2 = New DataDynamics.ActiveReports.Line
    Me.LUnits = New DataDynamics.ActiveReports.Label
    Me.LUnits2 = New DataDynamics.ActiveReports.Label
    Me.Line3 = New DataDynamics.ActiveReports.Line
    Me.Label6 = New DataDynamics.ActiveReports.Label
    Me.CheckBox1 = New DataDynamics.ActiveReports.CheckBox
    Me.CheckBox2 = New DataDynamics.ActiveReports.CheckBox
    Me.Line4 = New DataDynamics.ActiveReports.Line
    Me.EnDescription = New DataDynamics.ActiveReports.RichTextBox
    Me.PageFooter1 = New DataDynamics.ActiveReports.PageFooter
    Me.Label12 = New DataDynamics.ActiveReports.Label
    Me.EnProvidedBy = New DataDynamics.ActiveReports.TextBox
    Me.Label11 = New DataDynamics.ActiveReports.Label
    Me.LFacility = New DataDynamics.ActiveReports.Label
    Me.Label10 = New DataDynamics.ActiveReports.Label
    CType(Me.EnPage, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.EnDate, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.Label3, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.Label2, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.LTitle, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.ImLogo, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.Label7, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.EnName, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.Label1, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.LUnits, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.LUnits2, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.Label6, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.CheckBox1, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.CheckBox2, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.Label12, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.EnProvidedBy, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.Label11, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.LFacility, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.Label10, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
    '
    'PageHeader1
    '
    Me.PageHeader1.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.EnPage, Me.EnDate, Me.Label3, Me.Label2, Me.LTitle, Me.ImLogo, Me.Line1})
    Me.PageHeader1.Height = 0.8124999!
    Me.PageHeader1.Name = "PageHeader1"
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
    'LTitle
    '
    Me.LTitle.Height = 0.594!
    Me.LTitle.HyperLink = Nothing
    Me.LTitle.Left = 1.989!
    Me.LTitle.Name = "LTitle"
    Me.LTitle.Style = "font-size: 15.75pt; font-weight: bold; text-align: center; text-justify: auto"
    Me.LTitle.Text = "Tests For Sample Client"
    Me.LTitle.Top = 0.011!
    Me.LTitle.Width = 4.0!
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
    'Line1
    '
    Me.Line1.Height = 0!
    Me.Line1.Left = 0!
    Me.Line1.LineColor = System.Drawing.Color.Blue
    Me.Line1.LineWeight = 3.0!
    Me.Line1.Name = "Line1"
    Me.Line1.Top = 0.7920001!
    Me.Line1.Width = 8.0!
    Me.Line1.X1 = 0!
    Me.Line1.X2 = 8.0!
    Me.Line1.Y1 = 0.7920001!
    Me.Line1.Y2 = 0.7920001!
    '
    'Detail1
    '
    Me.Detail1.ColumnSpacing = 0.0!
    Me.Detail1.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.Label7, Me.EnName, Me.Label1, Me.Line2, Me.LUnits, Me.LUnits2, Me.Line3, Me.Label6, Me.CheckBox1, Me.CheckBox2, Me.Line4, Me.EnDescription})
    Me.Detail1.Height = 1.062417!
    Me.Detail1.KeepTogether = True
    Me.Detail1.Name = "Detail1"
    '
    'Label7
    '
    Me.Label7.Height = 0.1879167!
    Me.Label7.HyperLink = Nothing
    Me.Label7.Left = 0!
    Me.Label7.Name = "Label7"
    Me.Label7.Style = "font-size: 9.75pt; font-weight: bold; text-align: right"
    Me.Label7.Text = "Test Name:"
    Me.Label7.Top = 0!
    Me.Label7.Width = 0.8430001!
    '
    'EnName
    '
    Me.EnName.Height = 0.1770833!
    Me.EnName.Left = 0.8429999!
    Me.EnName.Name = "EnName"
    Me.EnName.Text = "TextBox1"
    Me.EnName.Top = 0!
    Me.EnName.Width = 7.157!
    '
    'Label1
    '
    Me.Label1.Height = 0.1879167!
    Me.Label1.HyperLink = Nothing
    Me.Label1.Left = 0.801625!
    Me.Label1.Name = "Label1"
    Me.Label1.Style = "font-size: 9.75pt; font-weight: bold; text-align: right"
    Me.Label1.Text = "Result:"
    Me.Label1.Top = 0.271!
    Me.Label1.Width = 0.8430001!
    '
    'Line2
    '
    Me.Line2.Height = 0!
    Me.Line2.Left = 1.718625!
    Me.Line2.LineWeight = 1.0!
    Me.Line2.Name = "Line2"
    Me.Line2.Top = 0.459!
    Me.Line2.Width = 1.0!
    Me.Line2.X1 = 1.718625!
    Me.Line2.X2 = 2.718625!
    Me.Line2.Y1 = 0.459!
    Me.Line2.Y2 = 0.459!
    '
    'LUnits
    '
    Me.LUnits.Height = 0.2!
    Me.LUnits.HyperLink = Nothing
    Me.LUnits.Left = 2.790625!
    Me.LUnits.Name = "LUnits"
    Me.LUnits.Style = ""
    Me.LUnits.Text = "Percent"
    Me.LUnits.Top = 0.271!
    Me.LUnits.Width = 1.532375!
    '
    'LUnits2
    '
    Me.LUnits2.Height = 0.2!
    Me.LUnits2.HyperLink = Nothing
    Me.LUnits2.Left = 5.884625!
    Me.LUnits2.Name = "LUnits2"
    Me.LUnits2.Style = ""
    Me.LUnits2.Text = "Percent"
    Me.LUnits2.Top = 0.259!
    Me.LUnits2.Width = 1.303!
    '
    'Line3
    '
    Me.Line3.Height = 0!
    Me.Line3.Left = 4.812625!
    Me.Line3.LineWeight = 1.0!
    Me.Line3.Name = "Line3"
    Me.Line3.Top = 0.4469999!
    Me.Line3.Width = 1.0!
    Me.Line3.X1 = 4.812625!
    Me.Line3.X2 = 5.812625!
    Me.Line3.Y1 = 0.4469999!
    Me.Line3.Y2 = 0.4469999!
    '
    'Label6
    '
    Me.Label6.Height = 0.1879167!
    Me.Label6.HyperLink = Nothing
    Me.Label6.Left = 4.323!
    Me.Label6.Name = "Label6"
    Me.Label6.Style = "font-size: 9.75pt; font-weight: bold; text-align: right"
    Me.Label6.Text = "Goal:"
    Me.Label6.Top = 0.259!
    Me.Label6.Width = 0.4156246!
    '
    'CheckBox1
    '
    Me.CheckBox1.Height = 0.2!
    Me.CheckBox1.Left = 1.989!
    Me.CheckBox1.Name = "CheckBox1"
    Me.CheckBox1.Style = ""
    Me.CheckBox1.Text = "Higher Results Desired"
    Me.CheckBox1.Top = 0.531!
    Me.CheckBox1.Width = 1.771!
    '
    'CheckBox2
    '
    Me.CheckBox2.Height = 0.2!
    Me.CheckBox2.Left = 4.239!
    Me.CheckBox2.Name = "CheckBox2"
    Me.CheckBox2.Style = ""
    Me.CheckBox2.Text = "Lower Results Desired"
    Me.CheckBox2.Top = 0.531!
    Me.CheckBox2.Width = 1.771!
    '
    'Line4
    '
    Me.Line4.Height = 0!
    Me.Line4.Left = 0!
    Me.Line4.LineColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
    Me.Line4.LineWeight = 3.0!
    Me.Line4.Name = "Line4"
    Me.Line4.Top = 1.021!
    Me.Line4.Width = 8.0!
    Me.Line4.X1 = 0!
    Me.Line4.X2 = 8.0!
    Me.Line4.Y1 = 1.021!
    Me.Line4.Y2 = 1.021!
    '
    'EnDescription
    '
    Me.EnDescription.AutoReplaceFields = True
    Me.EnDescription.Font = New System.Drawing.Font("Arial", 10.0!)
    Me.EnDescription.Height = 0.24!
    Me.EnDescription.Left = 0!
    Me.EnDescription.Name = "EnDescription"
    Me.EnDescription.RTF = resources.GetString("EnDescription.RTF")
    Me.EnDescription.Top = 0.731!
    Me.EnDescription.Width = 8.0!
    '
    'PageFooter1
    '
    Me.PageFooter1.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.Label12, Me.EnProvidedBy, Me.Label11, Me.LFacility, Me.Label10})
    Me.PageFooter1.Height = 0.4581667!
    Me.PageFooter1.Name = "PageFooter1"
    '
    'Label12
    '
    Me.Label12.Height = 0.1879167!
    Me.Label12.HyperLink = Nothing
    Me.Label12.Left = 0!
    Me.Label12.Name = "Label12"
    Me.Label12.Style = "font-size: 9.75pt; font-weight: bold; text-align: left"
    Me.Label12.Text = "Provided By:"
    Me.Label12.Top = 0!
    Me.Label12.Width = 0.896!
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
    Me.Label11.Left = 4.768372E-07!
    Me.Label11.Name = "Label11"
    Me.Label11.Style = "font-size: 7pt; ddo-char-set: 1"
    Me.Label11.Text = "Consult a qualified health professional before starting any exercise and/or nutri" & _
        "tion program."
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
    'RPTestWorksheet
    '
    Me.MasterReport = False
    Me.PageSettings.PaperHeight = 11.0!
    Me.PageSettings.PaperWidth = 8.5!
    Me.PrintWidth = 8.0!
    Me.Sections.Add(Me.PageHeader1)
    Me.Sections.Add(Me.Detail1)
    Me.Sections.Add(Me.PageFooter1)
    Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: Arial; font-style: normal; text-decoration: none; font-weight: normal; font" & _
                "-size: 10pt; color: Black; ddo-char-set: 204", "Normal"))
    Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 16pt; font-weight: bold", "Heading1", "Normal"))
    Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: Times New Roman; font-size: 14pt; font-weight: bold; font-style: ital" & _
                "ic", "Heading2", "Normal"))
    Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 13pt; font-weight: bold", "Heading3", "Normal"))
    CType(Me.EnPage, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.EnDate, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.Label3, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.Label2, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.LTitle, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.ImLogo, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.Label7, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.EnName, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.Label1, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.LUnits, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.LUnits2, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.Label6, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.CheckBox1, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.CheckBox2, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.Label12, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.EnProvidedBy, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.Label11, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.LFacility, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.Label10, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

  End Sub
  Private WithEvents EnPage As DataDynamics.ActiveReports.TextBox
  Private WithEvents EnDate As DataDynamics.ActiveReports.TextBox
  Private WithEvents Label3 As DataDynamics.ActiveReports.Label
  Private WithEvents Label2 As DataDynamics.ActiveReports.Label
  Private WithEvents LTitle As DataDynamics.ActiveReports.Label
  Private WithEvents ImLogo As DataDynamics.ActiveReports.Picture
  Private WithEvents Line1 As DataDynamics.ActiveReports.Line
  Private WithEvents Label7 As DataDynamics.ActiveReports.Label
  Private WithEvents EnName As DataDynamics.ActiveReports.TextBox
  Private WithEvents Label1 As DataDynamics.ActiveReports.Label
  Private WithEvents Line2 As DataDynamics.ActiveReports.Line
  Private WithEvents LUnits As DataDynamics.ActiveReports.Label
  Private WithEvents LUnits2 As DataDynamics.ActiveReports.Label
  Private WithEvents Line3 As DataDynamics.ActiveReports.Line
  Private WithEvents Label6 As DataDynamics.ActiveReports.Label
  Private WithEvents CheckBox1 As DataDynamics.ActiveReports.CheckBox
  Private WithEvents CheckBox2 As DataDynamics.ActiveReports.CheckBox
  Private WithEvents Line4 As DataDynamics.ActiveReports.Line
  Private WithEvents EnDescription As DataDynamics.ActiveReports.RichTextBox
  Private WithEvents Label12 As DataDynamics.ActiveReports.Label
  Private WithEvents EnProvidedBy As DataDynamics.ActiveReports.TextBox
  Private WithEvents Label11 As DataDynamics.ActiveReports.Label
  Private WithEvents LFacility As DataDynamics.ActiveReports.Label
  Private WithEvents Label10 As DataDynamics.ActiveReports.Label
End Class
