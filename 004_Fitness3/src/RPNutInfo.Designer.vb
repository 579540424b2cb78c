<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class RPNutInfo
    Inherits DataDynamics.ActiveReports.ActiveReport

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private WithEvents PageHeader1 As DataDynamics.ActiveReports.PageHeader
    Private WithEvents Detail1 As DataDynamics.ActiveReports.Detail
    Private WithEvents PageFooter1 As DataDynamics.ActiveReports.PageFooter

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(RPNutInfo))
        Dim ChartArea1 As DataDynamics.ActiveReports.Chart.ChartArea = New DataDynamics.ActiveReports.Chart.ChartArea
        Dim Axis1 As DataDynamics.ActiveReports.Chart.Axis = New DataDynamics.ActiveReports.Chart.Axis
        Dim Axis2 As DataDynamics.ActiveReports.Chart.Axis = New DataDynamics.ActiveReports.Chart.Axis
        Dim Axis3 As DataDynamics.ActiveReports.Chart.Axis = New DataDynamics.ActiveReports.Chart.Axis
        Dim Axis4 As DataDynamics.ActiveReports.Chart.Axis = New DataDynamics.ActiveReports.Chart.Axis
        Dim Axis5 As DataDynamics.ActiveReports.Chart.Axis = New DataDynamics.ActiveReports.Chart.Axis
        Dim Legend1 As DataDynamics.ActiveReports.Chart.Legend = New DataDynamics.ActiveReports.Chart.Legend
        Dim Title3 As DataDynamics.ActiveReports.Chart.Title = New DataDynamics.ActiveReports.Chart.Title
        Dim Title4 As DataDynamics.ActiveReports.Chart.Title = New DataDynamics.ActiveReports.Chart.Title
        Dim Series1 As DataDynamics.ActiveReports.Chart.Series = New DataDynamics.ActiveReports.Chart.Series
        Dim AnnotationTextBar1 As DataDynamics.ActiveReports.Chart.Annotations.AnnotationTextBar = New DataDynamics.ActiveReports.Chart.Annotations.AnnotationTextBar
        Dim Title7 As DataDynamics.ActiveReports.Chart.Title = New DataDynamics.ActiveReports.Chart.Title
        Dim Title8 As DataDynamics.ActiveReports.Chart.Title = New DataDynamics.ActiveReports.Chart.Title
        Me.PageHeader1 = New DataDynamics.ActiveReports.PageHeader
        Me.ImLogo = New DataDynamics.ActiveReports.Picture
        Me.LTitle = New DataDynamics.ActiveReports.Label
        Me.Label2 = New DataDynamics.ActiveReports.Label
        Me.Label3 = New DataDynamics.ActiveReports.Label
        Me.EnDate = New DataDynamics.ActiveReports.TextBox
        Me.EnPage = New DataDynamics.ActiveReports.TextBox
        Me.Detail1 = New DataDynamics.ActiveReports.Detail
        Me.Label5 = New DataDynamics.ActiveReports.Label
        Me.EnId = New DataDynamics.ActiveReports.TextBox
        Me.Label7 = New DataDynamics.ActiveReports.Label
        Me.EnHeight = New DataDynamics.ActiveReports.TextBox
        Me.Label6 = New DataDynamics.ActiveReports.Label
        Me.EnAge = New DataDynamics.ActiveReports.TextBox
        Me.Label8 = New DataDynamics.ActiveReports.Label
        Me.Label9 = New DataDynamics.ActiveReports.Label
        Me.Label10 = New DataDynamics.ActiveReports.Label
        Me.EnTWeight = New DataDynamics.ActiveReports.TextBox
        Me.EnWeight = New DataDynamics.ActiveReports.TextBox
        Me.EnGender = New DataDynamics.ActiveReports.TextBox
        Me.LIdeal = New DataDynamics.ActiveReports.Label
        Me.EnIdeal = New DataDynamics.ActiveReports.TextBox
        Me.Label4 = New DataDynamics.ActiveReports.Label
        Me.Label11 = New DataDynamics.ActiveReports.Label
        Me.EnWeight2 = New DataDynamics.ActiveReports.TextBox
        Me.EnTarget2 = New DataDynamics.ActiveReports.TextBox
        Me.Label12 = New DataDynamics.ActiveReports.Label
        Me.EnGoalDate = New DataDynamics.ActiveReports.TextBox
        Me.SubWeight = New DataDynamics.ActiveReports.SubReport
        Me.Chart = New DataDynamics.ActiveReports.ChartControl
        Me.Label13 = New DataDynamics.ActiveReports.Label
        Me.Label14 = New DataDynamics.ActiveReports.Label
        Me.Label15 = New DataDynamics.ActiveReports.Label
        Me.Label16 = New DataDynamics.ActiveReports.Label
        Me.EnCalories = New DataDynamics.ActiveReports.TextBox
        Me.EnFat = New DataDynamics.ActiveReports.TextBox
        Me.EnCarbs = New DataDynamics.ActiveReports.TextBox
        Me.EnProtein = New DataDynamics.ActiveReports.TextBox
        Me.LLoss = New DataDynamics.ActiveReports.Label
        Me.EnLoss = New DataDynamics.ActiveReports.TextBox
        Me.EnCalcs = New DataDynamics.ActiveReports.TextBox
        Me.EnActivity = New DataDynamics.ActiveReports.TextBox
        Me.PageFooter1 = New DataDynamics.ActiveReports.PageFooter
        Me.Label1 = New DataDynamics.ActiveReports.Label
        Me.EnProvidedBy = New DataDynamics.ActiveReports.TextBox
        Me.Label17 = New DataDynamics.ActiveReports.Label
        Me.Label18 = New DataDynamics.ActiveReports.Label
        Me.LFacility = New DataDynamics.ActiveReports.Label
        CType(Me.ImLogo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LTitle, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EnDate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EnPage, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EnId, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EnHeight, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EnAge, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EnTWeight, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EnWeight, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EnGender, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LIdeal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EnIdeal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EnWeight2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EnTarget2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EnGoalDate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Chart, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EnCalories, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EnFat, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EnCarbs, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EnProtein, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LLoss, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EnLoss, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EnCalcs, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EnActivity, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EnProvidedBy, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LFacility, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'PageHeader1
        '
        Me.PageHeader1.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.ImLogo, Me.LTitle, Me.Label2, Me.Label3, Me.EnDate, Me.EnPage})
        Me.PageHeader1.Height = 0.71875!
        Me.PageHeader1.Name = "PageHeader1"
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
        'LTitle
        '
        Me.LTitle.Height = 0.729!
        Me.LTitle.HyperLink = Nothing
        Me.LTitle.Left = 1.989!
        Me.LTitle.Name = "LTitle"
        Me.LTitle.Style = "font-size: 15.75pt; font-weight: bold; text-align: center; text-justify: auto"
        Me.LTitle.Text = "Nutritional Information For Sample Client"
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
        Me.Detail1.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.Label5, Me.EnId, Me.Label7, Me.EnHeight, Me.Label6, Me.EnAge, Me.Label8, Me.Label9, Me.Label10, Me.EnTWeight, Me.EnWeight, Me.EnGender, Me.LIdeal, Me.EnIdeal, Me.Label4, Me.Label11, Me.EnWeight2, Me.EnTarget2, Me.Label12, Me.EnGoalDate, Me.SubWeight, Me.Chart, Me.Label13, Me.Label14, Me.Label15, Me.Label16, Me.EnCalories, Me.EnFat, Me.EnCarbs, Me.EnProtein, Me.LLoss, Me.EnLoss, Me.EnCalcs, Me.EnActivity})
        Me.Detail1.Height = 7.031751!
        Me.Detail1.Name = "Detail1"
        '
        'Label5
        '
        Me.Label5.Height = 0.2!
        Me.Label5.HyperLink = Nothing
        Me.Label5.Left = 1.792!
        Me.Label5.Name = "Label5"
        Me.Label5.Style = "font-size: 9.75pt; font-weight: bold; text-align: right"
        Me.Label5.Text = "Client Id:"
        Me.Label5.Top = 0!
        Me.Label5.Width = 1.0!
        '
        'EnId
        '
        Me.EnId.Height = 0.2!
        Me.EnId.Left = 2.792!
        Me.EnId.Name = "EnId"
        Me.EnId.Text = Nothing
        Me.EnId.Top = 0!
        Me.EnId.Width = 0.959!
        '
        'Label7
        '
        Me.Label7.Height = 0.2!
        Me.Label7.HyperLink = Nothing
        Me.Label7.Left = 1.792!
        Me.Label7.Name = "Label7"
        Me.Label7.Style = "font-size: 9.75pt; font-weight: bold; text-align: right"
        Me.Label7.Text = "Client Age:"
        Me.Label7.Top = 0.4!
        Me.Label7.Width = 1.0!
        '
        'EnHeight
        '
        Me.EnHeight.Height = 0.2!
        Me.EnHeight.Left = 2.792!
        Me.EnHeight.Name = "EnHeight"
        Me.EnHeight.Text = Nothing
        Me.EnHeight.Top = 0.2!
        Me.EnHeight.Width = 1.396!
        '
        'Label6
        '
        Me.Label6.Height = 0.2!
        Me.Label6.HyperLink = Nothing
        Me.Label6.Left = 1.792!
        Me.Label6.Name = "Label6"
        Me.Label6.Style = "font-size: 9.75pt; font-weight: bold; text-align: right"
        Me.Label6.Text = "Client Height:"
        Me.Label6.Top = 0.2!
        Me.Label6.Width = 1.0!
        '
        'EnAge
        '
        Me.EnAge.Height = 0.2!
        Me.EnAge.Left = 2.792!
        Me.EnAge.Name = "EnAge"
        Me.EnAge.Text = Nothing
        Me.EnAge.Top = 0.4!
        Me.EnAge.Width = 0.959!
        '
        'Label8
        '
        Me.Label8.Height = 0.2!
        Me.Label8.HyperLink = Nothing
        Me.Label8.Left = 4.188001!
        Me.Label8.Name = "Label8"
        Me.Label8.Style = "font-size: 9.75pt; font-weight: bold; text-align: right"
        Me.Label8.Text = "Client Gender:"
        Me.Label8.Top = 0!
        Me.Label8.Width = 1.0!
        '
        'Label9
        '
        Me.Label9.Height = 0.2!
        Me.Label9.HyperLink = Nothing
        Me.Label9.Left = 4.188001!
        Me.Label9.Name = "Label9"
        Me.Label9.Style = "font-size: 9.75pt; font-weight: bold; text-align: right"
        Me.Label9.Text = "Client Weight:"
        Me.Label9.Top = 0.2!
        Me.Label9.Width = 1.0!
        '
        'Label10
        '
        Me.Label10.Height = 0.2!
        Me.Label10.HyperLink = Nothing
        Me.Label10.Left = 3.751!
        Me.Label10.Name = "Label10"
        Me.Label10.Style = "font-size: 9.75pt; font-weight: bold; text-align: right"
        Me.Label10.Text = "Client Target Weight:"
        Me.Label10.Top = 0.4!
        Me.Label10.Width = 1.437!
        '
        'EnTWeight
        '
        Me.EnTWeight.Height = 0.2!
        Me.EnTWeight.Left = 5.197001!
        Me.EnTWeight.Name = "EnTWeight"
        Me.EnTWeight.Text = Nothing
        Me.EnTWeight.Top = 0.4!
        Me.EnTWeight.Width = 0.959!
        '
        'EnWeight
        '
        Me.EnWeight.Height = 0.2!
        Me.EnWeight.Left = 5.197001!
        Me.EnWeight.Name = "EnWeight"
        Me.EnWeight.Text = Nothing
        Me.EnWeight.Top = 0.2!
        Me.EnWeight.Width = 0.959!
        '
        'EnGender
        '
        Me.EnGender.Height = 0.2!
        Me.EnGender.Left = 5.197001!
        Me.EnGender.Name = "EnGender"
        Me.EnGender.Text = Nothing
        Me.EnGender.Top = 0!
        Me.EnGender.Width = 0.959!
        '
        'LIdeal
        '
        Me.LIdeal.Height = 0.2!
        Me.LIdeal.HyperLink = Nothing
        Me.LIdeal.Left = 0!
        Me.LIdeal.Name = "LIdeal"
        Me.LIdeal.Style = "font-size: 12pt; font-weight: bold; text-align: right"
        Me.LIdeal.Text = "Ideal Body Weight:"
        Me.LIdeal.Top = 0.677!
        Me.LIdeal.Width = 1.792!
        '
        'EnIdeal
        '
        Me.EnIdeal.Height = 0.2!
        Me.EnIdeal.Left = 1.792!
        Me.EnIdeal.Name = "EnIdeal"
        Me.EnIdeal.Style = "font-size: 12pt"
        Me.EnIdeal.Text = Nothing
        Me.EnIdeal.Top = 0.677!
        Me.EnIdeal.Width = 6.208!
        '
        'Label4
        '
        Me.Label4.Height = 0.2!
        Me.Label4.HyperLink = Nothing
        Me.Label4.Left = 4.822!
        Me.Label4.Name = "Label4"
        Me.Label4.Style = "font-size: 9.75pt; font-weight: bold; text-align: right"
        Me.Label4.Text = "Client Weight:"
        Me.Label4.Top = 0.9480001!
        Me.Label4.Width = 1.0!
        '
        'Label11
        '
        Me.Label11.Height = 0.2!
        Me.Label11.HyperLink = Nothing
        Me.Label11.Left = 4.384999!
        Me.Label11.Name = "Label11"
        Me.Label11.Style = "font-size: 9.75pt; font-weight: bold; text-align: right"
        Me.Label11.Text = "Client Target Weight:"
        Me.Label11.Top = 1.148!
        Me.Label11.Width = 1.437!
        '
        'EnWeight2
        '
        Me.EnWeight2.Height = 0.2!
        Me.EnWeight2.Left = 5.831!
        Me.EnWeight2.Name = "EnWeight2"
        Me.EnWeight2.Text = Nothing
        Me.EnWeight2.Top = 0.9480001!
        Me.EnWeight2.Width = 0.959!
        '
        'EnTarget2
        '
        Me.EnTarget2.Height = 0.2!
        Me.EnTarget2.Left = 5.831!
        Me.EnTarget2.Name = "EnTarget2"
        Me.EnTarget2.Text = Nothing
        Me.EnTarget2.Top = 1.148!
        Me.EnTarget2.Width = 0.959!
        '
        'Label12
        '
        Me.Label12.Height = 0.2!
        Me.Label12.HyperLink = Nothing
        Me.Label12.Left = 4.385!
        Me.Label12.Name = "Label12"
        Me.Label12.Style = "font-size: 9.75pt; font-weight: bold; text-align: right"
        Me.Label12.Text = "Estimated Goal Date:"
        Me.Label12.Top = 1.348!
        Me.Label12.Width = 1.437!
        '
        'EnGoalDate
        '
        Me.EnGoalDate.Height = 0.2!
        Me.EnGoalDate.Left = 5.822001!
        Me.EnGoalDate.Name = "EnGoalDate"
        Me.EnGoalDate.Text = Nothing
        Me.EnGoalDate.Top = 1.348!
        Me.EnGoalDate.Width = 0.959!
        '
        'SubWeight
        '
        Me.SubWeight.CloseBorder = False
        Me.SubWeight.Height = 0.2!
        Me.SubWeight.Left = 0!
        Me.SubWeight.Name = "SubWeight"
        Me.SubWeight.Report = Nothing
        Me.SubWeight.ReportName = "SubReport1"
        Me.SubWeight.Top = 0.9480001!
        Me.SubWeight.Width = 4.25!
        '
        'Chart
        '
        Me.Chart.AutoRefresh = True
        Me.Chart.Backdrop = New DataDynamics.ActiveReports.Chart.BackdropItem(DataDynamics.ActiveReports.Chart.Graphics.GradientType.Vertical, System.Drawing.Color.White, System.Drawing.Color.SteelBlue)
        ChartArea1.AntiAliasMode = DataDynamics.ActiveReports.Chart.Graphics.AntiAliasMode.Graphics
        Axis1.AxisType = DataDynamics.ActiveReports.Chart.AxisType.Categorical
        Axis1.LabelFont = New DataDynamics.ActiveReports.Chart.FontInfo(System.Drawing.Color.Black, New System.Drawing.Font("Microsoft Sans Serif", 8.0!))
        Axis1.MajorTick = New DataDynamics.ActiveReports.Chart.Tick(New DataDynamics.ActiveReports.Chart.Graphics.Line(System.Drawing.Color.Transparent, 0, DataDynamics.ActiveReports.Chart.Graphics.LineStyle.None), New DataDynamics.ActiveReports.Chart.Graphics.Line(System.Drawing.Color.Transparent, 0, DataDynamics.ActiveReports.Chart.Graphics.LineStyle.None), 1.0R, 0!, False)
        Axis1.MinorTick = New DataDynamics.ActiveReports.Chart.Tick(New DataDynamics.ActiveReports.Chart.Graphics.Line(System.Drawing.Color.Transparent, 0, DataDynamics.ActiveReports.Chart.Graphics.LineStyle.None), New DataDynamics.ActiveReports.Chart.Graphics.Line(System.Drawing.Color.Transparent, 0, DataDynamics.ActiveReports.Chart.Graphics.LineStyle.None), 0.0R, 0!, False)
        Axis1.SmartLabels = False
        Axis1.Title = "Axis X"
        Axis1.TitleFont = New DataDynamics.ActiveReports.Chart.FontInfo(System.Drawing.Color.Black, New System.Drawing.Font("Microsoft Sans Serif", 8.0!))
        Axis2.LabelFont = New DataDynamics.ActiveReports.Chart.FontInfo(System.Drawing.Color.Black, New System.Drawing.Font("Microsoft Sans Serif", 8.0!))
        Axis2.LabelsGap = 0
        Axis2.LabelsVisible = False
        Axis2.Line = New DataDynamics.ActiveReports.Chart.Graphics.Line(System.Drawing.Color.Transparent, 0, DataDynamics.ActiveReports.Chart.Graphics.LineStyle.None)
        Axis2.MajorTick = New DataDynamics.ActiveReports.Chart.Tick(New DataDynamics.ActiveReports.Chart.Graphics.Line(System.Drawing.Color.Transparent, 0, DataDynamics.ActiveReports.Chart.Graphics.LineStyle.None), New DataDynamics.ActiveReports.Chart.Graphics.Line(System.Drawing.Color.Transparent, 0, DataDynamics.ActiveReports.Chart.Graphics.LineStyle.None), 0.0R, 0!, False)
        Axis2.MinorTick = New DataDynamics.ActiveReports.Chart.Tick(New DataDynamics.ActiveReports.Chart.Graphics.Line(System.Drawing.Color.Transparent, 0, DataDynamics.ActiveReports.Chart.Graphics.LineStyle.None), New DataDynamics.ActiveReports.Chart.Graphics.Line(System.Drawing.Color.Transparent, 0, DataDynamics.ActiveReports.Chart.Graphics.LineStyle.None), 0.0R, 0!, False)
        Axis2.Position = 0.0R
        Axis2.TickOffset = 0.0R
        Axis2.TitleFont = New DataDynamics.ActiveReports.Chart.FontInfo(System.Drawing.Color.Black, New System.Drawing.Font("Microsoft Sans Serif", 8.0!))
        Axis2.Visible = False
        Axis3.AxisType = DataDynamics.ActiveReports.Chart.AxisType.Categorical
        Axis3.LabelFont = New DataDynamics.ActiveReports.Chart.FontInfo(System.Drawing.Color.Black, New System.Drawing.Font("Microsoft Sans Serif", 8.0!))
        Axis3.LabelsVisible = False
        Axis3.MajorTick = New DataDynamics.ActiveReports.Chart.Tick(New DataDynamics.ActiveReports.Chart.Graphics.Line(System.Drawing.Color.Transparent, 0, DataDynamics.ActiveReports.Chart.Graphics.LineStyle.None), New DataDynamics.ActiveReports.Chart.Graphics.Line(System.Drawing.Color.Transparent, 0, DataDynamics.ActiveReports.Chart.Graphics.LineStyle.None), 0.0R, 0!, False)
        Axis3.MinorTick = New DataDynamics.ActiveReports.Chart.Tick(New DataDynamics.ActiveReports.Chart.Graphics.Line(System.Drawing.Color.Transparent, 0, DataDynamics.ActiveReports.Chart.Graphics.LineStyle.None), New DataDynamics.ActiveReports.Chart.Graphics.Line(System.Drawing.Color.Transparent, 0, DataDynamics.ActiveReports.Chart.Graphics.LineStyle.None), 0.0R, 0!, False)
        Axis3.Position = 0.0R
        Axis3.Title = "Axis Y"
        Axis3.TitleFont = New DataDynamics.ActiveReports.Chart.FontInfo(System.Drawing.Color.Black, New System.Drawing.Font("Microsoft Sans Serif", 8.0!), -90.0!)
        Axis4.LabelFont = New DataDynamics.ActiveReports.Chart.FontInfo(System.Drawing.Color.Black, New System.Drawing.Font("Microsoft Sans Serif", 8.0!))
        Axis4.LabelsVisible = False
        Axis4.Line = New DataDynamics.ActiveReports.Chart.Graphics.Line(System.Drawing.Color.Transparent, 0, DataDynamics.ActiveReports.Chart.Graphics.LineStyle.None)
        Axis4.MajorTick = New DataDynamics.ActiveReports.Chart.Tick(New DataDynamics.ActiveReports.Chart.Graphics.Line(System.Drawing.Color.Transparent, 0, DataDynamics.ActiveReports.Chart.Graphics.LineStyle.None), New DataDynamics.ActiveReports.Chart.Graphics.Line(System.Drawing.Color.Transparent, 0, DataDynamics.ActiveReports.Chart.Graphics.LineStyle.None), 0.0R, 0!, False)
        Axis4.MinorTick = New DataDynamics.ActiveReports.Chart.Tick(New DataDynamics.ActiveReports.Chart.Graphics.Line(System.Drawing.Color.Transparent, 0, DataDynamics.ActiveReports.Chart.Graphics.LineStyle.None), New DataDynamics.ActiveReports.Chart.Graphics.Line(System.Drawing.Color.Transparent, 0, DataDynamics.ActiveReports.Chart.Graphics.LineStyle.None), 0.0R, 0!, False)
        Axis4.TitleFont = New DataDynamics.ActiveReports.Chart.FontInfo(System.Drawing.Color.Black, New System.Drawing.Font("Microsoft Sans Serif", 8.0!))
        Axis4.Visible = False
        Axis5.LabelFont = New DataDynamics.ActiveReports.Chart.FontInfo(System.Drawing.Color.Black, New System.Drawing.Font("Microsoft Sans Serif", 8.0!))
        Axis5.LabelsGap = 0
        Axis5.LabelsVisible = False
        Axis5.Line = New DataDynamics.ActiveReports.Chart.Graphics.Line(System.Drawing.Color.Transparent, 0, DataDynamics.ActiveReports.Chart.Graphics.LineStyle.None)
        Axis5.MajorTick = New DataDynamics.ActiveReports.Chart.Tick(New DataDynamics.ActiveReports.Chart.Graphics.Line(System.Drawing.Color.Transparent, 0, DataDynamics.ActiveReports.Chart.Graphics.LineStyle.None), New DataDynamics.ActiveReports.Chart.Graphics.Line(System.Drawing.Color.Transparent, 0, DataDynamics.ActiveReports.Chart.Graphics.LineStyle.None), 0.0R, 0!, False)
        Axis5.MinorTick = New DataDynamics.ActiveReports.Chart.Tick(New DataDynamics.ActiveReports.Chart.Graphics.Line(System.Drawing.Color.Transparent, 0, DataDynamics.ActiveReports.Chart.Graphics.LineStyle.None), New DataDynamics.ActiveReports.Chart.Graphics.Line(System.Drawing.Color.Transparent, 0, DataDynamics.ActiveReports.Chart.Graphics.LineStyle.None), 0.0R, 0!, False)
        Axis5.Position = 0.0R
        Axis5.TickOffset = 0.0R
        Axis5.TitleFont = New DataDynamics.ActiveReports.Chart.FontInfo(System.Drawing.Color.Black, New System.Drawing.Font("Microsoft Sans Serif", 8.0!))
        Axis5.Visible = False
        ChartArea1.Axes.AddRange(New DataDynamics.ActiveReports.Chart.AxisBase() {Axis1, Axis2, Axis3, Axis4, Axis5})
        ChartArea1.Backdrop = New DataDynamics.ActiveReports.Chart.BackdropItem(DataDynamics.ActiveReports.Chart.Graphics.BackdropStyle.Transparent, System.Drawing.Color.White, System.Drawing.Color.White, DataDynamics.ActiveReports.Chart.Graphics.GradientType.Vertical, System.Drawing.Drawing2D.HatchStyle.DottedGrid, Nothing, DataDynamics.ActiveReports.Chart.Graphics.PicturePutStyle.Stretched)
        ChartArea1.Border = New DataDynamics.ActiveReports.Chart.Border(New DataDynamics.ActiveReports.Chart.Graphics.Line(System.Drawing.Color.Transparent, 0, DataDynamics.ActiveReports.Chart.Graphics.LineStyle.None), 0, System.Drawing.Color.Black)
        ChartArea1.Light = New DataDynamics.ActiveReports.Chart.Light(New DataDynamics.ActiveReports.Chart.Graphics.Point3d(CType(10.0!, Single), CType(40.0!, Single), CType(20.0!, Single)), DataDynamics.ActiveReports.Chart.LightType.InfiniteDirectional, 0.3!)
        ChartArea1.Name = "defaultArea"
        ChartArea1.Projection = New DataDynamics.ActiveReports.Chart.Projection(DataDynamics.ActiveReports.Chart.Graphics.ProjectionType.Orthogonal, 0.1!, 0.1!)
        Me.Chart.ChartAreas.AddRange(New DataDynamics.ActiveReports.Chart.ChartArea() {ChartArea1})
        Me.Chart.ChartBorder = New DataDynamics.ActiveReports.Chart.Border(New DataDynamics.ActiveReports.Chart.Graphics.Line(System.Drawing.Color.Transparent, 0, DataDynamics.ActiveReports.Chart.Graphics.LineStyle.None), 0, System.Drawing.Color.Black)
        Me.Chart.ColorPalette = DataDynamics.ActiveReports.Chart.ColorPalette.Cool
        Me.Chart.Height = 3.396001!
        Me.Chart.Left = 1.698!
        Legend1.Alignment = DataDynamics.ActiveReports.Chart.Alignment.Bottom
        Legend1.Backdrop = New DataDynamics.ActiveReports.Chart.BackdropItem(System.Drawing.Color.White, CType(128, Byte))
        Legend1.Border = New DataDynamics.ActiveReports.Chart.Border(New DataDynamics.ActiveReports.Chart.Graphics.Line(), 0, System.Drawing.Color.Black)
        Legend1.DockArea = ChartArea1
        Title3.Backdrop = New DataDynamics.ActiveReports.Chart.Graphics.Backdrop(DataDynamics.ActiveReports.Chart.Graphics.BackdropStyle.Transparent, System.Drawing.Color.White, System.Drawing.Color.White, DataDynamics.ActiveReports.Chart.Graphics.GradientType.Vertical, System.Drawing.Drawing2D.HatchStyle.DottedGrid, Nothing, DataDynamics.ActiveReports.Chart.Graphics.PicturePutStyle.Stretched)
        Title3.Border = New DataDynamics.ActiveReports.Chart.Border(New DataDynamics.ActiveReports.Chart.Graphics.Line(System.Drawing.Color.Transparent, 0, DataDynamics.ActiveReports.Chart.Graphics.LineStyle.None), 0, System.Drawing.Color.Black)
        Title3.DockArea = Nothing
        Title3.Font = New DataDynamics.ActiveReports.Chart.FontInfo(System.Drawing.Color.Black, New System.Drawing.Font("Microsoft Sans Serif", 8.0!))
        Title3.Name = ""
        Title3.Text = ""
        Legend1.Footer = Title3
        Title4.Border = New DataDynamics.ActiveReports.Chart.Border(New DataDynamics.ActiveReports.Chart.Graphics.Line(System.Drawing.Color.White, 2), 0, System.Drawing.Color.Black)
        Title4.DockArea = Nothing
        Title4.Font = New DataDynamics.ActiveReports.Chart.FontInfo(System.Drawing.Color.Black, New System.Drawing.Font("Microsoft Sans Serif", 8.0!))
        Title4.Name = ""
        Title4.Text = "Legend"
        Legend1.Header = Title4
        Legend1.LabelsFont = New DataDynamics.ActiveReports.Chart.FontInfo(System.Drawing.Color.Black, New System.Drawing.Font("Microsoft Sans Serif", 8.0!))
        Legend1.Name = "defaultLegend"
        Me.Chart.Legends.AddRange(New DataDynamics.ActiveReports.Chart.Legend() {Legend1})
        Me.Chart.Name = "Chart"
        AnnotationTextBar1.AnchorPlacement = DataDynamics.ActiveReports.Chart.Annotations.AnchorPlacementType.Bottom
        AnnotationTextBar1.AnchorPoint = New DataDynamics.ActiveReports.Chart.Graphics.Point2d(CType(10.0!, Single), CType(10.0!, Single))
        AnnotationTextBar1.Height = 0.0!
        AnnotationTextBar1.Name = "AnnotationTextBar1"
        AnnotationTextBar1.Text = "Sam"
        AnnotationTextBar1.Width = 0.0!
        Series1.Annotations.AddRange(New DataDynamics.ActiveReports.Chart.Annotations.Annotation() {AnnotationTextBar1})
        Series1.AxisX = Axis1
        Series1.AxisY = Axis3
        Series1.ChartArea = ChartArea1
        Series1.ColorPalette = DataDynamics.ActiveReports.Chart.ColorPalette.Cool
        Series1.Legend = Legend1
        Series1.LegendText = ""
        Series1.Name = "Series1"
        Series1.Points.AddRange(New DataDynamics.ActiveReports.Chart.DataPoint() {New DataDynamics.ActiveReports.Chart.DataPoint("", New DataDynamics.ActiveReports.Chart.DoubleArray("1"), False, New DataDynamics.ActiveReports.Chart.CustomProperties(New DataDynamics.ActiveReports.Chart.KeyValuePair() {New DataDynamics.ActiveReports.Chart.KeyValuePair("HoleSize", 0.5!)}), True, "One"), New DataDynamics.ActiveReports.Chart.DataPoint("", New DataDynamics.ActiveReports.Chart.DoubleArray("2"), False, True, "Two")})
        Series1.Properties = New DataDynamics.ActiveReports.Chart.CustomProperties(New DataDynamics.ActiveReports.Chart.KeyValuePair() {New DataDynamics.ActiveReports.Chart.KeyValuePair("Backdrop", New DataDynamics.ActiveReports.Chart.Graphics.Backdrop()), New DataDynamics.ActiveReports.Chart.KeyValuePair("OutsideLabels", False), New DataDynamics.ActiveReports.Chart.KeyValuePair("BarType", DataDynamics.ActiveReports.Chart.BarType.Normal)})
        Series1.Type = DataDynamics.ActiveReports.Chart.ChartType.Pie
        Series1.ValueMembersY = Nothing
        Series1.ValueMemberX = Nothing
        Me.Chart.Series.AddRange(New DataDynamics.ActiveReports.Chart.Series() {Series1})
        Title7.Alignment = DataDynamics.ActiveReports.Chart.Alignment.Top
        Title7.Border = New DataDynamics.ActiveReports.Chart.Border(New DataDynamics.ActiveReports.Chart.Graphics.Line(System.Drawing.Color.Transparent, 0, DataDynamics.ActiveReports.Chart.Graphics.LineStyle.None), 0, System.Drawing.Color.Black)
        Title7.DockArea = Nothing
        Title7.Font = New DataDynamics.ActiveReports.Chart.FontInfo(System.Drawing.Color.Black, New System.Drawing.Font("Microsoft Sans Serif", 8.0!))
        Title7.Name = "header"
        Title7.Text = "Chart title"
        Title8.Border = New DataDynamics.ActiveReports.Chart.Border(New DataDynamics.ActiveReports.Chart.Graphics.Line(System.Drawing.Color.Transparent, 0, DataDynamics.ActiveReports.Chart.Graphics.LineStyle.None), 0, System.Drawing.Color.Black)
        Title8.DockArea = Nothing
        Title8.Docking = DataDynamics.ActiveReports.Chart.DockType.Bottom
        Title8.Font = New DataDynamics.ActiveReports.Chart.FontInfo(System.Drawing.Color.Black, New System.Drawing.Font("Microsoft Sans Serif", 8.0!))
        Title8.Name = "footer"
        Title8.Text = "Chart Footer"
        Me.Chart.Titles.AddRange(New DataDynamics.ActiveReports.Chart.Title() {Title7, Title8})
        Me.Chart.Top = 3.636!
        Me.Chart.UIOptions = DataDynamics.ActiveReports.Chart.UIOptions.ContextCustomize
        Me.Chart.Width = 4.458!
        '
        'Label13
        '
        Me.Label13.Height = 0.2!
        Me.Label13.HyperLink = Nothing
        Me.Label13.Left = 0!
        Me.Label13.Name = "Label13"
        Me.Label13.Style = "font-size: 12pt; font-weight: bold; text-align: right"
        Me.Label13.Text = "Recommended Calories Per Day:"
        Me.Label13.Top = 1.615!
        Me.Label13.Width = 2.729!
        '
        'Label14
        '
        Me.Label14.Height = 0.2!
        Me.Label14.HyperLink = Nothing
        Me.Label14.Left = 0!
        Me.Label14.Name = "Label14"
        Me.Label14.Style = "font-size: 12pt; font-weight: bold; text-align: right"
        Me.Label14.Text = "Fat Per Day:"
        Me.Label14.Top = 1.967!
        Me.Label14.Width = 2.729!
        '
        'Label15
        '
        Me.Label15.Height = 0.2!
        Me.Label15.HyperLink = Nothing
        Me.Label15.Left = 0!
        Me.Label15.Name = "Label15"
        Me.Label15.Style = "font-size: 12pt; font-weight: bold; text-align: right"
        Me.Label15.Text = "Carbohydrates Per Day"
        Me.Label15.Top = 2.2285!
        Me.Label15.Width = 2.729!
        '
        'Label16
        '
        Me.Label16.Height = 0.2!
        Me.Label16.HyperLink = Nothing
        Me.Label16.Left = 0!
        Me.Label16.Name = "Label16"
        Me.Label16.Style = "font-size: 12pt; font-weight: bold; text-align: right"
        Me.Label16.Text = "Protein Per Day:"
        Me.Label16.Top = 2.49!
        Me.Label16.Width = 2.729!
        '
        'EnCalories
        '
        Me.EnCalories.Height = 0.2!
        Me.EnCalories.Left = 2.729!
        Me.EnCalories.Name = "EnCalories"
        Me.EnCalories.Style = "font-size: 12pt"
        Me.EnCalories.Text = Nothing
        Me.EnCalories.Top = 1.615!
        Me.EnCalories.Width = 5.271!
        '
        'EnFat
        '
        Me.EnFat.Height = 0.2!
        Me.EnFat.Left = 2.729!
        Me.EnFat.Name = "EnFat"
        Me.EnFat.Style = "font-size: 12pt"
        Me.EnFat.Text = Nothing
        Me.EnFat.Top = 1.967!
        Me.EnFat.Width = 5.271!
        '
        'EnCarbs
        '
        Me.EnCarbs.Height = 0.2!
        Me.EnCarbs.Left = 2.729!
        Me.EnCarbs.Name = "EnCarbs"
        Me.EnCarbs.Style = "font-size: 12pt"
        Me.EnCarbs.Text = Nothing
        Me.EnCarbs.Top = 2.229!
        Me.EnCarbs.Width = 5.271!
        '
        'EnProtein
        '
        Me.EnProtein.Height = 0.2!
        Me.EnProtein.Left = 2.729!
        Me.EnProtein.Name = "EnProtein"
        Me.EnProtein.Style = "font-size: 12pt"
        Me.EnProtein.Text = Nothing
        Me.EnProtein.Top = 2.49!
        Me.EnProtein.Width = 5.271!
        '
        'LLoss
        '
        Me.LLoss.Height = 0.2!
        Me.LLoss.HyperLink = Nothing
        Me.LLoss.Left = 0!
        Me.LLoss.Name = "LLoss"
        Me.LLoss.Style = "font-size: 12pt; font-weight: bold; text-align: right"
        Me.LLoss.Text = "This Plan Will Result in a Loss of:"
        Me.LLoss.Top = 2.823!
        Me.LLoss.Width = 2.729!
        '
        'EnLoss
        '
        Me.EnLoss.Height = 0.2!
        Me.EnLoss.Left = 2.729!
        Me.EnLoss.Name = "EnLoss"
        Me.EnLoss.Style = "font-size: 12pt"
        Me.EnLoss.Text = Nothing
        Me.EnLoss.Top = 2.823!
        Me.EnLoss.Width = 5.271001!
        '
        'EnCalcs
        '
        Me.EnCalcs.Height = 0.2!
        Me.EnCalcs.Left = 0!
        Me.EnCalcs.Name = "EnCalcs"
        Me.EnCalcs.Text = Nothing
        Me.EnCalcs.Top = 3.094!
        Me.EnCalcs.Width = 8.0!
        '
        'EnActivity
        '
        Me.EnActivity.Height = 0.2!
        Me.EnActivity.Left = 0!
        Me.EnActivity.Name = "EnActivity"
        Me.EnActivity.Text = Nothing
        Me.EnActivity.Top = 3.367!
        Me.EnActivity.Width = 8.0!
        '
        'PageFooter1
        '
        Me.PageFooter1.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.Label1, Me.EnProvidedBy, Me.Label17, Me.Label18, Me.LFacility})
        Me.PageFooter1.Height = 0.4581667!
        Me.PageFooter1.Name = "PageFooter1"
        '
        'Label1
        '
        Me.Label1.Height = 0.1879167!
        Me.Label1.HyperLink = Nothing
        Me.Label1.Left = 0!
        Me.Label1.Name = "Label1"
        Me.Label1.Style = "font-size: 9.75pt; font-weight: bold; text-align: left"
        Me.Label1.Text = "Provided By:"
        Me.Label1.Top = 0!
        Me.Label1.Width = 0.896!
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
        'Label17
        '
        Me.Label17.Height = 0.1351667!
        Me.Label17.HyperLink = Nothing
        Me.Label17.Left = 4.768372E-07!
        Me.Label17.Name = "Label17"
        Me.Label17.Style = "font-size: 7pt; ddo-char-set: 1"
        Me.Label17.Text = "Consult a qualified health professional before starting any exercise and/or nutrit" & _
            "ion program."
        Me.Label17.Top = 0.188!
        Me.Label17.Width = 4.25!
        '
        'Label18
        '
        Me.Label18.Height = 0.1351667!
        Me.Label18.HyperLink = Nothing
        Me.Label18.Left = 4.521001!
        Me.Label18.Name = "Label18"
        Me.Label18.Style = "font-size: 7pt; ddo-char-set: 1"
        Me.Label18.Text = "Except as to user supplied materials, Copyright 1995-2019 ElteTo Systems, Inc."
        Me.Label18.Top = 0.323!
        Me.Label18.Width = 3.479!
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
        'RPNutInfo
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
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: Times New Roman; font-size: 14pt; font-weight: bold; font-style: itali" & _
                    "c", "Heading2", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 13pt; font-weight: bold", "Heading3", "Normal"))
        CType(Me.ImLogo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LTitle, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EnDate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EnPage, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EnId, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EnHeight, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EnAge, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EnTWeight, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EnWeight, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EnGender, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LIdeal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EnIdeal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EnWeight2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EnTarget2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EnGoalDate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Chart, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EnCalories, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EnFat, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EnCarbs, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EnProtein, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LLoss, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EnLoss, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EnCalcs, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EnActivity, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EnProvidedBy, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LFacility, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
    Private WithEvents ImLogo As DataDynamics.ActiveReports.Picture
    Private WithEvents LTitle As DataDynamics.ActiveReports.Label
    Private WithEvents Label2 As DataDynamics.ActiveReports.Label
    Private WithEvents Label3 As DataDynamics.ActiveReports.Label
    Private WithEvents EnDate As DataDynamics.ActiveReports.TextBox
    Private WithEvents EnPage As DataDynamics.ActiveReports.TextBox
    Private WithEvents Label5 As DataDynamics.ActiveReports.Label
    Private WithEvents EnId As DataDynamics.ActiveReports.TextBox
    Private WithEvents Label7 As DataDynamics.ActiveReports.Label
    Private WithEvents EnHeight As DataDynamics.ActiveReports.TextBox
    Private WithEvents Label6 As DataDynamics.ActiveReports.Label
    Private WithEvents EnAge As DataDynamics.ActiveReports.TextBox
    Private WithEvents Label8 As DataDynamics.ActiveReports.Label
    Private WithEvents Label9 As DataDynamics.ActiveReports.Label
    Private WithEvents Label10 As DataDynamics.ActiveReports.Label
    Private WithEvents EnTWeight As DataDynamics.ActiveReports.TextBox
    Private WithEvents EnWeight As DataDynamics.ActiveReports.TextBox
    Private WithEvents EnGender As DataDynamics.ActiveReports.TextBox
    Private WithEvents LIdeal As DataDynamics.ActiveReports.Label
    Private WithEvents EnIdeal As DataDynamics.ActiveReports.TextBox
    Private WithEvents Label4 As DataDynamics.ActiveReports.Label
    Private WithEvents Label11 As DataDynamics.ActiveReports.Label
    Private WithEvents EnWeight2 As DataDynamics.ActiveReports.TextBox
    Private WithEvents EnTarget2 As DataDynamics.ActiveReports.TextBox
    Private WithEvents Label12 As DataDynamics.ActiveReports.Label
    Private WithEvents EnGoalDate As DataDynamics.ActiveReports.TextBox
    Private WithEvents SubWeight As DataDynamics.ActiveReports.SubReport
    Private WithEvents Chart As DataDynamics.ActiveReports.ChartControl
    Private WithEvents Label13 As DataDynamics.ActiveReports.Label
    Private WithEvents Label14 As DataDynamics.ActiveReports.Label
    Private WithEvents Label15 As DataDynamics.ActiveReports.Label
    Private WithEvents Label16 As DataDynamics.ActiveReports.Label
    Private WithEvents EnCalories As DataDynamics.ActiveReports.TextBox
    Private WithEvents EnFat As DataDynamics.ActiveReports.TextBox
    Private WithEvents EnCarbs As DataDynamics.ActiveReports.TextBox
    Private WithEvents EnProtein As DataDynamics.ActiveReports.TextBox
    Private WithEvents LLoss As DataDynamics.ActiveReports.Label
    Private WithEvents EnLoss As DataDynamics.ActiveReports.TextBox
    Private WithEvents EnCalcs As DataDynamics.ActiveReports.TextBox
    Private WithEvents EnActivity As DataDynamics.ActiveReports.TextBox
    Private WithEvents Label1 As DataDynamics.ActiveReports.Label
    Private WithEvents EnProvidedBy As DataDynamics.ActiveReports.TextBox
    Private WithEvents Label17 As DataDynamics.ActiveReports.Label
    Private WithEvents Label18 As DataDynamics.ActiveReports.Label
    Private WithEvents LFacility As DataDynamics.ActiveReports.Label
End Class
