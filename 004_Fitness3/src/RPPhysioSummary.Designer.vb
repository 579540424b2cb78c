<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class RPPhysioSummary
    Inherits DataDynamics.ActiveReports.ActiveReport

    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private WithEvents ReportHeader1 As DataDynamics.ActiveReports.ReportHeader
    Private WithEvents PageHeader1 As DataDynamics.ActiveReports.PageHeader
    Private WithEvents Detail1 As DataDynamics.ActiveReports.Detail
    Private WithEvents ReportFooter1 As DataDynamics.ActiveReports.ReportFooter
    Private WithEvents PageFooter1 As DataDynamics.ActiveReports.PageFooter

    'NOTE: The following procedure is required by the ActiveReports Designer
    'It can be modified using the ActiveReports Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.ReportHeader1 = New DataDynamics.ActiveReports.ReportHeader()
        Me.EnProtocolText = New DataDynamics.ActiveReports.TextBox()
        Me.PageHeader1 = New DataDynamics.ActiveReports.PageHeader()
        Me.LTitle = New DataDynamics.ActiveReports.Label()
        Me.ImLogo = New DataDynamics.ActiveReports.Picture()
        Me.Label2 = New DataDynamics.ActiveReports.Label()
        Me.EnPage = New DataDynamics.ActiveReports.TextBox()
        Me.Label3 = New DataDynamics.ActiveReports.Label()
        Me.EnDate = New DataDynamics.ActiveReports.TextBox()
        Me.Label4 = New DataDynamics.ActiveReports.Label()
        Me.EnClient = New DataDynamics.ActiveReports.TextBox()
        Me.Label5 = New DataDynamics.ActiveReports.Label()
        Me.EnId = New DataDynamics.ActiveReports.TextBox()
        Me.LHTest = New DataDynamics.ActiveReports.Label()
        Me.LHDate2 = New DataDynamics.ActiveReports.Label()
        Me.LHResult = New DataDynamics.ActiveReports.Label()
        Me.LHGoal = New DataDynamics.ActiveReports.Label()
        Me.LHPercentile = New DataDynamics.ActiveReports.Label()
        Me.LHMet = New DataDynamics.ActiveReports.Label()
        Me.LineHeader = New DataDynamics.ActiveReports.Line()
        Me.Detail1 = New DataDynamics.ActiveReports.Detail()
        Me.EnTest = New DataDynamics.ActiveReports.TextBox()
        Me.EnDate2 = New DataDynamics.ActiveReports.TextBox()
        Me.EnResult = New DataDynamics.ActiveReports.TextBox()
        Me.EnGoal = New DataDynamics.ActiveReports.TextBox()
        Me.EnPercentile = New DataDynamics.ActiveReports.TextBox()
        Me.EnMet = New DataDynamics.ActiveReports.TextBox()
        Me.ReportFooter1 = New DataDynamics.ActiveReports.ReportFooter()
        Me.LCustom = New DataDynamics.ActiveReports.Label()
        Me.EnCustom = New DataDynamics.ActiveReports.TextBox()
        Me.LSummary = New DataDynamics.ActiveReports.Label()
        Me.EnSummary = New DataDynamics.ActiveReports.TextBox()
        Me.PageFooter1 = New DataDynamics.ActiveReports.PageFooter()
        Me.Label12 = New DataDynamics.ActiveReports.Label()
        Me.EnProvidedBy = New DataDynamics.ActiveReports.TextBox()
        Me.Label11 = New DataDynamics.ActiveReports.Label()
        Me.LFacility = New DataDynamics.ActiveReports.Label()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'ReportHeader1
        '
        Me.ReportHeader1.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.EnProtocolText})
        Me.ReportHeader1.Height = 0.3!
        Me.ReportHeader1.Name = "ReportHeader1"
        '
        'EnProtocolText
        '
        Me.EnProtocolText.Height = 0.2!
        Me.EnProtocolText.Left = 0.0!
        Me.EnProtocolText.Name = "EnProtocolText"
        Me.EnProtocolText.Top = 0.05!
        Me.EnProtocolText.Width = 8.0!
        '
        'PageHeader1
        '
        Me.PageHeader1.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.LTitle, Me.ImLogo, Me.Label2, Me.EnPage, Me.Label3, Me.EnDate, Me.Label4, Me.EnClient, Me.Label5, Me.EnId, Me.LHTest, Me.LHDate2, Me.LHResult, Me.LHGoal, Me.LHPercentile, Me.LHMet, Me.LineHeader})
        Me.PageHeader1.Height = 1.35!
        Me.PageHeader1.Name = "PageHeader1"
        '
        'LTitle
        '
        Me.LTitle.Height = 0.594!
        Me.LTitle.Left = 1.989!
        Me.LTitle.Name = "LTitle"
        Me.LTitle.Style = "font-size: 15.75pt; font-weight: bold; text-align: center"
        Me.LTitle.Text = "Protocol Summary"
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
        'Label4
        '
        Me.Label4.Height = 0.188!
        Me.Label4.Left = 0.0!
        Me.Label4.Name = "Label4"
        Me.Label4.Style = "font-size: 9.75pt; font-weight: bold; text-align: left"
        Me.Label4.Text = "Client Name:"
        Me.Label4.Top = 0.791!
        Me.Label4.Width = 0.916!
        '
        'EnClient
        '
        Me.EnClient.Height = 0.188!
        Me.EnClient.Left = 0.916!
        Me.EnClient.Name = "EnClient"
        Me.EnClient.Top = 0.791!
        Me.EnClient.Width = 3.041!
        '
        'Label5
        '
        Me.Label5.Height = 0.188!
        Me.Label5.Left = 3.957!
        Me.Label5.Name = "Label5"
        Me.Label5.Style = "font-size: 9.75pt; font-weight: bold; text-align: left"
        Me.Label5.Text = "Client Id:"
        Me.Label5.Top = 0.791!
        Me.Label5.Width = 0.635!
        '
        'EnId
        '
        Me.EnId.Height = 0.188!
        Me.EnId.Left = 4.592!
        Me.EnId.Name = "EnId"
        Me.EnId.Top = 0.791!
        Me.EnId.Width = 3.041!
        '
        'LHTest
        '
        Me.LHTest.Height = 0.2!
        Me.LHTest.Left = 0.0!
        Me.LHTest.Name = "LHTest"
        Me.LHTest.Style = "font-size: 9pt; font-weight: bold"
        Me.LHTest.Text = "Test"
        Me.LHTest.Top = 1.05!
        Me.LHTest.Width = 2.6!
        '
        'LHDate2
        '
        Me.LHDate2.Height = 0.2!
        Me.LHDate2.Left = 2.65!
        Me.LHDate2.Name = "LHDate2"
        Me.LHDate2.Style = "font-size: 9pt; font-weight: bold"
        Me.LHDate2.Text = "Date"
        Me.LHDate2.Top = 1.05!
        Me.LHDate2.Width = 0.9!
        '
        'LHResult
        '
        Me.LHResult.Height = 0.2!
        Me.LHResult.Left = 3.6!
        Me.LHResult.Name = "LHResult"
        Me.LHResult.Style = "font-size: 9pt; font-weight: bold"
        Me.LHResult.Text = "Result"
        Me.LHResult.Top = 1.05!
        Me.LHResult.Width = 1.5!
        '
        'LHGoal
        '
        Me.LHGoal.Height = 0.2!
        Me.LHGoal.Left = 5.15!
        Me.LHGoal.Name = "LHGoal"
        Me.LHGoal.Style = "font-size: 9pt; font-weight: bold"
        Me.LHGoal.Text = "Goal"
        Me.LHGoal.Top = 1.05!
        Me.LHGoal.Width = 1.2!
        '
        'LHPercentile
        '
        Me.LHPercentile.Height = 0.2!
        Me.LHPercentile.Left = 6.4!
        Me.LHPercentile.Name = "LHPercentile"
        Me.LHPercentile.Style = "font-size: 9pt; font-weight: bold"
        Me.LHPercentile.Text = "Percentile"
        Me.LHPercentile.Top = 1.05!
        Me.LHPercentile.Width = 0.8!
        '
        'LHMet
        '
        Me.LHMet.Height = 0.2!
        Me.LHMet.Left = 7.25!
        Me.LHMet.Name = "LHMet"
        Me.LHMet.Style = "font-size: 9pt; font-weight: bold"
        Me.LHMet.Text = "Goal Met"
        Me.LHMet.Top = 1.05!
        Me.LHMet.Width = 0.75!
        '
        'LineHeader
        '
        Me.LineHeader.X1 = 0.0!
        Me.LineHeader.Y1 = 1.27!
        Me.LineHeader.X2 = 8.0!
        Me.LineHeader.Y2 = 1.27!
        Me.LineHeader.Name = "LineHeader"
        '
        'Detail1
        '
        Me.Detail1.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.EnTest, Me.EnDate2, Me.EnResult, Me.EnGoal, Me.EnPercentile, Me.EnMet})
        Me.Detail1.Height = 0.22!
        Me.Detail1.Name = "Detail1"
        Me.Detail1.ColumnSpacing = 0.0!
        '
        'EnTest
        '
        Me.EnTest.Height = 0.2!
        Me.EnTest.Left = 0.0!
        Me.EnTest.Name = "EnTest"
        Me.EnTest.Top = 0.0!
        Me.EnTest.Width = 2.6!
        '
        'EnDate2
        '
        Me.EnDate2.Height = 0.2!
        Me.EnDate2.Left = 2.65!
        Me.EnDate2.Name = "EnDate2"
        Me.EnDate2.Top = 0.0!
        Me.EnDate2.Width = 0.9!
        '
        'EnResult
        '
        Me.EnResult.Height = 0.2!
        Me.EnResult.Left = 3.6!
        Me.EnResult.Name = "EnResult"
        Me.EnResult.Top = 0.0!
        Me.EnResult.Width = 1.5!
        '
        'EnGoal
        '
        Me.EnGoal.Height = 0.2!
        Me.EnGoal.Left = 5.15!
        Me.EnGoal.Name = "EnGoal"
        Me.EnGoal.Top = 0.0!
        Me.EnGoal.Width = 1.2!
        '
        'EnPercentile
        '
        Me.EnPercentile.Height = 0.2!
        Me.EnPercentile.Left = 6.4!
        Me.EnPercentile.Name = "EnPercentile"
        Me.EnPercentile.Top = 0.0!
        Me.EnPercentile.Width = 0.8!
        '
        'EnMet
        '
        Me.EnMet.Height = 0.2!
        Me.EnMet.Left = 7.25!
        Me.EnMet.Name = "EnMet"
        Me.EnMet.Top = 0.0!
        Me.EnMet.Width = 0.75!
        '
        'ReportFooter1
        '
        Me.ReportFooter1.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.LCustom, Me.EnCustom, Me.LSummary, Me.EnSummary})
        Me.ReportFooter1.Height = 1.2!
        Me.ReportFooter1.Name = "ReportFooter1"
        Me.ReportFooter1.KeepTogether = True
        '
        'LCustom
        '
        Me.LCustom.Height = 0.22!
        Me.LCustom.Left = 0.0!
        Me.LCustom.Name = "LCustom"
        Me.LCustom.Style = "font-size: 11pt; font-weight: bold"
        Me.LCustom.Text = ""
        Me.LCustom.Top = 0.1!
        Me.LCustom.Width = 8.0!
        '
        'EnCustom
        '
        Me.EnCustom.Height = 0.2!
        Me.EnCustom.Left = 0.0!
        Me.EnCustom.Name = "EnCustom"
        Me.EnCustom.Top = 0.35!
        Me.EnCustom.Width = 8.0!
        '
        'LSummary
        '
        Me.LSummary.Height = 0.2!
        Me.LSummary.Left = 0.0!
        Me.LSummary.Name = "LSummary"
        Me.LSummary.Style = "font-size: 9pt; font-weight: bold"
        Me.LSummary.Text = "Summary:"
        Me.LSummary.Top = 0.65!
        Me.LSummary.Width = 8.0!
        '
        'EnSummary
        '
        Me.EnSummary.Height = 0.3!
        Me.EnSummary.Left = 0.0!
        Me.EnSummary.Name = "EnSummary"
        Me.EnSummary.Top = 0.85!
        Me.EnSummary.Width = 8.0!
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
        'RPPhysioSummary
        '
        Me.MasterReport = False
        Me.PageSettings.PaperHeight = 11.0!
        Me.PageSettings.PaperWidth = 8.5!
        Me.PrintWidth = 8.0!
        Me.Sections.Add(Me.ReportHeader1)
        Me.Sections.Add(Me.PageHeader1)
        Me.Sections.Add(Me.Detail1)
        Me.Sections.Add(Me.ReportFooter1)
        Me.Sections.Add(Me.PageFooter1)
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: Arial; font-style: normal; text-decoration: none; font-weight: normal; font-size: 10pt; color: Black", "Normal"))
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
    Private WithEvents EnProtocolText As DataDynamics.ActiveReports.TextBox
    Private WithEvents LTitle As DataDynamics.ActiveReports.Label
    Private WithEvents ImLogo As DataDynamics.ActiveReports.Picture
    Private WithEvents Label2 As DataDynamics.ActiveReports.Label
    Private WithEvents EnPage As DataDynamics.ActiveReports.TextBox
    Private WithEvents Label3 As DataDynamics.ActiveReports.Label
    Private WithEvents EnDate As DataDynamics.ActiveReports.TextBox
    Private WithEvents Label4 As DataDynamics.ActiveReports.Label
    Private WithEvents EnClient As DataDynamics.ActiveReports.TextBox
    Private WithEvents Label5 As DataDynamics.ActiveReports.Label
    Private WithEvents EnId As DataDynamics.ActiveReports.TextBox
    Private WithEvents LHTest As DataDynamics.ActiveReports.Label
    Private WithEvents LHDate2 As DataDynamics.ActiveReports.Label
    Private WithEvents LHResult As DataDynamics.ActiveReports.Label
    Private WithEvents LHGoal As DataDynamics.ActiveReports.Label
    Private WithEvents LHPercentile As DataDynamics.ActiveReports.Label
    Private WithEvents LHMet As DataDynamics.ActiveReports.Label
    Private WithEvents LineHeader As DataDynamics.ActiveReports.Line
    Private WithEvents EnTest As DataDynamics.ActiveReports.TextBox
    Private WithEvents EnDate2 As DataDynamics.ActiveReports.TextBox
    Private WithEvents EnResult As DataDynamics.ActiveReports.TextBox
    Private WithEvents EnGoal As DataDynamics.ActiveReports.TextBox
    Private WithEvents EnPercentile As DataDynamics.ActiveReports.TextBox
    Private WithEvents EnMet As DataDynamics.ActiveReports.TextBox
    Private WithEvents LCustom As DataDynamics.ActiveReports.Label
    Private WithEvents EnCustom As DataDynamics.ActiveReports.TextBox
    Private WithEvents LSummary As DataDynamics.ActiveReports.Label
    Private WithEvents EnSummary As DataDynamics.ActiveReports.TextBox
    Private WithEvents Label12 As DataDynamics.ActiveReports.Label
    Private WithEvents EnProvidedBy As DataDynamics.ActiveReports.TextBox
    Private WithEvents Label11 As DataDynamics.ActiveReports.Label
    Private WithEvents LFacility As DataDynamics.ActiveReports.Label
End Class
