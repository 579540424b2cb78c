<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class RPGroupResults2
    Inherits DataDynamics.ActiveReports.ActiveReport

    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
        End If
        MyBase.Dispose(disposing)
    End Sub

    'ActiveReports Component Designer requires the following procedure
    'Do not modify the code in this procedure with a code editor.

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(RPGroupResults2))
        Dim ChartArea2 As DataDynamics.ActiveReports.Chart.ChartArea = New DataDynamics.ActiveReports.Chart.ChartArea()
        Dim Axis3 As DataDynamics.ActiveReports.Chart.Axis = New DataDynamics.ActiveReports.Chart.Axis()
        Dim Axis4 As DataDynamics.ActiveReports.Chart.Axis = New DataDynamics.ActiveReports.Chart.Axis()
        Dim Axis5 As DataDynamics.ActiveReports.Chart.Axis = New DataDynamics.ActiveReports.Chart.Axis()
        Dim Axis6 As DataDynamics.ActiveReports.Chart.Axis = New DataDynamics.ActiveReports.Chart.Axis()
        Dim Axis7 As DataDynamics.ActiveReports.Chart.Axis = New DataDynamics.ActiveReports.Chart.Axis()
        Dim Legend2 As DataDynamics.ActiveReports.Chart.Legend = New DataDynamics.ActiveReports.Chart.Legend()
        Dim Title4 As DataDynamics.ActiveReports.Chart.Title = New DataDynamics.ActiveReports.Chart.Title()
        Dim Title5 As DataDynamics.ActiveReports.Chart.Title = New DataDynamics.ActiveReports.Chart.Title()
        Dim Series2 As DataDynamics.ActiveReports.Chart.Series = New DataDynamics.ActiveReports.Chart.Series()
        Dim Title6 As DataDynamics.ActiveReports.Chart.Title = New DataDynamics.ActiveReports.Chart.Title()
        Dim Title7 As DataDynamics.ActiveReports.Chart.Title = New DataDynamics.ActiveReports.Chart.Title()
        Me.PageHeader1 = New DataDynamics.ActiveReports.PageHeader()
        Me.ImLogo = New DataDynamics.ActiveReports.Picture()
        Me.Label1 = New DataDynamics.ActiveReports.Label()
        Me.Label2 = New DataDynamics.ActiveReports.Label()
        Me.Label3 = New DataDynamics.ActiveReports.Label()
        Me.EnPage = New DataDynamics.ActiveReports.TextBox()
        Me.EnDate = New DataDynamics.ActiveReports.TextBox()
        Me.Detail1 = New DataDynamics.ActiveReports.Detail()
        Me.Label19 = New DataDynamics.ActiveReports.Label()
        Me.EnTestName = New DataDynamics.ActiveReports.TextBox()
        Me.Label18 = New DataDynamics.ActiveReports.Label()
        Me.EnMedian = New DataDynamics.ActiveReports.TextBox()
        Me.Label23 = New DataDynamics.ActiveReports.Label()
        Me.ChPerformance = New DataDynamics.ActiveReports.ChartControl()
        Me.EnAverage = New DataDynamics.ActiveReports.TextBox()
        Me.Label11 = New DataDynamics.ActiveReports.Label()
        Me.EnCount = New DataDynamics.ActiveReports.TextBox()
        Me.EnNoData = New DataDynamics.ActiveReports.TextBox()
        Me.Label15 = New DataDynamics.ActiveReports.Label()
        Me.EnResult = New DataDynamics.ActiveReports.TextBox()
        Me.PageFooter1 = New DataDynamics.ActiveReports.PageFooter()
        Me.Label5 = New DataDynamics.ActiveReports.Label()
        Me.EnProvidedBy = New DataDynamics.ActiveReports.TextBox()
        Me.Label6 = New DataDynamics.ActiveReports.Label()
        Me.Label14 = New DataDynamics.ActiveReports.Label()
        Me.LFacility = New DataDynamics.ActiveReports.Label()
        Me.GroupHeader1 = New DataDynamics.ActiveReports.GroupHeader()
        Me.Shape1 = New DataDynamics.ActiveReports.Shape()
        Me.Label4 = New DataDynamics.ActiveReports.Label()
        Me.Label7 = New DataDynamics.ActiveReports.Label()
        Me.Label8 = New DataDynamics.ActiveReports.Label()
        Me.Label9 = New DataDynamics.ActiveReports.Label()
        Me.Label10 = New DataDynamics.ActiveReports.Label()
        Me.Label12 = New DataDynamics.ActiveReports.Label()
        Me.Label13 = New DataDynamics.ActiveReports.Label()
        Me.EnCategory1 = New DataDynamics.ActiveReports.TextBox()
        Me.EnCategory2 = New DataDynamics.ActiveReports.TextBox()
        Me.EnCategory4 = New DataDynamics.ActiveReports.TextBox()
        Me.EnCategory5 = New DataDynamics.ActiveReports.TextBox()
        Me.EnStart = New DataDynamics.ActiveReports.TextBox()
        Me.EnEnd = New DataDynamics.ActiveReports.TextBox()
        Me.EnGender = New DataDynamics.ActiveReports.TextBox()
        Me.Label21 = New DataDynamics.ActiveReports.Label()
        Me.EnCategory3 = New DataDynamics.ActiveReports.TextBox()
        Me.Label22 = New DataDynamics.ActiveReports.Label()
        Me.EnCategory6 = New DataDynamics.ActiveReports.TextBox()
        Me.Label25 = New DataDynamics.ActiveReports.Label()
        Me.Label26 = New DataDynamics.ActiveReports.Label()
        Me.EnTotalClients = New DataDynamics.ActiveReports.TextBox()
        Me.GroupFooter1 = New DataDynamics.ActiveReports.GroupFooter()
        CType(Me.ImLogo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EnPage, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EnDate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EnTestName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EnMedian, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label23, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ChPerformance, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EnAverage, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EnCount, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EnNoData, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EnResult, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EnProvidedBy, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LFacility, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EnCategory1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EnCategory2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EnCategory4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EnCategory5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EnStart, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EnEnd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EnGender, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EnCategory3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label22, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EnCategory6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label25, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label26, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EnTotalClients, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'PageHeader1
        '
        Me.PageHeader1.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.ImLogo, Me.Label1, Me.Label2, Me.Label3, Me.EnPage, Me.EnDate})
        Me.PageHeader1.Height = 0.74!
        Me.PageHeader1.Name = "PageHeader1"
        '
        'ImLogo
        '
        Me.ImLogo.Height = 0.74!
        Me.ImLogo.HyperLink = Nothing
        Me.ImLogo.ImageData = Nothing
        Me.ImLogo.Left = 0.0!
        Me.ImLogo.Name = "ImLogo"
        Me.ImLogo.SizeMode = DataDynamics.ActiveReports.SizeModes.Zoom
        Me.ImLogo.Top = 0.0!
        Me.ImLogo.Width = 1.989!
        '
        'Label1
        '
        Me.Label1.Height = 0.656!
        Me.Label1.HyperLink = Nothing
        Me.Label1.Left = 1.989!
        Me.Label1.Name = "Label1"
        Me.Label1.Style = "font-size: 15.75pt; font-weight: bold; text-align: center; text-justify: auto"
        Me.Label1.Text = "Group Performance Relative to Normative Values By Test"
        Me.Label1.Top = 0.011!
        Me.Label1.Width = 4.0!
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
        Me.Detail1.ColumnSpacing = 0.0!
        Me.Detail1.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.Label19, Me.EnTestName, Me.Label18, Me.EnMedian, Me.Label23, Me.ChPerformance, Me.EnAverage, Me.Label11, Me.EnCount, Me.EnNoData, Me.Label15, Me.EnResult})
        Me.Detail1.Height = 1.650083!
        Me.Detail1.KeepTogether = True
        Me.Detail1.Name = "Detail1"
        '
        'Label19
        '
        Me.Label19.Height = 0.2!
        Me.Label19.HyperLink = Nothing
        Me.Label19.Left = 0.0!
        Me.Label19.Name = "Label19"
        Me.Label19.Style = "font-size: 9.75pt; font-weight: bold; text-align: left"
        Me.Label19.Text = "Test:"
        Me.Label19.Top = 0.0!
        Me.Label19.Width = 0.396!
        '
        'EnTestName
        '
        Me.EnTestName.Height = 0.2!
        Me.EnTestName.Left = 0.396!
        Me.EnTestName.Name = "EnTestName"
        Me.EnTestName.Text = Nothing
        Me.EnTestName.Top = 0.0!
        Me.EnTestName.Width = 2.177!
        '
        'Label18
        '
        Me.Label18.Height = 0.2!
        Me.Label18.HyperLink = Nothing
        Me.Label18.Left = 4.833!
        Me.Label18.Name = "Label18"
        Me.Label18.Style = "font-size: 9.75pt; font-weight: bold; text-align: right"
        Me.Label18.Text = "Median:"
        Me.Label18.Top = 0.0!
        Me.Label18.Width = 0.6150001!
        '
        'EnMedian
        '
        Me.EnMedian.Height = 0.2!
        Me.EnMedian.Left = 5.448!
        Me.EnMedian.Name = "EnMedian"
        Me.EnMedian.Text = Nothing
        Me.EnMedian.Top = 0.0!
        Me.EnMedian.Width = 0.895!
        '
        'Label23
        '
        Me.Label23.Height = 0.2!
        Me.Label23.HyperLink = Nothing
        Me.Label23.Left = 6.343!
        Me.Label23.Name = "Label23"
        Me.Label23.Style = "font-size: 9.75pt; font-weight: bold; text-align: right"
        Me.Label23.Text = "Average:"
        Me.Label23.Top = 0.0!
        Me.Label23.Width = 0.6150001!
        '
        'ChPerformance
        '
        Me.ChPerformance.AutoRefresh = True
        Me.ChPerformance.Backdrop = New DataDynamics.ActiveReports.Chart.BackdropItem(DataDynamics.ActiveReports.Chart.Graphics.GradientType.Vertical, System.Drawing.Color.White, System.Drawing.Color.SteelBlue)
        '
        'ChartArea2
        '
        ChartArea2.AntiAliasMode = DataDynamics.ActiveReports.Chart.Graphics.AntiAliasMode.None
        Axis3.AxisType = DataDynamics.ActiveReports.Chart.AxisType.X
        Axis3.LabelFont = New DataDynamics.ActiveReports.Chart.FontInfo(System.Drawing.Color.Black, New System.Drawing.Font("Microsoft Sans Serif", 8.0!))
        Axis3.MajorTick = New DataDynamics.ActiveReports.Chart.Tick(New DataDynamics.ActiveReports.Chart.Graphics.Line(System.Drawing.Color.Transparent, 0, DataDynamics.ActiveReports.Chart.Graphics.LineStyle.None), New DataDynamics.ActiveReports.Chart.Graphics.Line(System.Drawing.Color.Transparent, 0, DataDynamics.ActiveReports.Chart.Graphics.LineStyle.None), 1.0R, 0.0!, False)
        Axis3.MinorTick = New DataDynamics.ActiveReports.Chart.Tick(New DataDynamics.ActiveReports.Chart.Graphics.Line(System.Drawing.Color.Transparent, 0, DataDynamics.ActiveReports.Chart.Graphics.LineStyle.None), New DataDynamics.ActiveReports.Chart.Graphics.Line(System.Drawing.Color.Transparent, 0, DataDynamics.ActiveReports.Chart.Graphics.LineStyle.None), 0.0R, 0.0!, False)
        Axis3.SmartLabels = False
        Axis3.TitleFont = New DataDynamics.ActiveReports.Chart.FontInfo(System.Drawing.Color.Black, New System.Drawing.Font("Microsoft Sans Serif", 8.0!))
        Axis3.Visible = False
        Axis4.LabelFont = New DataDynamics.ActiveReports.Chart.FontInfo(System.Drawing.Color.Black, New System.Drawing.Font("Microsoft Sans Serif", 8.0!))
        Axis4.LabelsGap = 0
        Axis4.LabelsVisible = False
        Axis4.Line = New DataDynamics.ActiveReports.Chart.Graphics.Line(System.Drawing.Color.Transparent, 0, DataDynamics.ActiveReports.Chart.Graphics.LineStyle.None)
        Axis4.MajorTick = New DataDynamics.ActiveReports.Chart.Tick(New DataDynamics.ActiveReports.Chart.Graphics.Line(System.Drawing.Color.Transparent, 0, DataDynamics.ActiveReports.Chart.Graphics.LineStyle.None), New DataDynamics.ActiveReports.Chart.Graphics.Line(System.Drawing.Color.Transparent, 0, DataDynamics.ActiveReports.Chart.Graphics.LineStyle.None), 0.0R, 0.0!, False)
        Axis4.MinorTick = New DataDynamics.ActiveReports.Chart.Tick(New DataDynamics.ActiveReports.Chart.Graphics.Line(System.Drawing.Color.Transparent, 0, DataDynamics.ActiveReports.Chart.Graphics.LineStyle.None), New DataDynamics.ActiveReports.Chart.Graphics.Line(System.Drawing.Color.Transparent, 0, DataDynamics.ActiveReports.Chart.Graphics.LineStyle.None), 0.0R, 0.0!, False)
        Axis4.Position = 0.0R
        Axis4.TickOffset = 0.0R
        Axis4.TitleFont = New DataDynamics.ActiveReports.Chart.FontInfo(System.Drawing.Color.Black, New System.Drawing.Font("Microsoft Sans Serif", 8.0!))
        Axis4.Visible = False
        Axis5.LabelFont = New DataDynamics.ActiveReports.Chart.FontInfo(System.Drawing.Color.Black, New System.Drawing.Font("Microsoft Sans Serif", 8.0!))
        Axis5.MajorTick = New DataDynamics.ActiveReports.Chart.Tick(New DataDynamics.ActiveReports.Chart.Graphics.Line(System.Drawing.Color.Transparent, 0, DataDynamics.ActiveReports.Chart.Graphics.LineStyle.None), New DataDynamics.ActiveReports.Chart.Graphics.Line(System.Drawing.Color.Transparent, 0, DataDynamics.ActiveReports.Chart.Graphics.LineStyle.None), 0.0R, 0.0!, False)
        Axis5.Max = 100.0R
        Axis5.Min = 0.0R
        Axis5.MinorTick = New DataDynamics.ActiveReports.Chart.Tick(New DataDynamics.ActiveReports.Chart.Graphics.Line(System.Drawing.Color.Transparent, 0, DataDynamics.ActiveReports.Chart.Graphics.LineStyle.None), New DataDynamics.ActiveReports.Chart.Graphics.Line(System.Drawing.Color.Transparent, 0, DataDynamics.ActiveReports.Chart.Graphics.LineStyle.None), 0.0R, 0.0!, False)
        Axis5.Position = 0.0R
        Axis5.Title = "Percent"
        Axis5.TitleFont = New DataDynamics.ActiveReports.Chart.FontInfo(System.Drawing.Color.Black, New System.Drawing.Font("Microsoft Sans Serif", 8.0!))
        Axis6.LabelFont = New DataDynamics.ActiveReports.Chart.FontInfo(System.Drawing.Color.Black, New System.Drawing.Font("Microsoft Sans Serif", 8.0!))
        Axis6.LabelsVisible = False
        Axis6.Line = New DataDynamics.ActiveReports.Chart.Graphics.Line(System.Drawing.Color.Transparent, 0, DataDynamics.ActiveReports.Chart.Graphics.LineStyle.None)
        Axis6.MajorTick = New DataDynamics.ActiveReports.Chart.Tick(New DataDynamics.ActiveReports.Chart.Graphics.Line(System.Drawing.Color.Transparent, 0, DataDynamics.ActiveReports.Chart.Graphics.LineStyle.None), New DataDynamics.ActiveReports.Chart.Graphics.Line(System.Drawing.Color.Transparent, 0, DataDynamics.ActiveReports.Chart.Graphics.LineStyle.None), 0.0R, 0.0!, False)
        Axis6.MinorTick = New DataDynamics.ActiveReports.Chart.Tick(New DataDynamics.ActiveReports.Chart.Graphics.Line(System.Drawing.Color.Transparent, 0, DataDynamics.ActiveReports.Chart.Graphics.LineStyle.None), New DataDynamics.ActiveReports.Chart.Graphics.Line(System.Drawing.Color.Transparent, 0, DataDynamics.ActiveReports.Chart.Graphics.LineStyle.None), 0.0R, 0.0!, False)
        Axis6.TitleFont = New DataDynamics.ActiveReports.Chart.FontInfo(System.Drawing.Color.Black, New System.Drawing.Font("Microsoft Sans Serif", 8.0!))
        Axis6.Visible = False
        Axis7.LabelFont = New DataDynamics.ActiveReports.Chart.FontInfo(System.Drawing.Color.Black, New System.Drawing.Font("Microsoft Sans Serif", 8.0!))
        Axis7.LabelsGap = 0
        Axis7.LabelsVisible = False
        Axis7.Line = New DataDynamics.ActiveReports.Chart.Graphics.Line(System.Drawing.Color.Transparent, 0, DataDynamics.ActiveReports.Chart.Graphics.LineStyle.None)
        Axis7.MajorTick = New DataDynamics.ActiveReports.Chart.Tick(New DataDynamics.ActiveReports.Chart.Graphics.Line(System.Drawing.Color.Transparent, 0, DataDynamics.ActiveReports.Chart.Graphics.LineStyle.None), New DataDynamics.ActiveReports.Chart.Graphics.Line(System.Drawing.Color.Transparent, 0, DataDynamics.ActiveReports.Chart.Graphics.LineStyle.None), 0.0R, 0.0!, False)
        Axis7.MinorTick = New DataDynamics.ActiveReports.Chart.Tick(New DataDynamics.ActiveReports.Chart.Graphics.Line(System.Drawing.Color.Transparent, 0, DataDynamics.ActiveReports.Chart.Graphics.LineStyle.None), New DataDynamics.ActiveReports.Chart.Graphics.Line(System.Drawing.Color.Transparent, 0, DataDynamics.ActiveReports.Chart.Graphics.LineStyle.None), 0.0R, 0.0!, False)
        Axis7.Position = 0.0R
        Axis7.TickOffset = 0.0R
        Axis7.TitleFont = New DataDynamics.ActiveReports.Chart.FontInfo(System.Drawing.Color.Black, New System.Drawing.Font("Microsoft Sans Serif", 8.0!))
        Axis7.Visible = False
        ChartArea2.Axes.AddRange(New DataDynamics.ActiveReports.Chart.AxisBase() {Axis3, Axis4, Axis5, Axis6, Axis7})
        ChartArea2.Backdrop = New DataDynamics.ActiveReports.Chart.BackdropItem(DataDynamics.ActiveReports.Chart.Graphics.BackdropStyle.Color, System.Drawing.Color.White, System.Drawing.Color.White, DataDynamics.ActiveReports.Chart.Graphics.GradientType.Vertical, System.Drawing.Drawing2D.HatchStyle.DottedGrid, Nothing, DataDynamics.ActiveReports.Chart.Graphics.PicturePutStyle.Stretched)
        ChartArea2.Border = New DataDynamics.ActiveReports.Chart.Border(New DataDynamics.ActiveReports.Chart.Graphics.Line(System.Drawing.Color.Transparent, 0, DataDynamics.ActiveReports.Chart.Graphics.LineStyle.None), 0, System.Drawing.Color.Black)
        ChartArea2.Light = New DataDynamics.ActiveReports.Chart.Light(New DataDynamics.ActiveReports.Chart.Graphics.Point3d(10.0!, 40.0!, 20.0!), DataDynamics.ActiveReports.Chart.LightType.InfiniteDirectional, 0.3!)
        ChartArea2.Name = "defaultArea"
        ChartArea2.Projection = New DataDynamics.ActiveReports.Chart.Projection(DataDynamics.ActiveReports.Chart.Graphics.ProjectionType.Orthogonal, 0.1!, 0.1!)
        Me.ChPerformance.ChartAreas.AddRange(New DataDynamics.ActiveReports.Chart.ChartArea() {ChartArea2})
        Me.ChPerformance.ChartBorder = New DataDynamics.ActiveReports.Chart.Border(New DataDynamics.ActiveReports.Chart.Graphics.Line(System.Drawing.Color.Transparent, 0, DataDynamics.ActiveReports.Chart.Graphics.LineStyle.None), 0, System.Drawing.Color.Black)
        Me.ChPerformance.Height = 1.448!
        Me.ChPerformance.Left = 0.0!
        Legend2.Alignment = DataDynamics.ActiveReports.Chart.Alignment.TopRight
        Legend2.Backdrop = New DataDynamics.ActiveReports.Chart.BackdropItem(System.Drawing.Color.White, CType(128, Byte))
        Legend2.Border = New DataDynamics.ActiveReports.Chart.Border(New DataDynamics.ActiveReports.Chart.Graphics.Line(), 0, System.Drawing.Color.Black)
        Legend2.DockArea = ChartArea2
        Title4.Backdrop = New DataDynamics.ActiveReports.Chart.Graphics.Backdrop(DataDynamics.ActiveReports.Chart.Graphics.BackdropStyle.Color, System.Drawing.Color.White, System.Drawing.Color.White, DataDynamics.ActiveReports.Chart.Graphics.GradientType.Vertical, System.Drawing.Drawing2D.HatchStyle.DottedGrid, Nothing, DataDynamics.ActiveReports.Chart.Graphics.PicturePutStyle.Stretched)
        Title4.Border = New DataDynamics.ActiveReports.Chart.Border(New DataDynamics.ActiveReports.Chart.Graphics.Line(System.Drawing.Color.Transparent, 0, DataDynamics.ActiveReports.Chart.Graphics.LineStyle.None), 0, System.Drawing.Color.Black)
        Title4.DockArea = Nothing
        Title4.Font = New DataDynamics.ActiveReports.Chart.FontInfo(System.Drawing.Color.Black, New System.Drawing.Font("Microsoft Sans Serif", 8.0!))
        Title4.Name = ""
        Title4.Text = ""
        Legend2.Footer = Title4
        Title5.Border = New DataDynamics.ActiveReports.Chart.Border(New DataDynamics.ActiveReports.Chart.Graphics.Line(System.Drawing.Color.White, 2), 0, System.Drawing.Color.Black)
        Title5.DockArea = Nothing
        Title5.Font = New DataDynamics.ActiveReports.Chart.FontInfo(System.Drawing.Color.Black, New System.Drawing.Font("Microsoft Sans Serif", 8.0!))
        Title5.Name = ""
        Title5.Text = "Legend"
        Legend2.Header = Title5
        Legend2.LabelsFont = New DataDynamics.ActiveReports.Chart.FontInfo(System.Drawing.Color.Black, New System.Drawing.Font("Microsoft Sans Serif", 8.0!))
        Legend2.Name = "defaultLegend"
        Legend2.Visible = False
        Me.ChPerformance.Legends.AddRange(New DataDynamics.ActiveReports.Chart.Legend() {Legend2})
        Me.ChPerformance.Name = "ChPerformance"
        Series2.AxisX = Axis3
        Series2.AxisY = Axis5
        Series2.ChartArea = ChartArea2
        Series2.Legend = Legend2
        Series2.LegendText = ""
        Series2.Name = "Series1"
        Series2.Points.AddRange(New DataDynamics.ActiveReports.Chart.DataPoint() {New DataDynamics.ActiveReports.Chart.DataPoint("", New DataDynamics.ActiveReports.Chart.DoubleArray("65"), False)})
        Series2.Type = DataDynamics.ActiveReports.Chart.ChartType.ValueRange
        Series2.ValueMembersY = Nothing
        Series2.ValueMemberX = Nothing
        Me.ChPerformance.Series.AddRange(New DataDynamics.ActiveReports.Chart.Series() {Series2})
        Title6.Alignment = DataDynamics.ActiveReports.Chart.Alignment.Center
        Title6.Border = New DataDynamics.ActiveReports.Chart.Border(New DataDynamics.ActiveReports.Chart.Graphics.Line(System.Drawing.Color.Transparent, 0, DataDynamics.ActiveReports.Chart.Graphics.LineStyle.None), 0, System.Drawing.Color.Black)
        Title6.DockArea = Nothing
        Title6.Font = New DataDynamics.ActiveReports.Chart.FontInfo(System.Drawing.Color.Black, New System.Drawing.Font("Microsoft Sans Serif", 8.0!))
        Title6.Name = "header"
        Title6.Text = "Chart title"
        Title6.Visible = False
        Title7.Border = New DataDynamics.ActiveReports.Chart.Border(New DataDynamics.ActiveReports.Chart.Graphics.Line(System.Drawing.Color.Transparent, 0, DataDynamics.ActiveReports.Chart.Graphics.LineStyle.None), 0, System.Drawing.Color.Black)
        Title7.DockArea = Nothing
        Title7.Docking = DataDynamics.ActiveReports.Chart.DockType.Bottom
        Title7.Font = New DataDynamics.ActiveReports.Chart.FontInfo(System.Drawing.Color.Black, New System.Drawing.Font("Microsoft Sans Serif", 8.0!))
        Title7.Name = "footer"
        Title7.Text = "Chart Footer"
        Title7.Visible = False
        Me.ChPerformance.Titles.AddRange(New DataDynamics.ActiveReports.Chart.Title() {Title6, Title7})
        Me.ChPerformance.Top = 0.2!
        Me.ChPerformance.UIOptions = DataDynamics.ActiveReports.Chart.UIOptions.ForceHitTesting
        Me.ChPerformance.Width = 8.0!
        '
        'EnAverage
        '
        Me.EnAverage.Height = 0.2!
        Me.EnAverage.Left = 6.958!
        Me.EnAverage.Name = "EnAverage"
        Me.EnAverage.Text = Nothing
        Me.EnAverage.Top = 0.0!
        Me.EnAverage.Width = 1.041999!
        '
        'Label11
        '
        Me.Label11.Height = 0.2!
        Me.Label11.HyperLink = Nothing
        Me.Label11.Left = 3.708!
        Me.Label11.Name = "Label11"
        Me.Label11.Style = "font-size: 9.75pt; font-weight: bold; text-align: right"
        Me.Label11.Text = "# in Group:"
        Me.Label11.Top = 0.0!
        Me.Label11.Width = 0.8130001!
        '
        'EnCount
        '
        Me.EnCount.Height = 0.2!
        Me.EnCount.Left = 4.521!
        Me.EnCount.Name = "EnCount"
        Me.EnCount.Text = Nothing
        Me.EnCount.Top = 0.0!
        Me.EnCount.Width = 0.3119998!
        '
        'EnNoData
        '
        Me.EnNoData.Height = 0.2!
        Me.EnNoData.Left = 0.0!
        Me.EnNoData.Name = "EnNoData"
        Me.EnNoData.Style = "font-size: 12pt; font-weight: bold; text-align: center"
        Me.EnNoData.Text = "No Normative Values Exist for this Test"
        Me.EnNoData.Top = 0.7730001!
        Me.EnNoData.Width = 8.0!
        '
        'Label15
        '
        Me.Label15.Height = 0.2!
        Me.Label15.HyperLink = Nothing
        Me.Label15.Left = 2.573!
        Me.Label15.Name = "Label15"
        Me.Label15.Style = "font-size: 9.75pt; font-weight: bold; text-align: right"
        Me.Label15.Text = "Result:"
        Me.Label15.Top = 0.0!
        Me.Label15.Width = 0.5210001!
        '
        'EnResult
        '
        Me.EnResult.Height = 0.2!
        Me.EnResult.Left = 3.094!
        Me.EnResult.Name = "EnResult"
        Me.EnResult.Text = Nothing
        Me.EnResult.Top = 0.0!
        Me.EnResult.Width = 0.582!
        '
        'PageFooter1
        '
        Me.PageFooter1.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.Label5, Me.EnProvidedBy, Me.Label6, Me.Label14, Me.LFacility})
        Me.PageFooter1.Height = 0.4581667!
        Me.PageFooter1.Name = "PageFooter1"
        '
        'Label5
        '
        Me.Label5.Height = 0.1879167!
        Me.Label5.HyperLink = Nothing
        Me.Label5.Left = 0.0!
        Me.Label5.Name = "Label5"
        Me.Label5.Style = "font-size: 9.75pt; font-weight: bold; text-align: left"
        Me.Label5.Text = "Provided By:"
        Me.Label5.Top = 0.0!
        Me.Label5.Width = 0.896!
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
        'Label6
        '
        Me.Label6.Height = 0.1351667!
        Me.Label6.HyperLink = Nothing
        Me.Label6.Left = 4.768372E-07!
        Me.Label6.Name = "Label6"
        Me.Label6.Style = "font-size: 7pt; ddo-char-set: 1"
        Me.Label6.Text = "Consult a qualified health professional before starting any exercise and/or nutri" & _
            "tion program."
        Me.Label6.Top = 0.188!
        Me.Label6.Width = 4.25!
        '
        'Label14
        '
        Me.Label14.Height = 0.1351667!
        Me.Label14.HyperLink = Nothing
        Me.Label14.Left = 4.521001!
        Me.Label14.Name = "Label14"
        Me.Label14.Style = "font-size: 7pt; ddo-char-set: 1"
        Me.Label14.Text = "Except as to user supplied materials, Copyright 1995-2019 ElteTo Systems, Inc."
        Me.Label14.Top = 0.323!
        Me.Label14.Width = 3.479!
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
        Me.GroupHeader1.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.Shape1, Me.Label4, Me.Label7, Me.Label8, Me.Label9, Me.Label10, Me.Label12, Me.Label13, Me.EnCategory1, Me.EnCategory2, Me.EnCategory4, Me.EnCategory5, Me.EnStart, Me.EnEnd, Me.EnGender, Me.Label21, Me.EnCategory3, Me.Label22, Me.EnCategory6, Me.Label25, Me.Label26, Me.EnTotalClients})
        Me.GroupHeader1.Height = 1.501167!
        Me.GroupHeader1.Name = "GroupHeader1"
        '
        'Shape1
        '
        Me.Shape1.BackColor = System.Drawing.Color.FromArgb(CType(CType(176, Byte), Integer), CType(CType(196, Byte), Integer), CType(CType(222, Byte), Integer))
        Me.Shape1.Height = 1.19!
        Me.Shape1.Left = 0.7500001!
        Me.Shape1.Name = "Shape1"
        Me.Shape1.RoundingRadius = 9.999999!
        Me.Shape1.Top = 0.25!
        Me.Shape1.Width = 6.5!
        '
        'Label4
        '
        Me.Label4.Height = 0.2!
        Me.Label4.HyperLink = Nothing
        Me.Label4.Left = 3.0!
        Me.Label4.Name = "Label4"
        Me.Label4.Style = "font-size: 9.75pt; font-weight: bold; text-align: right"
        Me.Label4.Text = "Gender:"
        Me.Label4.Top = 0.25!
        Me.Label4.Width = 1.0!
        '
        'Label7
        '
        Me.Label7.Height = 0.2!
        Me.Label7.HyperLink = Nothing
        Me.Label7.Left = 2.208!
        Me.Label7.Name = "Label7"
        Me.Label7.Style = "font-size: 9.75pt; font-weight: bold; text-align: right"
        Me.Label7.Text = "Start Age:"
        Me.Label7.Top = 0.45!
        Me.Label7.Width = 1.0!
        '
        'Label8
        '
        Me.Label8.Height = 0.2!
        Me.Label8.HyperLink = Nothing
        Me.Label8.Left = 0.7500001!
        Me.Label8.Name = "Label8"
        Me.Label8.Style = "font-size: 9.75pt; font-weight: bold; text-align: right"
        Me.Label8.Text = "Category 1:"
        Me.Label8.Top = 0.65!
        Me.Label8.Width = 1.0!
        '
        'Label9
        '
        Me.Label9.Height = 0.2!
        Me.Label9.HyperLink = Nothing
        Me.Label9.Left = 0.7500001!
        Me.Label9.Name = "Label9"
        Me.Label9.Style = "font-size: 9.75pt; font-weight: bold; text-align: right"
        Me.Label9.Text = "Category 2:"
        Me.Label9.Top = 0.8500001!
        Me.Label9.Width = 1.0!
        '
        'Label10
        '
        Me.Label10.Height = 0.2!
        Me.Label10.HyperLink = Nothing
        Me.Label10.Left = 4.0!
        Me.Label10.Name = "Label10"
        Me.Label10.Style = "font-size: 9.75pt; font-weight: bold; text-align: right"
        Me.Label10.Text = "End Age:"
        Me.Label10.Top = 0.45!
        Me.Label10.Width = 1.0!
        '
        'Label12
        '
        Me.Label12.Height = 0.2!
        Me.Label12.HyperLink = Nothing
        Me.Label12.Left = 4.0!
        Me.Label12.Name = "Label12"
        Me.Label12.Style = "font-size: 9.75pt; font-weight: bold; text-align: right"
        Me.Label12.Text = "Category 4:"
        Me.Label12.Top = 0.65!
        Me.Label12.Width = 1.0!
        '
        'Label13
        '
        Me.Label13.Height = 0.2!
        Me.Label13.HyperLink = Nothing
        Me.Label13.Left = 4.0!
        Me.Label13.Name = "Label13"
        Me.Label13.Style = "font-size: 9.75pt; font-weight: bold; text-align: right"
        Me.Label13.Text = "Category 5:"
        Me.Label13.Top = 0.8500001!
        Me.Label13.Width = 1.0!
        '
        'EnCategory1
        '
        Me.EnCategory1.CanGrow = False
        Me.EnCategory1.Height = 0.2!
        Me.EnCategory1.Left = 1.75!
        Me.EnCategory1.Name = "EnCategory1"
        Me.EnCategory1.Text = "TextBox1"
        Me.EnCategory1.Top = 0.65!
        Me.EnCategory1.Width = 2.25!
        '
        'EnCategory2
        '
        Me.EnCategory2.CanGrow = False
        Me.EnCategory2.Height = 0.2!
        Me.EnCategory2.Left = 1.75!
        Me.EnCategory2.Name = "EnCategory2"
        Me.EnCategory2.Text = "TextBox1"
        Me.EnCategory2.Top = 0.8500001!
        Me.EnCategory2.Width = 2.25!
        '
        'EnCategory4
        '
        Me.EnCategory4.CanGrow = False
        Me.EnCategory4.Height = 0.2!
        Me.EnCategory4.Left = 5.0!
        Me.EnCategory4.Name = "EnCategory4"
        Me.EnCategory4.Text = "TextBox1"
        Me.EnCategory4.Top = 0.65!
        Me.EnCategory4.Width = 2.25!
        '
        'EnCategory5
        '
        Me.EnCategory5.CanGrow = False
        Me.EnCategory5.Height = 0.2!
        Me.EnCategory5.Left = 5.0!
        Me.EnCategory5.Name = "EnCategory5"
        Me.EnCategory5.Text = "TextBox1"
        Me.EnCategory5.Top = 0.8500001!
        Me.EnCategory5.Width = 2.25!
        '
        'EnStart
        '
        Me.EnStart.Height = 0.2!
        Me.EnStart.Left = 3.208!
        Me.EnStart.Name = "EnStart"
        Me.EnStart.Text = "TextBox6"
        Me.EnStart.Top = 0.45!
        Me.EnStart.Width = 0.792!
        '
        'EnEnd
        '
        Me.EnEnd.Height = 0.2!
        Me.EnEnd.Left = 5.0!
        Me.EnEnd.Name = "EnEnd"
        Me.EnEnd.Text = "TextBox6"
        Me.EnEnd.Top = 0.45!
        Me.EnEnd.Width = 0.792!
        '
        'EnGender
        '
        Me.EnGender.Height = 0.2!
        Me.EnGender.Left = 4.0!
        Me.EnGender.Name = "EnGender"
        Me.EnGender.Text = "TextBox1"
        Me.EnGender.Top = 0.25!
        Me.EnGender.Width = 1.104!
        '
        'Label21
        '
        Me.Label21.Height = 0.2!
        Me.Label21.HyperLink = Nothing
        Me.Label21.Left = 0.7500001!
        Me.Label21.Name = "Label21"
        Me.Label21.Style = "font-size: 9.75pt; font-weight: bold; text-align: right"
        Me.Label21.Text = "Category 3:"
        Me.Label21.Top = 1.05!
        Me.Label21.Width = 1.0!
        '
        'EnCategory3
        '
        Me.EnCategory3.CanGrow = False
        Me.EnCategory3.Height = 0.2!
        Me.EnCategory3.Left = 1.75!
        Me.EnCategory3.Name = "EnCategory3"
        Me.EnCategory3.Text = "TextBox1"
        Me.EnCategory3.Top = 1.04!
        Me.EnCategory3.Width = 2.25!
        '
        'Label22
        '
        Me.Label22.Height = 0.2!
        Me.Label22.HyperLink = Nothing
        Me.Label22.Left = 4.0!
        Me.Label22.Name = "Label22"
        Me.Label22.Style = "font-size: 9.75pt; font-weight: bold; text-align: right"
        Me.Label22.Text = "Category 6:"
        Me.Label22.Top = 1.04!
        Me.Label22.Width = 1.0!
        '
        'EnCategory6
        '
        Me.EnCategory6.CanGrow = False
        Me.EnCategory6.Height = 0.2!
        Me.EnCategory6.Left = 5.0!
        Me.EnCategory6.Name = "EnCategory6"
        Me.EnCategory6.Text = "TextBox1"
        Me.EnCategory6.Top = 1.04!
        Me.EnCategory6.Width = 2.25!
        '
        'Label25
        '
        Me.Label25.Height = 0.2!
        Me.Label25.HyperLink = Nothing
        Me.Label25.Left = 0.0!
        Me.Label25.Name = "Label25"
        Me.Label25.Style = ""
        Me.Label25.Text = "Shows the performance of the group relative to the normative value for each test." & _
            ""
        Me.Label25.Top = 0.0!
        Me.Label25.Width = 8.0!
        '
        'Label26
        '
        Me.Label26.Height = 0.2!
        Me.Label26.HyperLink = Nothing
        Me.Label26.Left = 3.0!
        Me.Label26.Name = "Label26"
        Me.Label26.Style = "font-size: 9.75pt; font-weight: bold; text-align: right"
        Me.Label26.Text = "Total Clients:"
        Me.Label26.Top = 1.24!
        Me.Label26.Width = 1.0!
        '
        'EnTotalClients
        '
        Me.EnTotalClients.Height = 0.2!
        Me.EnTotalClients.Left = 4.0!
        Me.EnTotalClients.Name = "EnTotalClients"
        Me.EnTotalClients.Text = "TextBox1"
        Me.EnTotalClients.Top = 1.24!
        Me.EnTotalClients.Width = 1.104!
        '
        'GroupFooter1
        '
        Me.GroupFooter1.Height = 0.0!
        Me.GroupFooter1.Name = "GroupFooter1"
        '
        'RPGroupResults2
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
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: Arial; font-style: normal; text-decoration: none; font-weight: normal; font" & _
                    "-size: 10pt; color: Black; ddo-char-set: 204", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 16pt; font-weight: bold", "Heading1", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: Times New Roman; font-size: 14pt; font-weight: bold; font-style: italic", "Heading2", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 13pt; font-weight: bold", "Heading3", "Normal"))
        CType(Me.ImLogo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EnPage, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EnDate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EnTestName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EnMedian, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label23, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ChPerformance, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EnAverage, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EnCount, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EnNoData, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EnResult, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EnProvidedBy, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LFacility, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EnCategory1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EnCategory2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EnCategory4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EnCategory5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EnStart, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EnEnd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EnGender, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EnCategory3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label22, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EnCategory6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label25, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label26, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EnTotalClients, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
    Private WithEvents PageHeader1 As DataDynamics.ActiveReports.PageHeader
    Private WithEvents Detail1 As DataDynamics.ActiveReports.Detail
    Private WithEvents PageFooter1 As DataDynamics.ActiveReports.PageFooter
    Private WithEvents GroupHeader1 As DataDynamics.ActiveReports.GroupHeader
    Private WithEvents GroupFooter1 As DataDynamics.ActiveReports.GroupFooter
    Private WithEvents ImLogo As DataDynamics.ActiveReports.Picture
    Private WithEvents Label1 As DataDynamics.ActiveReports.Label
    Private WithEvents Label2 As DataDynamics.ActiveReports.Label
    Private WithEvents Label3 As DataDynamics.ActiveReports.Label
    Private WithEvents EnPage As DataDynamics.ActiveReports.TextBox
    Private WithEvents EnDate As DataDynamics.ActiveReports.TextBox
    Private WithEvents Shape1 As DataDynamics.ActiveReports.Shape
    Private WithEvents Label4 As DataDynamics.ActiveReports.Label
    Private WithEvents Label7 As DataDynamics.ActiveReports.Label
    Private WithEvents Label8 As DataDynamics.ActiveReports.Label
    Private WithEvents Label9 As DataDynamics.ActiveReports.Label
    Private WithEvents Label10 As DataDynamics.ActiveReports.Label
    Private WithEvents Label12 As DataDynamics.ActiveReports.Label
    Private WithEvents Label13 As DataDynamics.ActiveReports.Label
    Private WithEvents EnCategory1 As DataDynamics.ActiveReports.TextBox
    Private WithEvents EnCategory2 As DataDynamics.ActiveReports.TextBox
    Private WithEvents EnCategory4 As DataDynamics.ActiveReports.TextBox
    Private WithEvents EnCategory5 As DataDynamics.ActiveReports.TextBox
    Private WithEvents EnStart As DataDynamics.ActiveReports.TextBox
    Private WithEvents EnEnd As DataDynamics.ActiveReports.TextBox
    Private WithEvents EnGender As DataDynamics.ActiveReports.TextBox
    Private WithEvents Label21 As DataDynamics.ActiveReports.Label
    Private WithEvents EnCategory3 As DataDynamics.ActiveReports.TextBox
    Private WithEvents Label22 As DataDynamics.ActiveReports.Label
    Private WithEvents EnCategory6 As DataDynamics.ActiveReports.TextBox
    Private WithEvents Label19 As DataDynamics.ActiveReports.Label
    Private WithEvents EnTestName As DataDynamics.ActiveReports.TextBox
    Private WithEvents Label18 As DataDynamics.ActiveReports.Label
    Private WithEvents EnMedian As DataDynamics.ActiveReports.TextBox
    Private WithEvents Label23 As DataDynamics.ActiveReports.Label
    Private WithEvents ChPerformance As DataDynamics.ActiveReports.ChartControl
    Private WithEvents EnAverage As DataDynamics.ActiveReports.TextBox
    Private WithEvents Label11 As DataDynamics.ActiveReports.Label
    Private WithEvents EnCount As DataDynamics.ActiveReports.TextBox
    Private WithEvents EnNoData As DataDynamics.ActiveReports.TextBox
    Private WithEvents Label5 As DataDynamics.ActiveReports.Label
    Private WithEvents EnProvidedBy As DataDynamics.ActiveReports.TextBox
    Private WithEvents Label6 As DataDynamics.ActiveReports.Label
    Private WithEvents Label14 As DataDynamics.ActiveReports.Label
    Private WithEvents LFacility As DataDynamics.ActiveReports.Label
    Private WithEvents Label25 As DataDynamics.ActiveReports.Label
    Private WithEvents Label26 As DataDynamics.ActiveReports.Label
    Private WithEvents EnTotalClients As DataDynamics.ActiveReports.TextBox
    Private WithEvents Label15 As DataDynamics.ActiveReports.Label
    Private WithEvents EnResult As DataDynamics.ActiveReports.TextBox
End Class
