<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class RPTest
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
        Dim ChTestsArea As DataDynamics.ActiveReports.Chart.ChartArea = New DataDynamics.ActiveReports.Chart.ChartArea()
        Dim ChTestsAxis1 As DataDynamics.ActiveReports.Chart.Axis = New DataDynamics.ActiveReports.Chart.Axis()
        Dim ChTestsAxis2 As DataDynamics.ActiveReports.Chart.Axis = New DataDynamics.ActiveReports.Chart.Axis()
        Dim ChTestsAxis3 As DataDynamics.ActiveReports.Chart.Axis = New DataDynamics.ActiveReports.Chart.Axis()
        Dim ChTestsAxis4 As DataDynamics.ActiveReports.Chart.Axis = New DataDynamics.ActiveReports.Chart.Axis()
        Dim ChTestsAxis5 As DataDynamics.ActiveReports.Chart.Axis = New DataDynamics.ActiveReports.Chart.Axis()
        Dim ChTestsLegend As DataDynamics.ActiveReports.Chart.Legend = New DataDynamics.ActiveReports.Chart.Legend()
        Dim ChTestsTitle As DataDynamics.ActiveReports.Chart.Title = New DataDynamics.ActiveReports.Chart.Title()
        Dim ChNormsArea As DataDynamics.ActiveReports.Chart.ChartArea = New DataDynamics.ActiveReports.Chart.ChartArea()
        Dim ChNormsAxis1 As DataDynamics.ActiveReports.Chart.Axis = New DataDynamics.ActiveReports.Chart.Axis()
        Dim ChNormsAxis2 As DataDynamics.ActiveReports.Chart.Axis = New DataDynamics.ActiveReports.Chart.Axis()
        Dim ChNormsAxis3 As DataDynamics.ActiveReports.Chart.Axis = New DataDynamics.ActiveReports.Chart.Axis()
        Dim ChNormsAxis4 As DataDynamics.ActiveReports.Chart.Axis = New DataDynamics.ActiveReports.Chart.Axis()
        Dim ChNormsAxis5 As DataDynamics.ActiveReports.Chart.Axis = New DataDynamics.ActiveReports.Chart.Axis()
        Dim ChNormsLegend As DataDynamics.ActiveReports.Chart.Legend = New DataDynamics.ActiveReports.Chart.Legend()
        Dim ChNormsTitle As DataDynamics.ActiveReports.Chart.Title = New DataDynamics.ActiveReports.Chart.Title()
        Dim ChResultArea As DataDynamics.ActiveReports.Chart.ChartArea = New DataDynamics.ActiveReports.Chart.ChartArea()
        Dim ChResultAxis1 As DataDynamics.ActiveReports.Chart.Axis = New DataDynamics.ActiveReports.Chart.Axis()
        Dim ChResultAxis2 As DataDynamics.ActiveReports.Chart.Axis = New DataDynamics.ActiveReports.Chart.Axis()
        Dim ChResultAxis3 As DataDynamics.ActiveReports.Chart.Axis = New DataDynamics.ActiveReports.Chart.Axis()
        Dim ChResultAxis4 As DataDynamics.ActiveReports.Chart.Axis = New DataDynamics.ActiveReports.Chart.Axis()
        Dim ChResultAxis5 As DataDynamics.ActiveReports.Chart.Axis = New DataDynamics.ActiveReports.Chart.Axis()
        Dim ChResultLegend As DataDynamics.ActiveReports.Chart.Legend = New DataDynamics.ActiveReports.Chart.Legend()
        Dim ChResultTitle As DataDynamics.ActiveReports.Chart.Title = New DataDynamics.ActiveReports.Chart.Title()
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
        Me.Detail1 = New DataDynamics.ActiveReports.Detail()
        Me.EnDescription = New DataDynamics.ActiveReports.TextBox()
        Me.LRowDate = New DataDynamics.ActiveReports.Label()
        Me.LRowResult = New DataDynamics.ActiveReports.Label()
        Me.LRowGoal = New DataDynamics.ActiveReports.Label()
        Me.LRowNorm = New DataDynamics.ActiveReports.Label()
        Me.LDate1 = New DataDynamics.ActiveReports.Label()
        Me.LValue1 = New DataDynamics.ActiveReports.Label()
        Me.LGoal1 = New DataDynamics.ActiveReports.Label()
        Me.LNorm1 = New DataDynamics.ActiveReports.Label()
        Me.LDate2 = New DataDynamics.ActiveReports.Label()
        Me.LValue2 = New DataDynamics.ActiveReports.Label()
        Me.LGoal2 = New DataDynamics.ActiveReports.Label()
        Me.LNorm2 = New DataDynamics.ActiveReports.Label()
        Me.LDate3 = New DataDynamics.ActiveReports.Label()
        Me.LValue3 = New DataDynamics.ActiveReports.Label()
        Me.LGoal3 = New DataDynamics.ActiveReports.Label()
        Me.LNorm3 = New DataDynamics.ActiveReports.Label()
        Me.LDate4 = New DataDynamics.ActiveReports.Label()
        Me.LValue4 = New DataDynamics.ActiveReports.Label()
        Me.LGoal4 = New DataDynamics.ActiveReports.Label()
        Me.LNorm4 = New DataDynamics.ActiveReports.Label()
        Me.LDate5 = New DataDynamics.ActiveReports.Label()
        Me.LValue5 = New DataDynamics.ActiveReports.Label()
        Me.LGoal5 = New DataDynamics.ActiveReports.Label()
        Me.LNorm5 = New DataDynamics.ActiveReports.Label()
        Me.LDate6 = New DataDynamics.ActiveReports.Label()
        Me.LValue6 = New DataDynamics.ActiveReports.Label()
        Me.LGoal6 = New DataDynamics.ActiveReports.Label()
        Me.LNorm6 = New DataDynamics.ActiveReports.Label()
        Me.LDate7 = New DataDynamics.ActiveReports.Label()
        Me.LValue7 = New DataDynamics.ActiveReports.Label()
        Me.LGoal7 = New DataDynamics.ActiveReports.Label()
        Me.LNorm7 = New DataDynamics.ActiveReports.Label()
        Me.LValue8 = New DataDynamics.ActiveReports.Label()
        Me.LGoal8 = New DataDynamics.ActiveReports.Label()
        Me.LNorm8 = New DataDynamics.ActiveReports.Label()
        Me.ChTests = New DataDynamics.ActiveReports.ChartControl()
        Me.ChNorms = New DataDynamics.ActiveReports.ChartControl()
        Me.ChResult = New DataDynamics.ActiveReports.ChartControl()
        Me.LCustomResult = New DataDynamics.ActiveReports.Label()
        Me.EnCustomResult = New DataDynamics.ActiveReports.TextBox()
        Me.LSummary = New DataDynamics.ActiveReports.Label()
        Me.EnSummary = New DataDynamics.ActiveReports.TextBox()
        Me.PageFooter1 = New DataDynamics.ActiveReports.PageFooter()
        Me.Label12 = New DataDynamics.ActiveReports.Label()
        Me.EnProvidedBy = New DataDynamics.ActiveReports.TextBox()
        Me.Label11 = New DataDynamics.ActiveReports.Label()
        Me.LFacility = New DataDynamics.ActiveReports.Label()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'PageHeader1
        '
        Me.PageHeader1.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.LTitle, Me.ImLogo, Me.Label2, Me.EnPage, Me.Label3, Me.EnDate, Me.Label4, Me.EnClient, Me.Label5, Me.EnId})
        Me.PageHeader1.Height = 0.979!
        Me.PageHeader1.Name = "PageHeader1"
        '
        'LTitle
        '
        Me.LTitle.Height = 0.594!
        Me.LTitle.Left = 1.989!
        Me.LTitle.Name = "LTitle"
        Me.LTitle.Style = "font-size: 15.75pt; font-weight: bold; text-align: center"
        Me.LTitle.Text = "Test Results"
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
        'Detail1
        '
        Me.Detail1.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.EnDescription, Me.LRowDate, Me.LRowResult, Me.LRowGoal, Me.LRowNorm, Me.LDate1, Me.LValue1, Me.LGoal1, Me.LNorm1, Me.LDate2, Me.LValue2, Me.LGoal2, Me.LNorm2, Me.LDate3, Me.LValue3, Me.LGoal3, Me.LNorm3, Me.LDate4, Me.LValue4, Me.LGoal4, Me.LNorm4, Me.LDate5, Me.LValue5, Me.LGoal5, Me.LNorm5, Me.LDate6, Me.LValue6, Me.LGoal6, Me.LNorm6, Me.LDate7, Me.LValue7, Me.LGoal7, Me.LNorm7, Me.LValue8, Me.LGoal8, Me.LNorm8, Me.ChTests, Me.ChNorms, Me.ChResult, Me.LCustomResult, Me.EnCustomResult, Me.LSummary, Me.EnSummary})
        Me.Detail1.Height = 6.7!
        Me.Detail1.Name = "Detail1"
        Me.Detail1.ColumnSpacing = 0.0!
        '
        'EnDescription
        '
        Me.EnDescription.Height = 0.45!
        Me.EnDescription.Left = 0.0!
        Me.EnDescription.Name = "EnDescription"
        Me.EnDescription.Top = 0.0!
        Me.EnDescription.Width = 8.0!
        '
        'LRowDate
        '
        Me.LRowDate.Height = 0.2!
        Me.LRowDate.Left = 0.0!
        Me.LRowDate.Name = "LRowDate"
        Me.LRowDate.Style = "font-size: 9pt; font-weight: bold"
        Me.LRowDate.Text = "Date:"
        Me.LRowDate.Top = 0.5!
        Me.LRowDate.Width = 0.95!
        '
        'LRowResult
        '
        Me.LRowResult.Height = 0.2!
        Me.LRowResult.Left = 0.0!
        Me.LRowResult.Name = "LRowResult"
        Me.LRowResult.Style = "font-size: 9pt; font-weight: bold"
        Me.LRowResult.Text = "Result:"
        Me.LRowResult.Top = 0.7!
        Me.LRowResult.Width = 0.95!
        '
        'LRowGoal
        '
        Me.LRowGoal.Height = 0.2!
        Me.LRowGoal.Left = 0.0!
        Me.LRowGoal.Name = "LRowGoal"
        Me.LRowGoal.Style = "font-size: 9pt; font-weight: bold"
        Me.LRowGoal.Text = "Goal:"
        Me.LRowGoal.Top = 0.9!
        Me.LRowGoal.Width = 0.95!
        '
        'LRowNorm
        '
        Me.LRowNorm.Height = 0.2!
        Me.LRowNorm.Left = 0.0!
        Me.LRowNorm.Name = "LRowNorm"
        Me.LRowNorm.Style = "font-size: 9pt; font-weight: bold"
        Me.LRowNorm.Text = "Norm:"
        Me.LRowNorm.Top = 1.1!
        Me.LRowNorm.Width = 0.95!
        '
        'LDate1
        '
        Me.LDate1.Height = 0.2!
        Me.LDate1.Left = 1.0!
        Me.LDate1.Name = "LDate1"
        Me.LDate1.Style = "font-size: 9pt; font-weight: bold; text-align: center"
        Me.LDate1.Text = ""
        Me.LDate1.Top = 0.5!
        Me.LDate1.Width = 0.85!
        '
        'LValue1
        '
        Me.LValue1.Height = 0.2!
        Me.LValue1.Left = 1.0!
        Me.LValue1.Name = "LValue1"
        Me.LValue1.Style = "text-align: center"
        Me.LValue1.Text = ""
        Me.LValue1.Top = 0.7!
        Me.LValue1.Width = 0.85!
        '
        'LGoal1
        '
        Me.LGoal1.Height = 0.2!
        Me.LGoal1.Left = 1.0!
        Me.LGoal1.Name = "LGoal1"
        Me.LGoal1.Style = "text-align: center"
        Me.LGoal1.Text = ""
        Me.LGoal1.Top = 0.9!
        Me.LGoal1.Width = 0.85!
        '
        'LNorm1
        '
        Me.LNorm1.Height = 0.2!
        Me.LNorm1.Left = 1.0!
        Me.LNorm1.Name = "LNorm1"
        Me.LNorm1.Style = "text-align: center"
        Me.LNorm1.Text = ""
        Me.LNorm1.Top = 1.1!
        Me.LNorm1.Width = 0.85!
        '
        'LDate2
        '
        Me.LDate2.Height = 0.2!
        Me.LDate2.Left = 1.875!
        Me.LDate2.Name = "LDate2"
        Me.LDate2.Style = "font-size: 9pt; font-weight: bold; text-align: center"
        Me.LDate2.Text = ""
        Me.LDate2.Top = 0.5!
        Me.LDate2.Width = 0.85!
        '
        'LValue2
        '
        Me.LValue2.Height = 0.2!
        Me.LValue2.Left = 1.875!
        Me.LValue2.Name = "LValue2"
        Me.LValue2.Style = "text-align: center"
        Me.LValue2.Text = ""
        Me.LValue2.Top = 0.7!
        Me.LValue2.Width = 0.85!
        '
        'LGoal2
        '
        Me.LGoal2.Height = 0.2!
        Me.LGoal2.Left = 1.875!
        Me.LGoal2.Name = "LGoal2"
        Me.LGoal2.Style = "text-align: center"
        Me.LGoal2.Text = ""
        Me.LGoal2.Top = 0.9!
        Me.LGoal2.Width = 0.85!
        '
        'LNorm2
        '
        Me.LNorm2.Height = 0.2!
        Me.LNorm2.Left = 1.875!
        Me.LNorm2.Name = "LNorm2"
        Me.LNorm2.Style = "text-align: center"
        Me.LNorm2.Text = ""
        Me.LNorm2.Top = 1.1!
        Me.LNorm2.Width = 0.85!
        '
        'LDate3
        '
        Me.LDate3.Height = 0.2!
        Me.LDate3.Left = 2.75!
        Me.LDate3.Name = "LDate3"
        Me.LDate3.Style = "font-size: 9pt; font-weight: bold; text-align: center"
        Me.LDate3.Text = ""
        Me.LDate3.Top = 0.5!
        Me.LDate3.Width = 0.85!
        '
        'LValue3
        '
        Me.LValue3.Height = 0.2!
        Me.LValue3.Left = 2.75!
        Me.LValue3.Name = "LValue3"
        Me.LValue3.Style = "text-align: center"
        Me.LValue3.Text = ""
        Me.LValue3.Top = 0.7!
        Me.LValue3.Width = 0.85!
        '
        'LGoal3
        '
        Me.LGoal3.Height = 0.2!
        Me.LGoal3.Left = 2.75!
        Me.LGoal3.Name = "LGoal3"
        Me.LGoal3.Style = "text-align: center"
        Me.LGoal3.Text = ""
        Me.LGoal3.Top = 0.9!
        Me.LGoal3.Width = 0.85!
        '
        'LNorm3
        '
        Me.LNorm3.Height = 0.2!
        Me.LNorm3.Left = 2.75!
        Me.LNorm3.Name = "LNorm3"
        Me.LNorm3.Style = "text-align: center"
        Me.LNorm3.Text = ""
        Me.LNorm3.Top = 1.1!
        Me.LNorm3.Width = 0.85!
        '
        'LDate4
        '
        Me.LDate4.Height = 0.2!
        Me.LDate4.Left = 3.625!
        Me.LDate4.Name = "LDate4"
        Me.LDate4.Style = "font-size: 9pt; font-weight: bold; text-align: center"
        Me.LDate4.Text = ""
        Me.LDate4.Top = 0.5!
        Me.LDate4.Width = 0.85!
        '
        'LValue4
        '
        Me.LValue4.Height = 0.2!
        Me.LValue4.Left = 3.625!
        Me.LValue4.Name = "LValue4"
        Me.LValue4.Style = "text-align: center"
        Me.LValue4.Text = ""
        Me.LValue4.Top = 0.7!
        Me.LValue4.Width = 0.85!
        '
        'LGoal4
        '
        Me.LGoal4.Height = 0.2!
        Me.LGoal4.Left = 3.625!
        Me.LGoal4.Name = "LGoal4"
        Me.LGoal4.Style = "text-align: center"
        Me.LGoal4.Text = ""
        Me.LGoal4.Top = 0.9!
        Me.LGoal4.Width = 0.85!
        '
        'LNorm4
        '
        Me.LNorm4.Height = 0.2!
        Me.LNorm4.Left = 3.625!
        Me.LNorm4.Name = "LNorm4"
        Me.LNorm4.Style = "text-align: center"
        Me.LNorm4.Text = ""
        Me.LNorm4.Top = 1.1!
        Me.LNorm4.Width = 0.85!
        '
        'LDate5
        '
        Me.LDate5.Height = 0.2!
        Me.LDate5.Left = 4.5!
        Me.LDate5.Name = "LDate5"
        Me.LDate5.Style = "font-size: 9pt; font-weight: bold; text-align: center"
        Me.LDate5.Text = ""
        Me.LDate5.Top = 0.5!
        Me.LDate5.Width = 0.85!
        '
        'LValue5
        '
        Me.LValue5.Height = 0.2!
        Me.LValue5.Left = 4.5!
        Me.LValue5.Name = "LValue5"
        Me.LValue5.Style = "text-align: center"
        Me.LValue5.Text = ""
        Me.LValue5.Top = 0.7!
        Me.LValue5.Width = 0.85!
        '
        'LGoal5
        '
        Me.LGoal5.Height = 0.2!
        Me.LGoal5.Left = 4.5!
        Me.LGoal5.Name = "LGoal5"
        Me.LGoal5.Style = "text-align: center"
        Me.LGoal5.Text = ""
        Me.LGoal5.Top = 0.9!
        Me.LGoal5.Width = 0.85!
        '
        'LNorm5
        '
        Me.LNorm5.Height = 0.2!
        Me.LNorm5.Left = 4.5!
        Me.LNorm5.Name = "LNorm5"
        Me.LNorm5.Style = "text-align: center"
        Me.LNorm5.Text = ""
        Me.LNorm5.Top = 1.1!
        Me.LNorm5.Width = 0.85!
        '
        'LDate6
        '
        Me.LDate6.Height = 0.2!
        Me.LDate6.Left = 5.375!
        Me.LDate6.Name = "LDate6"
        Me.LDate6.Style = "font-size: 9pt; font-weight: bold; text-align: center"
        Me.LDate6.Text = ""
        Me.LDate6.Top = 0.5!
        Me.LDate6.Width = 0.85!
        '
        'LValue6
        '
        Me.LValue6.Height = 0.2!
        Me.LValue6.Left = 5.375!
        Me.LValue6.Name = "LValue6"
        Me.LValue6.Style = "text-align: center"
        Me.LValue6.Text = ""
        Me.LValue6.Top = 0.7!
        Me.LValue6.Width = 0.85!
        '
        'LGoal6
        '
        Me.LGoal6.Height = 0.2!
        Me.LGoal6.Left = 5.375!
        Me.LGoal6.Name = "LGoal6"
        Me.LGoal6.Style = "text-align: center"
        Me.LGoal6.Text = ""
        Me.LGoal6.Top = 0.9!
        Me.LGoal6.Width = 0.85!
        '
        'LNorm6
        '
        Me.LNorm6.Height = 0.2!
        Me.LNorm6.Left = 5.375!
        Me.LNorm6.Name = "LNorm6"
        Me.LNorm6.Style = "text-align: center"
        Me.LNorm6.Text = ""
        Me.LNorm6.Top = 1.1!
        Me.LNorm6.Width = 0.85!
        '
        'LDate7
        '
        Me.LDate7.Height = 0.2!
        Me.LDate7.Left = 6.25!
        Me.LDate7.Name = "LDate7"
        Me.LDate7.Style = "font-size: 9pt; font-weight: bold; text-align: center"
        Me.LDate7.Text = ""
        Me.LDate7.Top = 0.5!
        Me.LDate7.Width = 0.85!
        '
        'LValue7
        '
        Me.LValue7.Height = 0.2!
        Me.LValue7.Left = 6.25!
        Me.LValue7.Name = "LValue7"
        Me.LValue7.Style = "text-align: center"
        Me.LValue7.Text = ""
        Me.LValue7.Top = 0.7!
        Me.LValue7.Width = 0.85!
        '
        'LGoal7
        '
        Me.LGoal7.Height = 0.2!
        Me.LGoal7.Left = 6.25!
        Me.LGoal7.Name = "LGoal7"
        Me.LGoal7.Style = "text-align: center"
        Me.LGoal7.Text = ""
        Me.LGoal7.Top = 0.9!
        Me.LGoal7.Width = 0.85!
        '
        'LNorm7
        '
        Me.LNorm7.Height = 0.2!
        Me.LNorm7.Left = 6.25!
        Me.LNorm7.Name = "LNorm7"
        Me.LNorm7.Style = "text-align: center"
        Me.LNorm7.Text = ""
        Me.LNorm7.Top = 1.1!
        Me.LNorm7.Width = 0.85!
        '
        'LValue8
        '
        Me.LValue8.Height = 0.2!
        Me.LValue8.Left = 7.125!
        Me.LValue8.Name = "LValue8"
        Me.LValue8.Style = "text-align: center"
        Me.LValue8.Text = ""
        Me.LValue8.Top = 0.7!
        Me.LValue8.Width = 0.85!
        '
        'LGoal8
        '
        Me.LGoal8.Height = 0.2!
        Me.LGoal8.Left = 7.125!
        Me.LGoal8.Name = "LGoal8"
        Me.LGoal8.Style = "text-align: center"
        Me.LGoal8.Text = ""
        Me.LGoal8.Top = 0.9!
        Me.LGoal8.Width = 0.85!
        '
        'LNorm8
        '
        Me.LNorm8.Height = 0.2!
        Me.LNorm8.Left = 7.125!
        Me.LNorm8.Name = "LNorm8"
        Me.LNorm8.Style = "text-align: center"
        Me.LNorm8.Text = ""
        Me.LNorm8.Top = 1.1!
        Me.LNorm8.Width = 0.85!
        '
        'ChTests
        '
        Me.ChTests.Height = 2.1!
        Me.ChTests.Left = 0.0!
        Me.ChTests.Name = "ChTests"
        Me.ChTests.Backdrop = New DataDynamics.ActiveReports.Chart.BackdropItem(DataDynamics.ActiveReports.Chart.Graphics.GradientType.Horizontal, System.Drawing.Color.White, System.Drawing.Color.SteelBlue)
        ChTestsAxis3.TitleFont = New DataDynamics.ActiveReports.Chart.FontInfo(System.Drawing.Color.Black, New System.Drawing.Font("Microsoft Sans Serif", 8.0!), -90.0!)
        ChTestsAxis3.MajorTick = New DataDynamics.ActiveReports.Chart.Tick(New DataDynamics.ActiveReports.Chart.Graphics.Line(), New DataDynamics.ActiveReports.Chart.Graphics.Line(System.Drawing.Color.Black, DataDynamics.ActiveReports.Chart.Graphics.LineStyle.Dotted), 1.0R, 5.0!, True)
        ChTestsAxis2.Visible = False
        ChTestsAxis4.Visible = False
        ChTestsAxis5.Visible = False
        ChTestsArea.Axes.AddRange(New DataDynamics.ActiveReports.Chart.AxisBase() {ChTestsAxis1, ChTestsAxis2, ChTestsAxis3, ChTestsAxis4, ChTestsAxis5})
        ChTestsArea.Name = "defaultArea"
        Me.ChTests.ChartAreas.AddRange(New DataDynamics.ActiveReports.Chart.ChartArea() {ChTestsArea})
        ChTestsLegend.Alignment = DataDynamics.ActiveReports.Chart.Alignment.FarBottom
        ChTestsLegend.DockArea = ChTestsArea
        ChTestsLegend.Name = "defaultLegend"
        Me.ChTests.Legends.AddRange(New DataDynamics.ActiveReports.Chart.Legend() {ChTestsLegend})
        ChTestsTitle.Font = New DataDynamics.ActiveReports.Chart.FontInfo(System.Drawing.Color.Black, New System.Drawing.Font("Arial", 11.0!, System.Drawing.FontStyle.Bold))
        ChTestsTitle.Name = "header"
        ChTestsTitle.Text = "Test Results"
        Me.ChTests.Titles.AddRange(New DataDynamics.ActiveReports.Chart.Title() {ChTestsTitle})
        Me.ChTests.Top = 1.35!
        Me.ChTests.Width = 8.0!
        '
        'ChNorms
        '
        Me.ChNorms.Height = 1.9!
        Me.ChNorms.Left = 0.0!
        Me.ChNorms.Name = "ChNorms"
        Me.ChNorms.Backdrop = New DataDynamics.ActiveReports.Chart.BackdropItem(DataDynamics.ActiveReports.Chart.Graphics.GradientType.Horizontal, System.Drawing.Color.White, System.Drawing.Color.SteelBlue)
        ChNormsAxis3.TitleFont = New DataDynamics.ActiveReports.Chart.FontInfo(System.Drawing.Color.Black, New System.Drawing.Font("Microsoft Sans Serif", 8.0!), -90.0!)
        ChNormsAxis3.MajorTick = New DataDynamics.ActiveReports.Chart.Tick(New DataDynamics.ActiveReports.Chart.Graphics.Line(), New DataDynamics.ActiveReports.Chart.Graphics.Line(System.Drawing.Color.Black, DataDynamics.ActiveReports.Chart.Graphics.LineStyle.Dotted), 1.0R, 5.0!, True)
        ChNormsAxis2.Visible = False
        ChNormsAxis4.Visible = False
        ChNormsAxis5.Visible = False
        ChNormsArea.Axes.AddRange(New DataDynamics.ActiveReports.Chart.AxisBase() {ChNormsAxis1, ChNormsAxis2, ChNormsAxis3, ChNormsAxis4, ChNormsAxis5})
        ChNormsArea.Name = "defaultArea"
        Me.ChNorms.ChartAreas.AddRange(New DataDynamics.ActiveReports.Chart.ChartArea() {ChNormsArea})
        ChNormsLegend.Alignment = DataDynamics.ActiveReports.Chart.Alignment.FarBottom
        ChNormsLegend.DockArea = ChNormsArea
        ChNormsLegend.Name = "defaultLegend"
        ChNormsLegend.Visible = False
        Me.ChNorms.Legends.AddRange(New DataDynamics.ActiveReports.Chart.Legend() {ChNormsLegend})
        ChNormsTitle.Font = New DataDynamics.ActiveReports.Chart.FontInfo(System.Drawing.Color.Black, New System.Drawing.Font("Arial", 11.0!, System.Drawing.FontStyle.Bold))
        ChNormsTitle.Name = "header"
        ChNormsTitle.Text = "Percentile"
        Me.ChNorms.Titles.AddRange(New DataDynamics.ActiveReports.Chart.Title() {ChNormsTitle})
        Me.ChNorms.Top = 3.55!
        Me.ChNorms.Width = 2.9!
        '
        'ChResult
        '
        Me.ChResult.Height = 1.9!
        Me.ChResult.Left = 3.0!
        Me.ChResult.Name = "ChResult"
        Me.ChResult.Backdrop = New DataDynamics.ActiveReports.Chart.BackdropItem(DataDynamics.ActiveReports.Chart.Graphics.GradientType.Horizontal, System.Drawing.Color.White, System.Drawing.Color.SteelBlue)
        ChResultAxis3.TitleFont = New DataDynamics.ActiveReports.Chart.FontInfo(System.Drawing.Color.Black, New System.Drawing.Font("Microsoft Sans Serif", 8.0!), -90.0!)
        ChResultAxis3.MajorTick = New DataDynamics.ActiveReports.Chart.Tick(New DataDynamics.ActiveReports.Chart.Graphics.Line(), New DataDynamics.ActiveReports.Chart.Graphics.Line(System.Drawing.Color.Black, DataDynamics.ActiveReports.Chart.Graphics.LineStyle.Dotted), 1.0R, 5.0!, True)
        ChResultAxis2.Visible = False
        ChResultAxis4.Visible = False
        ChResultAxis5.Visible = False
        ChResultArea.Axes.AddRange(New DataDynamics.ActiveReports.Chart.AxisBase() {ChResultAxis1, ChResultAxis2, ChResultAxis3, ChResultAxis4, ChResultAxis5})
        ChResultArea.Name = "defaultArea"
        Me.ChResult.ChartAreas.AddRange(New DataDynamics.ActiveReports.Chart.ChartArea() {ChResultArea})
        ChResultLegend.Alignment = DataDynamics.ActiveReports.Chart.Alignment.FarBottom
        ChResultLegend.DockArea = ChResultArea
        ChResultLegend.Name = "defaultLegend"
        Me.ChResult.Legends.AddRange(New DataDynamics.ActiveReports.Chart.Legend() {ChResultLegend})
        ChResultTitle.Font = New DataDynamics.ActiveReports.Chart.FontInfo(System.Drawing.Color.Black, New System.Drawing.Font("Arial", 11.0!, System.Drawing.FontStyle.Bold))
        ChResultTitle.Name = "header"
        ChResultTitle.Text = ""
        Me.ChResult.Titles.AddRange(New DataDynamics.ActiveReports.Chart.Title() {ChResultTitle})
        Me.ChResult.Top = 3.55!
        Me.ChResult.Width = 5.0!
        '
        'LCustomResult
        '
        Me.LCustomResult.Height = 0.2!
        Me.LCustomResult.Left = 0.0!
        Me.LCustomResult.Name = "LCustomResult"
        Me.LCustomResult.Style = "font-size: 9pt; font-weight: bold"
        Me.LCustomResult.Text = "Result:"
        Me.LCustomResult.Top = 5.5!
        Me.LCustomResult.Width = 8.0!
        '
        'EnCustomResult
        '
        Me.EnCustomResult.Height = 0.3!
        Me.EnCustomResult.Left = 0.0!
        Me.EnCustomResult.Name = "EnCustomResult"
        Me.EnCustomResult.Top = 5.7!
        Me.EnCustomResult.Width = 8.0!
        '
        'LSummary
        '
        Me.LSummary.Height = 0.2!
        Me.LSummary.Left = 0.0!
        Me.LSummary.Name = "LSummary"
        Me.LSummary.Style = "font-size: 9pt; font-weight: bold"
        Me.LSummary.Text = "Summary:"
        Me.LSummary.Top = 6.05!
        Me.LSummary.Width = 8.0!
        '
        'EnSummary
        '
        Me.EnSummary.Height = 0.4!
        Me.EnSummary.Left = 0.0!
        Me.EnSummary.Name = "EnSummary"
        Me.EnSummary.Top = 6.25!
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
        'RPTest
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
    Private WithEvents Label4 As DataDynamics.ActiveReports.Label
    Private WithEvents EnClient As DataDynamics.ActiveReports.TextBox
    Private WithEvents Label5 As DataDynamics.ActiveReports.Label
    Private WithEvents EnId As DataDynamics.ActiveReports.TextBox
    Private WithEvents EnDescription As DataDynamics.ActiveReports.TextBox
    Private WithEvents LRowDate As DataDynamics.ActiveReports.Label
    Private WithEvents LRowResult As DataDynamics.ActiveReports.Label
    Private WithEvents LRowGoal As DataDynamics.ActiveReports.Label
    Private WithEvents LRowNorm As DataDynamics.ActiveReports.Label
    Private WithEvents LDate1 As DataDynamics.ActiveReports.Label
    Private WithEvents LValue1 As DataDynamics.ActiveReports.Label
    Private WithEvents LGoal1 As DataDynamics.ActiveReports.Label
    Private WithEvents LNorm1 As DataDynamics.ActiveReports.Label
    Private WithEvents LDate2 As DataDynamics.ActiveReports.Label
    Private WithEvents LValue2 As DataDynamics.ActiveReports.Label
    Private WithEvents LGoal2 As DataDynamics.ActiveReports.Label
    Private WithEvents LNorm2 As DataDynamics.ActiveReports.Label
    Private WithEvents LDate3 As DataDynamics.ActiveReports.Label
    Private WithEvents LValue3 As DataDynamics.ActiveReports.Label
    Private WithEvents LGoal3 As DataDynamics.ActiveReports.Label
    Private WithEvents LNorm3 As DataDynamics.ActiveReports.Label
    Private WithEvents LDate4 As DataDynamics.ActiveReports.Label
    Private WithEvents LValue4 As DataDynamics.ActiveReports.Label
    Private WithEvents LGoal4 As DataDynamics.ActiveReports.Label
    Private WithEvents LNorm4 As DataDynamics.ActiveReports.Label
    Private WithEvents LDate5 As DataDynamics.ActiveReports.Label
    Private WithEvents LValue5 As DataDynamics.ActiveReports.Label
    Private WithEvents LGoal5 As DataDynamics.ActiveReports.Label
    Private WithEvents LNorm5 As DataDynamics.ActiveReports.Label
    Private WithEvents LDate6 As DataDynamics.ActiveReports.Label
    Private WithEvents LValue6 As DataDynamics.ActiveReports.Label
    Private WithEvents LGoal6 As DataDynamics.ActiveReports.Label
    Private WithEvents LNorm6 As DataDynamics.ActiveReports.Label
    Private WithEvents LDate7 As DataDynamics.ActiveReports.Label
    Private WithEvents LValue7 As DataDynamics.ActiveReports.Label
    Private WithEvents LGoal7 As DataDynamics.ActiveReports.Label
    Private WithEvents LNorm7 As DataDynamics.ActiveReports.Label
    Private WithEvents LValue8 As DataDynamics.ActiveReports.Label
    Private WithEvents LGoal8 As DataDynamics.ActiveReports.Label
    Private WithEvents LNorm8 As DataDynamics.ActiveReports.Label
    Private WithEvents ChTests As DataDynamics.ActiveReports.ChartControl
    Private WithEvents ChNorms As DataDynamics.ActiveReports.ChartControl
    Private WithEvents ChResult As DataDynamics.ActiveReports.ChartControl
    Private WithEvents LCustomResult As DataDynamics.ActiveReports.Label
    Private WithEvents EnCustomResult As DataDynamics.ActiveReports.TextBox
    Private WithEvents LSummary As DataDynamics.ActiveReports.Label
    Private WithEvents EnSummary As DataDynamics.ActiveReports.TextBox
    Private WithEvents Label12 As DataDynamics.ActiveReports.Label
    Private WithEvents Label11 As DataDynamics.ActiveReports.Label
End Class
