<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class RPBloodPressure
    Inherits DataDynamics.ActiveReports.ActiveReport

    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private WithEvents PageHeader1 As DataDynamics.ActiveReports.PageHeader
    Private WithEvents Detail1 As DataDynamics.ActiveReports.Detail
    Private WithEvents ReportFooter1 As DataDynamics.ActiveReports.ReportFooter
    Private WithEvents PageFooter1 As DataDynamics.ActiveReports.PageFooter

    'NOTE: The following procedure is required by the ActiveReports Designer
    'It can be modified using the ActiveReports Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim ChPressureArea As DataDynamics.ActiveReports.Chart.ChartArea = New DataDynamics.ActiveReports.Chart.ChartArea()
        Dim ChPressureAxis1 As DataDynamics.ActiveReports.Chart.Axis = New DataDynamics.ActiveReports.Chart.Axis()
        Dim ChPressureAxis2 As DataDynamics.ActiveReports.Chart.Axis = New DataDynamics.ActiveReports.Chart.Axis()
        Dim ChPressureAxis3 As DataDynamics.ActiveReports.Chart.Axis = New DataDynamics.ActiveReports.Chart.Axis()
        Dim ChPressureAxis4 As DataDynamics.ActiveReports.Chart.Axis = New DataDynamics.ActiveReports.Chart.Axis()
        Dim ChPressureAxis5 As DataDynamics.ActiveReports.Chart.Axis = New DataDynamics.ActiveReports.Chart.Axis()
        Dim ChPressureLegend As DataDynamics.ActiveReports.Chart.Legend = New DataDynamics.ActiveReports.Chart.Legend()
        Dim ChPressureTitle As DataDynamics.ActiveReports.Chart.Title = New DataDynamics.ActiveReports.Chart.Title()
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
        Me.LHDate2 = New DataDynamics.ActiveReports.Label()
        Me.LHReading = New DataDynamics.ActiveReports.Label()
        Me.LHGoal = New DataDynamics.ActiveReports.Label()
        Me.LHNotes = New DataDynamics.ActiveReports.Label()
        Me.LineHeader = New DataDynamics.ActiveReports.Line()
        Me.Detail1 = New DataDynamics.ActiveReports.Detail()
        Me.EnDate2 = New DataDynamics.ActiveReports.TextBox()
        Me.EnReading = New DataDynamics.ActiveReports.TextBox()
        Me.EnGoal = New DataDynamics.ActiveReports.TextBox()
        Me.EnNotes = New DataDynamics.ActiveReports.TextBox()
        Me.ReportFooter1 = New DataDynamics.ActiveReports.ReportFooter()
        Me.ChPressure = New DataDynamics.ActiveReports.ChartControl()
        Me.EnDescription = New DataDynamics.ActiveReports.TextBox()
        Me.PageFooter1 = New DataDynamics.ActiveReports.PageFooter()
        Me.Label12 = New DataDynamics.ActiveReports.Label()
        Me.EnProvidedBy = New DataDynamics.ActiveReports.TextBox()
        Me.Label11 = New DataDynamics.ActiveReports.Label()
        Me.LFacility = New DataDynamics.ActiveReports.Label()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'PageHeader1
        '
        Me.PageHeader1.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.LTitle, Me.ImLogo, Me.Label2, Me.EnPage, Me.Label3, Me.EnDate, Me.Label4, Me.EnClient, Me.Label5, Me.EnId, Me.LHDate2, Me.LHReading, Me.LHGoal, Me.LHNotes, Me.LineHeader})
        Me.PageHeader1.Height = 1.5!
        Me.PageHeader1.Name = "PageHeader1"
        '
        'LTitle
        '
        Me.LTitle.Height = 0.594!
        Me.LTitle.Left = 1.989!
        Me.LTitle.Name = "LTitle"
        Me.LTitle.Style = "font-size: 15.75pt; font-weight: bold; text-align: center"
        Me.LTitle.Text = "Blood Pressure"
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
        'LHDate2
        '
        Me.LHDate2.Height = 0.2!
        Me.LHDate2.Left = 0.0!
        Me.LHDate2.Name = "LHDate2"
        Me.LHDate2.Style = "font-size: 9pt; font-weight: bold"
        Me.LHDate2.Text = "Date"
        Me.LHDate2.Top = 1.2!
        Me.LHDate2.Width = 1.5!
        '
        'LHReading
        '
        Me.LHReading.Height = 0.2!
        Me.LHReading.Left = 1.55!
        Me.LHReading.Name = "LHReading"
        Me.LHReading.Style = "font-size: 9pt; font-weight: bold"
        Me.LHReading.Text = "Blood Pressure"
        Me.LHReading.Top = 1.2!
        Me.LHReading.Width = 2.0!
        '
        'LHGoal
        '
        Me.LHGoal.Height = 0.2!
        Me.LHGoal.Left = 3.6!
        Me.LHGoal.Name = "LHGoal"
        Me.LHGoal.Style = "font-size: 9pt; font-weight: bold"
        Me.LHGoal.Text = "Goal"
        Me.LHGoal.Top = 1.2!
        Me.LHGoal.Width = 2.0!
        '
        'LHNotes
        '
        Me.LHNotes.Height = 0.2!
        Me.LHNotes.Left = 5.65!
        Me.LHNotes.Name = "LHNotes"
        Me.LHNotes.Style = "font-size: 9pt; font-weight: bold"
        Me.LHNotes.Text = "Notes"
        Me.LHNotes.Top = 1.2!
        Me.LHNotes.Width = 2.35!
        '
        'LineHeader
        '
        Me.LineHeader.X1 = 0.0!
        Me.LineHeader.Y1 = 1.42!
        Me.LineHeader.X2 = 8.0!
        Me.LineHeader.Y2 = 1.42!
        Me.LineHeader.Name = "LineHeader"
        '
        'Detail1
        '
        Me.Detail1.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.EnDate2, Me.EnReading, Me.EnGoal, Me.EnNotes})
        Me.Detail1.Height = 0.22!
        Me.Detail1.Name = "Detail1"
        Me.Detail1.ColumnSpacing = 0.0!
        '
        'EnDate2
        '
        Me.EnDate2.Height = 0.2!
        Me.EnDate2.Left = 0.0!
        Me.EnDate2.Name = "EnDate2"
        Me.EnDate2.Top = 0.0!
        Me.EnDate2.Width = 1.5!
        '
        'EnReading
        '
        Me.EnReading.Height = 0.2!
        Me.EnReading.Left = 1.55!
        Me.EnReading.Name = "EnReading"
        Me.EnReading.Top = 0.0!
        Me.EnReading.Width = 2.0!
        '
        'EnGoal
        '
        Me.EnGoal.Height = 0.2!
        Me.EnGoal.Left = 3.6!
        Me.EnGoal.Name = "EnGoal"
        Me.EnGoal.Top = 0.0!
        Me.EnGoal.Width = 2.0!
        '
        'EnNotes
        '
        Me.EnNotes.Height = 0.2!
        Me.EnNotes.Left = 5.65!
        Me.EnNotes.Name = "EnNotes"
        Me.EnNotes.Top = 0.0!
        Me.EnNotes.Width = 2.35!
        '
        'ReportFooter1
        '
        Me.ReportFooter1.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.ChPressure, Me.EnDescription})
        Me.ReportFooter1.Height = 3.2!
        Me.ReportFooter1.Name = "ReportFooter1"
        Me.ReportFooter1.KeepTogether = True
        '
        'ChPressure
        '
        Me.ChPressure.Height = 2.6!
        Me.ChPressure.Left = 0.0!
        Me.ChPressure.Name = "ChPressure"
        Me.ChPressure.Backdrop = New DataDynamics.ActiveReports.Chart.BackdropItem(DataDynamics.ActiveReports.Chart.Graphics.GradientType.Horizontal, System.Drawing.Color.White, System.Drawing.Color.SteelBlue)
        ChPressureAxis3.TitleFont = New DataDynamics.ActiveReports.Chart.FontInfo(System.Drawing.Color.Black, New System.Drawing.Font("Microsoft Sans Serif", 8.0!), -90.0!)
        ChPressureAxis3.MajorTick = New DataDynamics.ActiveReports.Chart.Tick(New DataDynamics.ActiveReports.Chart.Graphics.Line(), New DataDynamics.ActiveReports.Chart.Graphics.Line(System.Drawing.Color.Black, DataDynamics.ActiveReports.Chart.Graphics.LineStyle.Dotted), 1.0R, 5.0!, True)
        ChPressureAxis2.Visible = False
        ChPressureAxis4.Visible = False
        ChPressureAxis5.Visible = False
        ChPressureArea.Axes.AddRange(New DataDynamics.ActiveReports.Chart.AxisBase() {ChPressureAxis1, ChPressureAxis2, ChPressureAxis3, ChPressureAxis4, ChPressureAxis5})
        ChPressureArea.Name = "defaultArea"
        Me.ChPressure.ChartAreas.AddRange(New DataDynamics.ActiveReports.Chart.ChartArea() {ChPressureArea})
        ChPressureLegend.Alignment = DataDynamics.ActiveReports.Chart.Alignment.FarBottom
        ChPressureLegend.DockArea = ChPressureArea
        ChPressureLegend.Name = "defaultLegend"
        Me.ChPressure.Legends.AddRange(New DataDynamics.ActiveReports.Chart.Legend() {ChPressureLegend})
        ChPressureTitle.Font = New DataDynamics.ActiveReports.Chart.FontInfo(System.Drawing.Color.Black, New System.Drawing.Font("Arial", 11.0!, System.Drawing.FontStyle.Bold))
        ChPressureTitle.Name = "header"
        ChPressureTitle.Text = "Blood Pressure"
        Me.ChPressure.Titles.AddRange(New DataDynamics.ActiveReports.Chart.Title() {ChPressureTitle})
        Me.ChPressure.Top = 0.1!
        Me.ChPressure.Width = 8.0!
        '
        'EnDescription
        '
        Me.EnDescription.Height = 0.3!
        Me.EnDescription.Left = 0.0!
        Me.EnDescription.Name = "EnDescription"
        Me.EnDescription.Top = 2.8!
        Me.EnDescription.Width = 8.0!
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
        'RPBloodPressure
        '
        Me.MasterReport = False
        Me.PageSettings.PaperHeight = 11.0!
        Me.PageSettings.PaperWidth = 8.5!
        Me.PrintWidth = 8.0!
        Me.Sections.Add(Me.PageHeader1)
        Me.Sections.Add(Me.Detail1)
        Me.Sections.Add(Me.ReportFooter1)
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
    Private WithEvents LHDate2 As DataDynamics.ActiveReports.Label
    Private WithEvents LHReading As DataDynamics.ActiveReports.Label
    Private WithEvents LHGoal As DataDynamics.ActiveReports.Label
    Private WithEvents LHNotes As DataDynamics.ActiveReports.Label
    Private WithEvents LineHeader As DataDynamics.ActiveReports.Line
    Private WithEvents EnDate2 As DataDynamics.ActiveReports.TextBox
    Private WithEvents EnReading As DataDynamics.ActiveReports.TextBox
    Private WithEvents EnGoal As DataDynamics.ActiveReports.TextBox
    Private WithEvents EnNotes As DataDynamics.ActiveReports.TextBox
    Private WithEvents ChPressure As DataDynamics.ActiveReports.ChartControl
    Private WithEvents EnDescription As DataDynamics.ActiveReports.TextBox
    Private WithEvents Label12 As DataDynamics.ActiveReports.Label
    Private WithEvents EnProvidedBy As DataDynamics.ActiveReports.TextBox
    Private WithEvents Label11 As DataDynamics.ActiveReports.Label
    Private WithEvents LFacility As DataDynamics.ActiveReports.Label
End Class
