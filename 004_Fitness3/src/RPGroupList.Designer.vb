<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class RPGroupList
    Inherits DataDynamics.ActiveReports.ActiveReport

    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private WithEvents PageHeader1 As DataDynamics.ActiveReports.PageHeader
    Private WithEvents Detail1 As DataDynamics.ActiveReports.Detail
    Private WithEvents PageFooter1 As DataDynamics.ActiveReports.PageFooter

    'NOTE: The following procedure is required by the ActiveReports Designer
    'It can be modified using the ActiveReports Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.PageHeader1 = New DataDynamics.ActiveReports.PageHeader()
        Me.LTitle = New DataDynamics.ActiveReports.Label()
        Me.ImLogo = New DataDynamics.ActiveReports.Picture()
        Me.Label2 = New DataDynamics.ActiveReports.Label()
        Me.EnPage = New DataDynamics.ActiveReports.TextBox()
        Me.Label3 = New DataDynamics.ActiveReports.Label()
        Me.EnDate = New DataDynamics.ActiveReports.TextBox()
        Me.LHName = New DataDynamics.ActiveReports.Label()
        Me.LHId = New DataDynamics.ActiveReports.Label()
        Me.LHGender = New DataDynamics.ActiveReports.Label()
        Me.LHAge = New DataDynamics.ActiveReports.Label()
        Me.LHTrainer = New DataDynamics.ActiveReports.Label()
        Me.LineHeader = New DataDynamics.ActiveReports.Line()
        Me.Detail1 = New DataDynamics.ActiveReports.Detail()
        Me.EnName = New DataDynamics.ActiveReports.TextBox()
        Me.EnId = New DataDynamics.ActiveReports.TextBox()
        Me.EnGender = New DataDynamics.ActiveReports.TextBox()
        Me.EnAge = New DataDynamics.ActiveReports.TextBox()
        Me.EnTrainer = New DataDynamics.ActiveReports.TextBox()
        Me.PageFooter1 = New DataDynamics.ActiveReports.PageFooter()
        Me.Label12 = New DataDynamics.ActiveReports.Label()
        Me.EnProvidedBy = New DataDynamics.ActiveReports.TextBox()
        Me.Label11 = New DataDynamics.ActiveReports.Label()
        Me.LFacility = New DataDynamics.ActiveReports.Label()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'PageHeader1
        '
        Me.PageHeader1.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.LTitle, Me.ImLogo, Me.Label2, Me.EnPage, Me.Label3, Me.EnDate, Me.LHName, Me.LHId, Me.LHGender, Me.LHAge, Me.LHTrainer, Me.LineHeader})
        Me.PageHeader1.Height = 1.3!
        Me.PageHeader1.Name = "PageHeader1"
        '
        'LTitle
        '
        Me.LTitle.Height = 0.594!
        Me.LTitle.Left = 1.989!
        Me.LTitle.Name = "LTitle"
        Me.LTitle.Style = "font-size: 15.75pt; font-weight: bold; text-align: center"
        Me.LTitle.Text = "Custom Group"
        Me.LTitle.Top = 0.011!
        Me.LTitle.Width = 4.0!
        '
        'ImLogo
        '
        Me.ImLogo.Height = 0.74!
        Me.ImLogo.Left = 0.0!
        Me.ImLogo.Name = "ImLogo"
        Me.ImLogo.SizeMode = DataDynamics.ActiveReports.SizeModes.Zoom
        Me.ImLogo.Top = 0.0!
        Me.ImLogo.Width = 1.989!
        '
        'Label2
        '
        Me.Label2.Height = 0.188!
        Me.Label2.Left = 6.584!
        Me.Label2.Name = "Label2"
        Me.Label2.Style = "font-size: 9.75pt; font-weight: bold; text-align: right"
        Me.Label2.Text = "Page:"
        Me.Label2.Top = 0.0!
        Me.Label2.Width = 0.583!
        '
        'EnPage
        '
        Me.EnPage.Height = 0.177!
        Me.EnPage.Left = 7.229!
        Me.EnPage.Name = "EnPage"
        Me.EnPage.Top = 0.0!
        Me.EnPage.Width = 0.771!
        '
        'Label3
        '
        Me.Label3.Height = 0.188!
        Me.Label3.Left = 6.584!
        Me.Label3.Name = "Label3"
        Me.Label3.Style = "font-size: 9.75pt; font-weight: bold; text-align: right"
        Me.Label3.Text = "Date:"
        Me.Label3.Top = 0.188!
        Me.Label3.Width = 0.583!
        '
        'EnDate
        '
        Me.EnDate.Height = 0.177!
        Me.EnDate.Left = 7.229!
        Me.EnDate.Name = "EnDate"
        Me.EnDate.Top = 0.199!
        Me.EnDate.Width = 0.771!
        '
        'LHName
        '
        Me.LHName.Height = 0.2!
        Me.LHName.Left = 0.0!
        Me.LHName.Name = "LHName"
        Me.LHName.Style = "font-size: 9pt; font-weight: bold"
        Me.LHName.Text = "Name"
        Me.LHName.Top = 1.0!
        Me.LHName.Width = 2.6!
        '
        'LHId
        '
        Me.LHId.Height = 0.2!
        Me.LHId.Left = 2.65!
        Me.LHId.Name = "LHId"
        Me.LHId.Style = "font-size: 9pt; font-weight: bold"
        Me.LHId.Text = "Client Id"
        Me.LHId.Top = 1.0!
        Me.LHId.Width = 1.2!
        '
        'LHGender
        '
        Me.LHGender.Height = 0.2!
        Me.LHGender.Left = 3.9!
        Me.LHGender.Name = "LHGender"
        Me.LHGender.Style = "font-size: 9pt; font-weight: bold"
        Me.LHGender.Text = "Gender"
        Me.LHGender.Top = 1.0!
        Me.LHGender.Width = 0.7!
        '
        'LHAge
        '
        Me.LHAge.Height = 0.2!
        Me.LHAge.Left = 4.65!
        Me.LHAge.Name = "LHAge"
        Me.LHAge.Style = "font-size: 9pt; font-weight: bold"
        Me.LHAge.Text = "Age"
        Me.LHAge.Top = 1.0!
        Me.LHAge.Width = 0.5!
        '
        'LHTrainer
        '
        Me.LHTrainer.Height = 0.2!
        Me.LHTrainer.Left = 5.2!
        Me.LHTrainer.Name = "LHTrainer"
        Me.LHTrainer.Style = "font-size: 9pt; font-weight: bold"
        Me.LHTrainer.Text = "Trainer"
        Me.LHTrainer.Top = 1.0!
        Me.LHTrainer.Width = 2.8!
        '
        'LineHeader
        '
        Me.LineHeader.X1 = 0.0!
        Me.LineHeader.Y1 = 1.22!
        Me.LineHeader.X2 = 8.0!
        Me.LineHeader.Y2 = 1.22!
        Me.LineHeader.Name = "LineHeader"
        '
        'Detail1
        '
        Me.Detail1.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.EnName, Me.EnId, Me.EnGender, Me.EnAge, Me.EnTrainer})
        Me.Detail1.Height = 0.22!
        Me.Detail1.Name = "Detail1"
        Me.Detail1.ColumnSpacing = 0.0!
        '
        'EnName
        '
        Me.EnName.Height = 0.2!
        Me.EnName.Left = 0.0!
        Me.EnName.Name = "EnName"
        Me.EnName.Top = 0.0!
        Me.EnName.Width = 2.6!
        '
        'EnId
        '
        Me.EnId.Height = 0.2!
        Me.EnId.Left = 2.65!
        Me.EnId.Name = "EnId"
        Me.EnId.Top = 0.0!
        Me.EnId.Width = 1.2!
        '
        'EnGender
        '
        Me.EnGender.Height = 0.2!
        Me.EnGender.Left = 3.9!
        Me.EnGender.Name = "EnGender"
        Me.EnGender.Top = 0.0!
        Me.EnGender.Width = 0.7!
        '
        'EnAge
        '
        Me.EnAge.Height = 0.2!
        Me.EnAge.Left = 4.65!
        Me.EnAge.Name = "EnAge"
        Me.EnAge.Top = 0.0!
        Me.EnAge.Width = 0.5!
        '
        'EnTrainer
        '
        Me.EnTrainer.Height = 0.2!
        Me.EnTrainer.Left = 5.2!
        Me.EnTrainer.Name = "EnTrainer"
        Me.EnTrainer.Top = 0.0!
        Me.EnTrainer.Width = 2.8!
        '
        'PageFooter1
        '
        Me.PageFooter1.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.Label12, Me.EnProvidedBy, Me.Label11, Me.LFacility})
        Me.PageFooter1.Height = 0.458!
        Me.PageFooter1.Name = "PageFooter1"
        '
        'Label12
        '
        Me.Label12.Height = 0.188!
        Me.Label12.Left = 0.0!
        Me.Label12.Name = "Label12"
        Me.Label12.Style = "font-size: 9.75pt; font-weight: bold; text-align: left"
        Me.Label12.Text = "Provided By:"
        Me.Label12.Top = 0.0!
        Me.Label12.Width = 0.896!
        '
        'EnProvidedBy
        '
        Me.EnProvidedBy.Height = 0.177!
        Me.EnProvidedBy.Left = 0.896!
        Me.EnProvidedBy.Name = "EnProvidedBy"
        Me.EnProvidedBy.Top = 0.011!
        Me.EnProvidedBy.Width = 5.219!
        '
        'Label11
        '
        Me.Label11.Height = 0.135!
        Me.Label11.Left = 0.0!
        Me.Label11.Name = "Label11"
        Me.Label11.Style = "font-size: 7pt"
        Me.Label11.Text = "Consult a qualified health professional before starting any exercise and/or nutrition program."
        Me.Label11.Top = 0.188!
        Me.Label11.Width = 4.25!
        '
        'LFacility
        '
        Me.LFacility.Height = 0.135!
        Me.LFacility.Left = 0.0!
        Me.LFacility.Name = "LFacility"
        Me.LFacility.Style = "font-size: 7pt"
        Me.LFacility.Text = ""
        Me.LFacility.Top = 0.323!
        Me.LFacility.Width = 4.521!
        '
        'RPGroupList
        '
        Me.MasterReport = False
        Me.PageSettings.PaperHeight = 11.0!
        Me.PageSettings.PaperWidth = 8.5!
        Me.PrintWidth = 8.0!
        Me.Sections.Add(Me.PageHeader1)
        Me.Sections.Add(Me.Detail1)
        Me.Sections.Add(Me.PageFooter1)
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: Arial; font-style: normal; text-decoration: none; font-weight: normal; font-size: 10pt; color: Black", "Normal"))
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
    Private WithEvents LTitle As DataDynamics.ActiveReports.Label
    Private WithEvents ImLogo As DataDynamics.ActiveReports.Picture
    Private WithEvents Label2 As DataDynamics.ActiveReports.Label
    Private WithEvents EnPage As DataDynamics.ActiveReports.TextBox
    Private WithEvents Label3 As DataDynamics.ActiveReports.Label
    Private WithEvents EnDate As DataDynamics.ActiveReports.TextBox
    Private WithEvents LHName As DataDynamics.ActiveReports.Label
    Private WithEvents LHId As DataDynamics.ActiveReports.Label
    Private WithEvents LHGender As DataDynamics.ActiveReports.Label
    Private WithEvents LHAge As DataDynamics.ActiveReports.Label
    Private WithEvents LHTrainer As DataDynamics.ActiveReports.Label
    Private WithEvents LineHeader As DataDynamics.ActiveReports.Line
    Private WithEvents EnName As DataDynamics.ActiveReports.TextBox
    Private WithEvents EnId As DataDynamics.ActiveReports.TextBox
    Private WithEvents EnGender As DataDynamics.ActiveReports.TextBox
    Private WithEvents EnAge As DataDynamics.ActiveReports.TextBox
    Private WithEvents EnTrainer As DataDynamics.ActiveReports.TextBox
    Private WithEvents Label12 As DataDynamics.ActiveReports.Label
    Private WithEvents EnProvidedBy As DataDynamics.ActiveReports.TextBox
    Private WithEvents Label11 As DataDynamics.ActiveReports.Label
    Private WithEvents LFacility As DataDynamics.ActiveReports.Label
End Class
