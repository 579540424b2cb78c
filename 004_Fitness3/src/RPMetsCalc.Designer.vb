<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class RPMetsCalc
    Inherits DataDynamics.ActiveReports.ActiveReport

    'ActiveReports Designer generated code
    Public Sub New()
        MyBase.New()
        'This call is required by the ActiveReports Designer
        'Do not modify it.
        Me.InitializeComponent()

    End Sub

    'ActiveReports Designer generated code
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the ActiveReports Designer
    'NOTE: The following procedure is required by the ActiveReports Designer
    'It can be modified using the ActiveReports Designer.
    'Do not modify it using the code editor.
    Private WithEvents PageHeader1 As DataDynamics.ActiveReports.PageHeader
    Private WithEvents Detail1 As DataDynamics.ActiveReports.Detail
    Private WithEvents PageFooter1 As DataDynamics.ActiveReports.PageFooter
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(RPMetsCalc))
        Me.PageHeader1 = New DataDynamics.ActiveReports.PageHeader()
        Me.ImLogo = New DataDynamics.ActiveReports.Picture()
        Me.LTitle = New DataDynamics.ActiveReports.Label()
        Me.Label2 = New DataDynamics.ActiveReports.Label()
        Me.Label3 = New DataDynamics.ActiveReports.Label()
        Me.EnDate = New DataDynamics.ActiveReports.TextBox()
        Me.EnPage = New DataDynamics.ActiveReports.TextBox()
        Me.Detail1 = New DataDynamics.ActiveReports.Detail()
        Me.EnActivity = New DataDynamics.ActiveReports.TextBox()
        Me.EnTime = New DataDynamics.ActiveReports.TextBox()
        Me.EnWeek = New DataDynamics.ActiveReports.TextBox()
        Me.EnCalories = New DataDynamics.ActiveReports.TextBox()
        Me.PageFooter1 = New DataDynamics.ActiveReports.PageFooter()
        Me.Label12 = New DataDynamics.ActiveReports.Label()
        Me.EnProvidedBy = New DataDynamics.ActiveReports.TextBox()
        Me.Label11 = New DataDynamics.ActiveReports.Label()
        Me.Label10 = New DataDynamics.ActiveReports.Label()
        Me.LFacility = New DataDynamics.ActiveReports.Label()
        Me.GroupHeader1 = New DataDynamics.ActiveReports.GroupHeader()
        Me.LDescription = New DataDynamics.ActiveReports.Label()
        Me.Label1 = New DataDynamics.ActiveReports.Label()
        Me.Label4 = New DataDynamics.ActiveReports.Label()
        Me.Label5 = New DataDynamics.ActiveReports.Label()
        Me.Label6 = New DataDynamics.ActiveReports.Label()
        Me.GroupFooter1 = New DataDynamics.ActiveReports.GroupFooter()
        Me.Line1 = New DataDynamics.ActiveReports.Line()
        Me.Label7 = New DataDynamics.ActiveReports.Label()
        Me.EnTotal = New DataDynamics.ActiveReports.TextBox()
        CType(Me.ImLogo,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.LTitle,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.Label2,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.Label3,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.EnDate,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.EnPage,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.EnActivity,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.EnTime,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.EnWeek,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.EnCalories,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.Label12,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.EnProvidedBy,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.Label11,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.Label10,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.LFacility,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.LDescription,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.Label1,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.Label4,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.Label5,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.Label6,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.Label7,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.EnTotal,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me,System.ComponentModel.ISupportInitialize).BeginInit
        '
        'PageHeader1
        '
        Me.PageHeader1.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.ImLogo, Me.LTitle, Me.Label2, Me.Label3, Me.EnDate, Me.EnPage})
        Me.PageHeader1.Height = 0.7708333!
        Me.PageHeader1.Name = "PageHeader1"
        '
        'ImLogo
        '
        Me.ImLogo.Height = 0.74!
        Me.ImLogo.HyperLink = Nothing
        Me.ImLogo.ImageData = Nothing
        Me.ImLogo.Left = 0!
        Me.ImLogo.Name = "ImLogo"
        Me.ImLogo.SizeMode = DataDynamics.ActiveReports.SizeModes.Stretch
        Me.ImLogo.Top = 0!
        Me.ImLogo.Width = 1.989!
        '
        'LTitle
        '
        Me.LTitle.Height = 0.531!
        Me.LTitle.HyperLink = Nothing
        Me.LTitle.Left = 1.989!
        Me.LTitle.Name = "LTitle"
        Me.LTitle.Style = "font-size: 14.25pt; font-weight: bold; text-align: center; text-justify: auto"
        Me.LTitle.Text = "Calories Expended By Activity"
        Me.LTitle.Top = 0.011!
        Me.LTitle.Width = 4!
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
        Me.EnPage.Top = 0!
        Me.EnPage.Width = 0.770834!
        '
        'Detail1
        '
        Me.Detail1.ColumnSpacing = 0!
        Me.Detail1.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.EnActivity, Me.EnTime, Me.EnWeek, Me.EnCalories})
        Me.Detail1.Height = 0.21875!
        Me.Detail1.Name = "Detail1"
        '
        'EnActivity
        '
        Me.EnActivity.Height = 0.2!
        Me.EnActivity.Left = 0!
        Me.EnActivity.Name = "EnActivity"
        Me.EnActivity.Text = Nothing
        Me.EnActivity.Top = 0!
        Me.EnActivity.Width = 4.219!
        '
        'EnTime
        '
        Me.EnTime.Height = 0.2!
        Me.EnTime.Left = 4.428!
        Me.EnTime.Name = "EnTime"
        Me.EnTime.Text = Nothing
        Me.EnTime.Top = 0!
        Me.EnTime.Width = 0.9490004!
        '
        'EnWeek
        '
        Me.EnWeek.Height = 0.2!
        Me.EnWeek.Left = 5.479!
        Me.EnWeek.Name = "EnWeek"
        Me.EnWeek.Text = Nothing
        Me.EnWeek.Top = 0!
        Me.EnWeek.Width = 1.303!
        '
        'EnCalories
        '
        Me.EnCalories.Height = 0.2!
        Me.EnCalories.Left = 7.03!
        Me.EnCalories.Name = "EnCalories"
        Me.EnCalories.Text = Nothing
        Me.EnCalories.Top = 0!
        Me.EnCalories.Width = 0.9699998!
        '
        'PageFooter1
        '
        Me.PageFooter1.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.Label12, Me.EnProvidedBy, Me.Label11, Me.Label10, Me.LFacility})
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
        Me.Label11.Text = "Consult a qualified health professional before starting any exercise and/or nutri"& _ 
    "tion program."
        Me.Label11.Top = 0.188!
        Me.Label11.Width = 4.25!
        '
        'Label10
        '
        Me.Label10.Height = 0.1351667!
        Me.Label10.HyperLink = Nothing
        Me.Label10.Left = 4.521001!
        Me.Label10.Name = "Label10"
        Me.Label10.Style = "font-size: 7pt; ddo-char-set: 1"
        Me.Label10.Text = "Except as to user supplied materials, Copyright 1995-2019 Contoso Software Ltd."
        Me.Label10.Top = 0.323!
        Me.Label10.Width = 3.479!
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
        Me.GroupHeader1.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.LDescription, Me.Label1, Me.Label4, Me.Label5, Me.Label6})
        Me.GroupHeader1.Height = 0.5!
        Me.GroupHeader1.Name = "GroupHeader1"
        '
        'LDescription
        '
        Me.LDescription.Height = 0.208!
        Me.LDescription.HyperLink = Nothing
        Me.LDescription.Left = 0.979!
        Me.LDescription.Name = "LDescription"
        Me.LDescription.Style = "font-size: 9.75pt; font-weight: bold; text-align: center"
        Me.LDescription.Text = ""
        Me.LDescription.Top = 0!
        Me.LDescription.Width = 5.9585!
        '
        'Label1
        '
        Me.Label1.Height = 0.208!
        Me.Label1.HyperLink = Nothing
        Me.Label1.Left = 0!
        Me.Label1.Name = "Label1"
        Me.Label1.Style = "font-size: 9.75pt; font-weight: bold; text-align: left"
        Me.Label1.Text = "Activity"
        Me.Label1.Top = 0.292!
        Me.Label1.Width = 0.626!
        '
        'Label4
        '
        Me.Label4.Height = 0.208!
        Me.Label4.HyperLink = Nothing
        Me.Label4.Left = 4.219!
        Me.Label4.Name = "Label4"
        Me.Label4.Style = "font-size: 9.75pt; font-weight: bold; text-align: left"
        Me.Label4.Text = "Time Per Session"
        Me.Label4.Top = 0.292!
        Me.Label4.Width = 1.158!
        '
        'Label5
        '
        Me.Label5.Height = 0.208!
        Me.Label5.HyperLink = Nothing
        Me.Label5.Left = 5.541!
        Me.Label5.Name = "Label5"
        Me.Label5.Style = "font-size: 9.75pt; font-weight: bold; text-align: left"
        Me.Label5.Text = "Times Per Week"
        Me.Label5.Top = 0.292!
        Me.Label5.Width = 1.095001!
        '
        'Label6
        '
        Me.Label6.Height = 0.208!
        Me.Label6.HyperLink = Nothing
        Me.Label6.Left = 6.905!
        Me.Label6.Name = "Label6"
        Me.Label6.Style = "font-size: 9.75pt; font-weight: bold; text-align: left"
        Me.Label6.Text = "Calories Burned"
        Me.Label6.Top = 0.292!
        Me.Label6.Width = 1.095!
        '
        'GroupFooter1
        '
        Me.GroupFooter1.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.Line1, Me.Label7, Me.EnTotal})
        Me.GroupFooter1.Height = 0.3854167!
        Me.GroupFooter1.Name = "GroupFooter1"
        '
        'Line1
        '
        Me.Line1.Height = 0!
        Me.Line1.Left = 0!
        Me.Line1.LineWeight = 1!
        Me.Line1.Name = "Line1"
        Me.Line1.Top = 0.01!
        Me.Line1.Width = 8!
        Me.Line1.X1 = 0!
        Me.Line1.X2 = 8!
        Me.Line1.Y1 = 0.01!
        Me.Line1.Y2 = 0.01!
        '
        'Label7
        '
        Me.Label7.Height = 0.208!
        Me.Label7.HyperLink = Nothing
        Me.Label7.Left = 5.624!
        Me.Label7.Name = "Label7"
        Me.Label7.Style = "font-size: 9.75pt; font-weight: bold; text-align: right"
        Me.Label7.Text = "Total Calories:"
        Me.Label7.Top = 0.094!
        Me.Label7.Width = 1.158!
        '
        'EnTotal
        '
        Me.EnTotal.Height = 0.2!
        Me.EnTotal.Left = 6.832!
        Me.EnTotal.Name = "EnTotal"
        Me.EnTotal.Text = Nothing
        Me.EnTotal.Top = 0.102!
        Me.EnTotal.Width = 1.168!
        '
        'RPMetsCalc
        '
        Me.MasterReport = false
        Me.PageSettings.PaperHeight = 11!
        Me.PageSettings.PaperWidth = 8.5!
        Me.PrintWidth = 8!
        Me.Sections.Add(Me.PageHeader1)
        Me.Sections.Add(Me.GroupHeader1)
        Me.Sections.Add(Me.Detail1)
        Me.Sections.Add(Me.GroupFooter1)
        Me.Sections.Add(Me.PageFooter1)
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: Arial; font-style: normal; text-decoration: none; font-weight: norma"& _ 
            "l; font-size: 10pt; color: Black; ddo-char-set: 204", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 16pt; font-weight: bold", "Heading1", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: Times New Roman; font-size: 14pt; font-weight: bold; font-style: ital"& _ 
            "ic", "Heading2", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 13pt; font-weight: bold", "Heading3", "Normal"))
        CType(Me.ImLogo,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.LTitle,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.Label2,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.Label3,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.EnDate,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.EnPage,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.EnActivity,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.EnTime,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.EnWeek,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.EnCalories,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.Label12,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.EnProvidedBy,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.Label11,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.Label10,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.LFacility,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.LDescription,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.Label1,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.Label4,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.Label5,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.Label6,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.Label7,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.EnTotal,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me,System.ComponentModel.ISupportInitialize).EndInit

End Sub
    Private WithEvents ImLogo As DataDynamics.ActiveReports.Picture
    Private WithEvents LTitle As DataDynamics.ActiveReports.Label
    Private WithEvents Label2 As DataDynamics.ActiveReports.Label
    Private WithEvents Label3 As DataDynamics.ActiveReports.Label
    Private WithEvents EnDate As DataDynamics.ActiveReports.TextBox
    Private WithEvents EnPage As DataDynamics.ActiveReports.TextBox
    Private WithEvents GroupHeader1 As DataDynamics.ActiveReports.GroupHeader
    Private WithEvents GroupFooter1 As DataDynamics.ActiveReports.GroupFooter
    Private WithEvents EnActivity As DataDynamics.ActiveReports.TextBox
    Private WithEvents EnTime As DataDynamics.ActiveReports.TextBox
    Private WithEvents EnWeek As DataDynamics.ActiveReports.TextBox
    Private WithEvents EnCalories As DataDynamics.ActiveReports.TextBox
    Private WithEvents LDescription As DataDynamics.ActiveReports.Label
    Private WithEvents Label1 As DataDynamics.ActiveReports.Label
    Private WithEvents Label4 As DataDynamics.ActiveReports.Label
    Private WithEvents Label5 As DataDynamics.ActiveReports.Label
    Private WithEvents Label6 As DataDynamics.ActiveReports.Label
    Private WithEvents Line1 As DataDynamics.ActiveReports.Line
    Private WithEvents Label7 As DataDynamics.ActiveReports.Label
    Private WithEvents EnTotal As DataDynamics.ActiveReports.TextBox
    Private WithEvents Label12 As DataDynamics.ActiveReports.Label
    Private WithEvents EnProvidedBy As DataDynamics.ActiveReports.TextBox
    Private WithEvents Label11 As DataDynamics.ActiveReports.Label
    Private WithEvents Label10 As DataDynamics.ActiveReports.Label
    Private WithEvents LFacility As DataDynamics.ActiveReports.Label
End Class
