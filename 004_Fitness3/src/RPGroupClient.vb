''' <summary>
''' Prints one block per test taken in the report's date range by clients matching the group
''' criteria, comparing the selected client's latest result with the group's average and median. The
''' group figures use each client's latest value. FetchData opens a sorted recordset on the first
''' call and moves one row per later call. Detail1_Format renders a test, calls GetArray for the
''' per-client values, then leaves the cursor on that test's last row so the next fetch starts the
''' next test. RptSettings must be assigned before the report runs, since every event handler reads
''' it; DsTests is the cursor these three methods share.
''' </summary>
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Public Class RPGroupClient
    Inherits DataDynamics.ActiveReports.ActiveReport
    Private WithEvents PageHeader1 As DataDynamics.ActiveReports.PageHeader
    Private WithEvents Detail1 As DataDynamics.ActiveReports.Detail
    Private WithEvents PageFooter1 As DataDynamics.ActiveReports.PageFooter
    Private WithEvents GroupHeader1 As DataDynamics.ActiveReports.GroupHeader
    Private WithEvents GroupFooter1 As DataDynamics.ActiveReports.GroupFooter
    Private WithEvents ImLogo As DataDynamics.ActiveReports.Picture
    Private WithEvents LTitle As DataDynamics.ActiveReports.Label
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
    Private WithEvents EnAverage As DataDynamics.ActiveReports.TextBox
    Private WithEvents ChPerformance As DataDynamics.ActiveReports.ChartControl
    Private WithEvents Label1 As DataDynamics.ActiveReports.Label
    Private WithEvents EnClient As DataDynamics.ActiveReports.TextBox
    Private WithEvents Label11 As DataDynamics.ActiveReports.Label
    Private WithEvents EnCount As DataDynamics.ActiveReports.TextBox
    Private WithEvents EnNoData As DataDynamics.ActiveReports.TextBox
    Private WithEvents Label5 As DataDynamics.ActiveReports.Label
    Private WithEvents Label6 As DataDynamics.ActiveReports.Label
    Private WithEvents Label14 As DataDynamics.ActiveReports.Label
    Private WithEvents EnProvidedBy As DataDynamics.ActiveReports.TextBox
    Private WithEvents LFacility As DataDynamics.ActiveReports.Label
    Private WithEvents Label25 As DataDynamics.ActiveReports.Label
    Private WithEvents Label26 As DataDynamics.ActiveReports.Label
    Private WithEvents EnTotalClients As DataDynamics.ActiveReports.TextBox
    ''' <summary>
    ''' Supplies the date range, group criteria, selected client, age range, categories, margins and
    ''' logo; it is read, never created, here.
    ''' </summary>
    Public RptSettings As CReport
    ''' <summary>
    ''' Nothing until the first FetchData. Its position is the contract between FetchData, GetArray
    ''' and Detail1_Format, so any extra move in one of them shifts which row the others read.
    ''' </summary>
    Private DsTests As CADORecordset

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        MyBase.New()
        'This call is required by the Active Reports Designer.
        InitializeComponent()
    End Sub

    'ActiveReports overrides the Dispose procedure.  DO NOT MODIFY this method in the Designer.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The recordset is closed only on an explicit dispose, and set to Nothing so a second
        ' Dispose call skips the Close.
        If disposing = True Then
            'release created resources
            If DsTests IsNot Nothing Then DsTests.Close() : DsTests = Nothing
        End If
        MyBase.Dispose(disposing)
    End Sub

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(RPGroupClient))
        Dim ChartArea1 As DataDynamics.ActiveReports.Chart.ChartArea = New DataDynamics.ActiveReports.Chart.ChartArea
        Dim Axis1 As DataDynamics.ActiveReports.Chart.Axis = New DataDynamics.ActiveReports.Chart.Axis
        Dim Axis2 As DataDynamics.ActiveReports.Chart.Axis = New DataDynamics.ActiveReports.Chart.Axis
        Dim Axis3 As DataDynamics.ActiveReports.Chart.Axis = New DataDynamics.ActiveReports.Chart.Axis
        Dim Axis4 As DataDynamics.ActiveReports.Chart.Axis = New DataDynamics.ActiveReports.Chart.Axis
        Dim Axis5 As DataDynamics.ActiveReports.Chart.Axis = New DataDynamics.ActiveReports.Chart.Axis
        Dim Legend1 As DataDynamics.ActiveReports.Chart.Legend = New DataDynamics.ActiveReports.Chart.Legend
        Dim Title1 As DataDynamics.ActiveReports.Chart.Title = New DataDynamics.ActiveReports.Chart.Title
        Dim Title2 As DataDynamics.ActiveReports.Chart.Title = New DataDynamics.ActiveReports.Chart.Title
        Dim Series1 As DataDynamics.ActiveReports.Chart.Series = New DataDynamics.ActiveReports.Chart.Series
        Dim Series2 As DataDynamics.ActiveReports.Chart.Series = New DataDynamics.ActiveReports.Chart.Series
        Dim Series3 As DataDynamics.ActiveReports.Chart.Series = New DataDynamics.ActiveReports.Chart.Series
        Dim Title3 As DataDynamics.ActiveReports.Chart.Title = New DataDynamics.ActiveReports.Chart.Title
        Dim Title4 As DataDynamics.ActiveReports.Chart.Title = New DataDynamics.ActiveReports.Chart.Title
        Me.PageHeader1 = New DataDynamics.ActiveReports.PageHeader
        Me.ImLogo = New DataDynamics.ActiveReports.Picture
        Me.LTitle = New DataDynamics.ActiveReports.Label
        Me.Label2 = New DataDynamics.ActiveReports.Label
        Me.Label3 = New DataDynamics.ActiveReports.Label
        Me.EnPage = New DataDynamics.ActiveReports.TextBox
        Me.EnDate = New DataDynamics.ActiveReports.TextBox
        Me.Detail1 = New DataDynamics.ActiveReports.Detail
        Me.Label19 = New DataDynamics.ActiveReports.Label
        Me.EnTestName = New DataDynamics.ActiveReports.TextBox
        Me.Label18 = New DataDynamics.ActiveReports.Label
        Me.EnMedian = New DataDynamics.ActiveReports.TextBox
        Me.Label23 = New DataDynamics.ActiveReports.Label
        Me.EnAverage = New DataDynamics.ActiveReports.TextBox
        Me.ChPerformance = New DataDynamics.ActiveReports.ChartControl
        Me.Label1 = New DataDynamics.ActiveReports.Label
        Me.EnClient = New DataDynamics.ActiveReports.TextBox
        Me.Label11 = New DataDynamics.ActiveReports.Label
        Me.EnCount = New DataDynamics.ActiveReports.TextBox
        Me.EnNoData = New DataDynamics.ActiveReports.TextBox
        Me.PageFooter1 = New DataDynamics.ActiveReports.PageFooter
        Me.Label5 = New DataDynamics.ActiveReports.Label
        Me.Label6 = New DataDynamics.ActiveReports.Label
        Me.Label14 = New DataDynamics.ActiveReports.Label
        Me.EnProvidedBy = New DataDynamics.ActiveReports.TextBox
        Me.LFacility = New DataDynamics.ActiveReports.Label
        Me.GroupHeader1 = New DataDynamics.ActiveReports.GroupHeader
        Me.Shape1 = New DataDynamics.ActiveReports.Shape
        Me.Label4 = New DataDynamics.ActiveReports.Label
        Me.Label7 = New DataDynamics.ActiveReports.Label
        Me.Label8 = New DataDynamics.ActiveReports.Label
        Me.Label9 = New DataDynamics.ActiveReports.Label
        Me.Label10 = New DataDynamics.ActiveReports.Label
        Me.Label12 = New DataDynamics.ActiveReports.Label
        Me.Label13 = New DataDynamics.ActiveReports.Label
        Me.EnCategory1 = New DataDynamics.ActiveReports.TextBox
        Me.EnCategory2 = New DataDynamics.ActiveReports.TextBox
        Me.EnCategory4 = New DataDynamics.ActiveReports.TextBox
        Me.EnCategory5 = New DataDynamics.ActiveReports.TextBox
        Me.EnStart = New DataDynamics.ActiveReports.TextBox
        Me.EnEnd = New DataDynamics.ActiveReports.TextBox
        Me.EnGender = New DataDynamics.ActiveReports.TextBox
        Me.Label21 = New DataDynamics.ActiveReports.Label
        Me.EnCategory3 = New DataDynamics.ActiveReports.TextBox
        Me.Label22 = New DataDynamics.ActiveReports.Label
        Me.EnCategory6 = New DataDynamics.ActiveReports.TextBox
        Me.Label25 = New DataDynamics.ActiveReports.Label
        Me.Label26 = New DataDynamics.ActiveReports.Label
        Me.EnTotalClients = New DataDynamics.ActiveReports.TextBox
        Me.GroupFooter1 = New DataDynamics.ActiveReports.GroupFooter
        CType(Me.ImLogo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LTitle, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EnPage, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EnDate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EnTestName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EnMedian, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label23, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EnAverage, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ChPerformance, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EnClient, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EnCount, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EnNoData, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EnProvidedBy, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.PageHeader1.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.ImLogo, Me.LTitle, Me.Label2, Me.Label3, Me.EnPage, Me.EnDate})
        Me.PageHeader1.Height = 0.74!
        Me.PageHeader1.Name = "PageHeader1"
        Me.ImLogo.Height = 0.74!
        Me.ImLogo.HyperLink = Nothing
        Me.ImLogo.ImageData = Nothing
        Me.ImLogo.Left = 0.0!
        Me.ImLogo.Name = "ImLogo"
        Me.ImLogo.SizeMode = DataDynamics.ActiveReports.SizeModes.Zoom
        Me.ImLogo.Top = 0.0!
        Me.ImLogo.Width = 1.989!
        Me.LTitle.Height = 0.729!
        Me.LTitle.HyperLink = Nothing
        Me.LTitle.Left = 1.989!
        Me.LTitle.Name = "LTitle"
        Me.LTitle.Style = "font-size: 15.75pt; font-weight: bold; text-align: center; text-justify: auto"
        Me.LTitle.Text = "Client Relative to Group"
        Me.LTitle.Top = 0.011!
        Me.LTitle.Width = 4.0!
        Me.Label2.Height = 0.1879167!
        Me.Label2.HyperLink = Nothing
        Me.Label2.Left = 6.583835!
        Me.Label2.Name = "Label2"
        Me.Label2.Style = "font-size: 9.75pt; font-weight: bold; text-align: right"
        Me.Label2.Text = "Page:"
        Me.Label2.Top = 0.0!
        Me.Label2.Width = 0.5830002!
        Me.Label3.Height = 0.1879167!
        Me.Label3.HyperLink = Nothing
        Me.Label3.Left = 6.583835!
        Me.Label3.Name = "Label3"
        Me.Label3.Style = "font-size: 9.75pt; font-weight: bold; text-align: right"
        Me.Label3.Text = "Date:"
        Me.Label3.Top = 0.188!
        Me.Label3.Width = 0.5830002!
        Me.EnPage.Height = 0.1770833!
        Me.EnPage.Left = 7.229!
        Me.EnPage.Name = "EnPage"
        Me.EnPage.Text = "TextBox1"
        Me.EnPage.Top = 0.0!
        Me.EnPage.Width = 0.770834!
        Me.EnDate.Height = 0.1770833!
        Me.EnDate.Left = 7.228833!
        Me.EnDate.Name = "EnDate"
        Me.EnDate.Text = "12/31/2010"
        Me.EnDate.Top = 0.199!
        Me.EnDate.Width = 0.7710007!
        Me.Detail1.ColumnSpacing = 0.0!
        Me.Detail1.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.Label19, Me.EnTestName, Me.Label18, Me.EnMedian, Me.Label23, Me.EnAverage, Me.ChPerformance, Me.Label1, Me.EnClient, Me.Label11, Me.EnCount, Me.EnNoData})
        Me.Detail1.Height = 2.325!
        Me.Detail1.KeepTogether = True
        Me.Detail1.Name = "Detail1"
        Me.Label19.Height = 0.2!
        Me.Label19.HyperLink = Nothing
        Me.Label19.Left = 0.0!
        Me.Label19.Name = "Label19"
        Me.Label19.Style = "font-size: 9.75pt; font-weight: bold; text-align: left"
        Me.Label19.Text = "Test:"
        Me.Label19.Top = 0.0!
        Me.Label19.Width = 0.396!
        Me.EnTestName.Height = 0.2!
        Me.EnTestName.Left = 0.396!
        Me.EnTestName.Name = "EnTestName"
        Me.EnTestName.Text = Nothing
        Me.EnTestName.Top = 0.0!
        Me.EnTestName.Width = 1.792!
        Me.Label18.Height = 0.2!
        Me.Label18.HyperLink = Nothing
        Me.Label18.Left = 4.76!
        Me.Label18.Name = "Label18"
        Me.Label18.Style = "font-size: 9.75pt; font-weight: bold; text-align: right"
        Me.Label18.Text = "Median:"
        Me.Label18.Top = 0.0!
        Me.Label18.Width = 0.6150001!
        Me.EnMedian.Height = 0.2!
        Me.EnMedian.Left = 5.375!
        Me.EnMedian.Name = "EnMedian"
        Me.EnMedian.Text = Nothing
        Me.EnMedian.Top = 0.0!
        Me.EnMedian.Width = 0.9879999!
        Me.Label23.Height = 0.2!
        Me.Label23.HyperLink = Nothing
        Me.Label23.Left = 6.363!
        Me.Label23.Name = "Label23"
        Me.Label23.Style = "font-size: 9.75pt; font-weight: bold; text-align: right"
        Me.Label23.Text = "Average:"
        Me.Label23.Top = 0.0!
        Me.Label23.Width = 0.6150001!
        Me.EnAverage.Height = 0.2!
        Me.EnAverage.Left = 7.012001!
        Me.EnAverage.Name = "EnAverage"
        Me.EnAverage.Text = Nothing
        Me.EnAverage.Top = 0.0!
        Me.EnAverage.Width = 0.9879999!
        Me.ChPerformance.AutoRefresh = True
        Me.ChPerformance.Backdrop = New DataDynamics.ActiveReports.Chart.BackdropItem(DataDynamics.ActiveReports.Chart.Graphics.GradientType.Vertical, System.Drawing.Color.White, System.Drawing.Color.SteelBlue)
        ChartArea1.AntiAliasMode = DataDynamics.ActiveReports.Chart.Graphics.AntiAliasMode.Graphics
        Axis1.AxisType = DataDynamics.ActiveReports.Chart.AxisType.Categorical
        Axis1.LabelFont = New DataDynamics.ActiveReports.Chart.FontInfo(System.Drawing.Color.Black, New System.Drawing.Font("Microsoft Sans Serif", 8.0!))
        Axis1.MajorTick = New DataDynamics.ActiveReports.Chart.Tick(New DataDynamics.ActiveReports.Chart.Graphics.Line(System.Drawing.Color.Transparent, 0, DataDynamics.ActiveReports.Chart.Graphics.LineStyle.None), New DataDynamics.ActiveReports.Chart.Graphics.Line(System.Drawing.Color.Transparent, 0, DataDynamics.ActiveReports.Chart.Graphics.LineStyle.None), 1, 0.0!, False)
        Axis1.MinorTick = New DataDynamics.ActiveReports.Chart.Tick(New DataDynamics.ActiveReports.Chart.Graphics.Line(System.Drawing.Color.Transparent, 0, DataDynamics.ActiveReports.Chart.Graphics.LineStyle.None), New DataDynamics.ActiveReports.Chart.Graphics.Line(System.Drawing.Color.Transparent, 0, DataDynamics.ActiveReports.Chart.Graphics.LineStyle.None), 0, 0.0!, False)
        Axis1.SmartLabels = False
        Axis1.Title = "Axis X"
        Axis1.TitleFont = New DataDynamics.ActiveReports.Chart.FontInfo(System.Drawing.Color.Black, New System.Drawing.Font("Microsoft Sans Serif", 8.0!))
        Axis1.Visible = False
        Axis2.LabelFont = New DataDynamics.ActiveReports.Chart.FontInfo(System.Drawing.Color.Black, New System.Drawing.Font("Microsoft Sans Serif", 8.0!))
        Axis2.LabelsGap = 0
        Axis2.LabelsVisible = False
        Axis2.Line = New DataDynamics.ActiveReports.Chart.Graphics.Line(System.Drawing.Color.Transparent, 0, DataDynamics.ActiveReports.Chart.Graphics.LineStyle.None)
        Axis2.MajorTick = New DataDynamics.ActiveReports.Chart.Tick(New DataDynamics.ActiveReports.Chart.Graphics.Line(System.Drawing.Color.Transparent, 0, DataDynamics.ActiveReports.Chart.Graphics.LineStyle.None), New DataDynamics.ActiveReports.Chart.Graphics.Line(System.Drawing.Color.Transparent, 0, DataDynamics.ActiveReports.Chart.Graphics.LineStyle.None), 0, 0.0!, False)
        Axis2.MinorTick = New DataDynamics.ActiveReports.Chart.Tick(New DataDynamics.ActiveReports.Chart.Graphics.Line(System.Drawing.Color.Transparent, 0, DataDynamics.ActiveReports.Chart.Graphics.LineStyle.None), New DataDynamics.ActiveReports.Chart.Graphics.Line(System.Drawing.Color.Transparent, 0, DataDynamics.ActiveReports.Chart.Graphics.LineStyle.None), 0, 0.0!, False)
        Axis2.Position = 0
        Axis2.TickOffset = 0
        Axis2.TitleFont = New DataDynamics.ActiveReports.Chart.FontInfo(System.Drawing.Color.Black, New System.Drawing.Font("Microsoft Sans Serif", 8.0!))
        Axis2.Visible = False
        Axis3.LabelFont = New DataDynamics.ActiveReports.Chart.FontInfo(System.Drawing.Color.Black, New System.Drawing.Font("Microsoft Sans Serif", 8.0!))
        Axis3.MajorTick = New DataDynamics.ActiveReports.Chart.Tick(New DataDynamics.ActiveReports.Chart.Graphics.Line(System.Drawing.Color.Transparent, 0, DataDynamics.ActiveReports.Chart.Graphics.LineStyle.None), New DataDynamics.ActiveReports.Chart.Graphics.Line(System.Drawing.Color.Transparent, 0, DataDynamics.ActiveReports.Chart.Graphics.LineStyle.None), 0, 0.0!, True)
        Axis3.MinorTick = New DataDynamics.ActiveReports.Chart.Tick(New DataDynamics.ActiveReports.Chart.Graphics.Line(System.Drawing.Color.Transparent, 0, DataDynamics.ActiveReports.Chart.Graphics.LineStyle.None), New DataDynamics.ActiveReports.Chart.Graphics.Line(System.Drawing.Color.Transparent, 0, DataDynamics.ActiveReports.Chart.Graphics.LineStyle.None), 0, 0.0!, False)
        Axis3.Position = 0
        Axis3.Title = "Units"
        Axis3.TitleFont = New DataDynamics.ActiveReports.Chart.FontInfo(System.Drawing.Color.Black, New System.Drawing.Font("Microsoft Sans Serif", 8.0!), -90.0!)
        Axis4.LabelFont = New DataDynamics.ActiveReports.Chart.FontInfo(System.Drawing.Color.Black, New System.Drawing.Font("Microsoft Sans Serif", 8.0!))
        Axis4.LabelsVisible = False
        Axis4.Line = New DataDynamics.ActiveReports.Chart.Graphics.Line(System.Drawing.Color.Transparent, 0, DataDynamics.ActiveReports.Chart.Graphics.LineStyle.None)
        Axis4.MajorTick = New DataDynamics.ActiveReports.Chart.Tick(New DataDynamics.ActiveReports.Chart.Graphics.Line(System.Drawing.Color.Transparent, 0, DataDynamics.ActiveReports.Chart.Graphics.LineStyle.None), New DataDynamics.ActiveReports.Chart.Graphics.Line(System.Drawing.Color.Transparent, 0, DataDynamics.ActiveReports.Chart.Graphics.LineStyle.None), 0, 0.0!, False)
        Axis4.MinorTick = New DataDynamics.ActiveReports.Chart.Tick(New DataDynamics.ActiveReports.Chart.Graphics.Line(System.Drawing.Color.Transparent, 0, DataDynamics.ActiveReports.Chart.Graphics.LineStyle.None), New DataDynamics.ActiveReports.Chart.Graphics.Line(System.Drawing.Color.Transparent, 0, DataDynamics.ActiveReports.Chart.Graphics.LineStyle.None), 0, 0.0!, False)
        Axis4.TitleFont = New DataDynamics.ActiveReports.Chart.FontInfo(System.Drawing.Color.Black, New System.Drawing.Font("Microsoft Sans Serif", 8.0!))
        Axis4.Visible = False
        Axis5.LabelFont = New DataDynamics.ActiveReports.Chart.FontInfo(System.Drawing.Color.Black, New System.Drawing.Font("Microsoft Sans Serif", 8.0!))
        Axis5.LabelsGap = 0
        Axis5.LabelsVisible = False
        Axis5.Line = New DataDynamics.ActiveReports.Chart.Graphics.Line(System.Drawing.Color.Transparent, 0, DataDynamics.ActiveReports.Chart.Graphics.LineStyle.None)
        Axis5.MajorTick = New DataDynamics.ActiveReports.Chart.Tick(New DataDynamics.ActiveReports.Chart.Graphics.Line(System.Drawing.Color.Transparent, 0, DataDynamics.ActiveReports.Chart.Graphics.LineStyle.None), New DataDynamics.ActiveReports.Chart.Graphics.Line(System.Drawing.Color.Transparent, 0, DataDynamics.ActiveReports.Chart.Graphics.LineStyle.None), 0, 0.0!, False)
        Axis5.MinorTick = New DataDynamics.ActiveReports.Chart.Tick(New DataDynamics.ActiveReports.Chart.Graphics.Line(System.Drawing.Color.Transparent, 0, DataDynamics.ActiveReports.Chart.Graphics.LineStyle.None), New DataDynamics.ActiveReports.Chart.Graphics.Line(System.Drawing.Color.Transparent, 0, DataDynamics.ActiveReports.Chart.Graphics.LineStyle.None), 0, 0.0!, False)
        Axis5.Position = 0
        Axis5.TickOffset = 0
        Axis5.TitleFont = New DataDynamics.ActiveReports.Chart.FontInfo(System.Drawing.Color.Black, New System.Drawing.Font("Microsoft Sans Serif", 8.0!))
        Axis5.Visible = False
        ChartArea1.Axes.AddRange(New DataDynamics.ActiveReports.Chart.AxisBase() {Axis1, Axis2, Axis3, Axis4, Axis5})
        ChartArea1.Backdrop = New DataDynamics.ActiveReports.Chart.BackdropItem(DataDynamics.ActiveReports.Chart.Graphics.BackdropStyle.Transparent, System.Drawing.Color.White, System.Drawing.Color.White, DataDynamics.ActiveReports.Chart.Graphics.GradientType.Vertical, System.Drawing.Drawing2D.HatchStyle.DottedGrid, Nothing, DataDynamics.ActiveReports.Chart.Graphics.PicturePutStyle.Stretched)
        ChartArea1.Border = New DataDynamics.ActiveReports.Chart.Border(New DataDynamics.ActiveReports.Chart.Graphics.Line(System.Drawing.Color.Transparent, 0, DataDynamics.ActiveReports.Chart.Graphics.LineStyle.None), 0, System.Drawing.Color.Black)
        ChartArea1.Light = New DataDynamics.ActiveReports.Chart.Light(New DataDynamics.ActiveReports.Chart.Graphics.Point3d(10.0!, 40.0!, 20.0!), DataDynamics.ActiveReports.Chart.LightType.InfiniteDirectional, 0.3!)
        ChartArea1.Name = "defaultArea"
        ChartArea1.Projection = New DataDynamics.ActiveReports.Chart.Projection(DataDynamics.ActiveReports.Chart.Graphics.ProjectionType.Orthogonal, 0.1!, 0.1!)
        Me.ChPerformance.ChartAreas.AddRange(New DataDynamics.ActiveReports.Chart.ChartArea() {ChartArea1})
        Me.ChPerformance.ChartBorder = New DataDynamics.ActiveReports.Chart.Border(New DataDynamics.ActiveReports.Chart.Graphics.Line(System.Drawing.Color.Transparent, 0, DataDynamics.ActiveReports.Chart.Graphics.LineStyle.None), 0, System.Drawing.Color.Black)
        Me.ChPerformance.Height = 2.125!
        Me.ChPerformance.Left = 0.0!
        Legend1.Alignment = DataDynamics.ActiveReports.Chart.Alignment.TopRight
        Legend1.Backdrop = New DataDynamics.ActiveReports.Chart.BackdropItem(System.Drawing.Color.White, CType(128, Byte))
        Legend1.Border = New DataDynamics.ActiveReports.Chart.Border(New DataDynamics.ActiveReports.Chart.Graphics.Line, 0, System.Drawing.Color.Black)
        Legend1.DockArea = ChartArea1
        Title1.Backdrop = New DataDynamics.ActiveReports.Chart.Graphics.Backdrop(DataDynamics.ActiveReports.Chart.Graphics.BackdropStyle.Transparent, System.Drawing.Color.White, System.Drawing.Color.White, DataDynamics.ActiveReports.Chart.Graphics.GradientType.Vertical, System.Drawing.Drawing2D.HatchStyle.DottedGrid, Nothing, DataDynamics.ActiveReports.Chart.Graphics.PicturePutStyle.Stretched)
        Title1.Border = New DataDynamics.ActiveReports.Chart.Border(New DataDynamics.ActiveReports.Chart.Graphics.Line(System.Drawing.Color.Transparent, 0, DataDynamics.ActiveReports.Chart.Graphics.LineStyle.None), 0, System.Drawing.Color.Black)
        Title1.DockArea = Nothing
        Title1.Font = New DataDynamics.ActiveReports.Chart.FontInfo(System.Drawing.Color.Black, New System.Drawing.Font("Microsoft Sans Serif", 8.0!))
        Title1.Name = ""
        Title1.Text = ""
        Legend1.Footer = Title1
        Title2.Border = New DataDynamics.ActiveReports.Chart.Border(New DataDynamics.ActiveReports.Chart.Graphics.Line(System.Drawing.Color.White, 2), 0, System.Drawing.Color.Black)
        Title2.DockArea = Nothing
        Title2.Font = New DataDynamics.ActiveReports.Chart.FontInfo(System.Drawing.Color.Black, New System.Drawing.Font("Microsoft Sans Serif", 8.0!))
        Title2.Name = ""
        Title2.Text = "Legend"
        Legend1.Header = Title2
        Legend1.LabelsFont = New DataDynamics.ActiveReports.Chart.FontInfo(System.Drawing.Color.Black, New System.Drawing.Font("Microsoft Sans Serif", 8.0!))
        Legend1.Name = "defaultLegend"
        Me.ChPerformance.Legends.AddRange(New DataDynamics.ActiveReports.Chart.Legend() {Legend1})
        Me.ChPerformance.Name = "ChPerformance"
        Series1.AxisX = Axis1
        Series1.AxisY = Axis3
        Series1.ChartArea = ChartArea1
        Series1.Legend = Legend1
        Series1.LegendText = ""
        Series1.Name = "Series1"
        Series1.Type = DataDynamics.ActiveReports.Chart.ChartType.Bar3D
        Series1.ValueMembersY = Nothing
        Series1.ValueMemberX = Nothing
        Series2.AxisX = Axis1
        Series2.AxisY = Axis3
        Series2.ChartArea = ChartArea1
        Series2.Legend = Legend1
        Series2.LegendText = ""
        Series2.Name = "Series2"
        Series2.Type = DataDynamics.ActiveReports.Chart.ChartType.Bar3D
        Series2.ValueMembersY = Nothing
        Series2.ValueMemberX = Nothing
        Series3.AxisX = Axis1
        Series3.AxisY = Axis3
        Series3.ChartArea = ChartArea1
        Series3.Legend = Legend1
        Series3.LegendText = ""
        Series3.Name = "Series3"
        Series3.Type = DataDynamics.ActiveReports.Chart.ChartType.Bar3D
        Series3.ValueMembersY = Nothing
        Series3.ValueMemberX = Nothing
        Me.ChPerformance.Series.AddRange(New DataDynamics.ActiveReports.Chart.Series() {Series1, Series2, Series3})
        Title3.Alignment = DataDynamics.ActiveReports.Chart.Alignment.Center
        Title3.Border = New DataDynamics.ActiveReports.Chart.Border(New DataDynamics.ActiveReports.Chart.Graphics.Line(System.Drawing.Color.Transparent, 0, DataDynamics.ActiveReports.Chart.Graphics.LineStyle.None), 0, System.Drawing.Color.Black)
        Title3.DockArea = Nothing
        Title3.Font = New DataDynamics.ActiveReports.Chart.FontInfo(System.Drawing.Color.Black, New System.Drawing.Font("Microsoft Sans Serif", 8.0!))
        Title3.Name = "header"
        Title3.Text = "Chart title"
        Title3.Visible = False
        Title4.Border = New DataDynamics.ActiveReports.Chart.Border(New DataDynamics.ActiveReports.Chart.Graphics.Line(System.Drawing.Color.Transparent, 0, DataDynamics.ActiveReports.Chart.Graphics.LineStyle.None), 0, System.Drawing.Color.Black)
        Title4.DockArea = Nothing
        Title4.Docking = DataDynamics.ActiveReports.Chart.DockType.Bottom
        Title4.Font = New DataDynamics.ActiveReports.Chart.FontInfo(System.Drawing.Color.Black, New System.Drawing.Font("Microsoft Sans Serif", 8.0!))
        Title4.Name = "footer"
        Title4.Text = "Chart Footer"
        Title4.Visible = False
        Me.ChPerformance.Titles.AddRange(New DataDynamics.ActiveReports.Chart.Title() {Title3, Title4})
        Me.ChPerformance.Top = 0.2!
        Me.ChPerformance.UIOptions = DataDynamics.ActiveReports.Chart.UIOptions.ForceHitTesting
        Me.ChPerformance.Width = 8.0!
        Me.Label1.Height = 0.2!
        Me.Label1.HyperLink = Nothing
        Me.Label1.Left = 2.188!
        Me.Label1.Name = "Label1"
        Me.Label1.Style = "font-size: 9.75pt; font-weight: bold; text-align: right"
        Me.Label1.Text = "Client:"
        Me.Label1.Top = 0.0!
        Me.Label1.Width = 0.522!
        Me.EnClient.Height = 0.2!
        Me.EnClient.Left = 2.71!
        Me.EnClient.Name = "EnClient"
        Me.EnClient.Text = Nothing
        Me.EnClient.Top = 0.0!
        Me.EnClient.Width = 0.9879999!
        Me.Label11.Height = 0.2!
        Me.Label11.HyperLink = Nothing
        Me.Label11.Left = 3.698!
        Me.Label11.Name = "Label11"
        Me.Label11.Style = "font-size: 9.75pt; font-weight: bold; text-align: right"
        Me.Label11.Text = "# in Group:"
        Me.Label11.Top = 0.0!
        Me.Label11.Width = 0.7699999!
        Me.EnCount.Height = 0.2!
        Me.EnCount.Left = 4.468!
        Me.EnCount.Name = "EnCount"
        Me.EnCount.Text = Nothing
        Me.EnCount.Top = 0.0!
        Me.EnCount.Width = 0.2919998!
        Me.EnNoData.Height = 0.2!
        Me.EnNoData.Left = 0.0!
        Me.EnNoData.Name = "EnNoData"
        Me.EnNoData.Style = "font-size: 12pt; font-weight: bold; text-align: center"
        Me.EnNoData.Text = "No Test Results for the Client"
        Me.EnNoData.Top = 1.208!
        Me.EnNoData.Width = 8.0!
        Me.PageFooter1.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.Label5, Me.Label6, Me.Label14, Me.EnProvidedBy, Me.LFacility})
        Me.PageFooter1.Height = 0.4581667!
        Me.PageFooter1.Name = "PageFooter1"
        Me.Label5.Height = 0.1879167!
        Me.Label5.HyperLink = Nothing
        Me.Label5.Left = 0.0!
        Me.Label5.Name = "Label5"
        Me.Label5.Style = "font-size: 9.75pt; font-weight: bold; text-align: left"
        Me.Label5.Text = "Provided By:"
        Me.Label5.Top = 0.0!
        Me.Label5.Width = 0.896!
        Me.Label6.Height = 0.1351667!
        Me.Label6.HyperLink = Nothing
        Me.Label6.Left = 4.521001!
        Me.Label6.Name = "Label6"
        Me.Label6.Style = "font-size: 7pt; ddo-char-set: 1"
        Me.Label6.Text = "Except as to user supplied materials, Copyright 1995-2019 ElteTo Systems, Inc."
        Me.Label6.Top = 0.323!
        Me.Label6.Width = 3.479!
        Me.Label14.Height = 0.1351667!
        Me.Label14.HyperLink = Nothing
        Me.Label14.Left = 4.768372E-07!
        Me.Label14.Name = "Label14"
        Me.Label14.Style = "font-size: 7pt; ddo-char-set: 1"
        Me.Label14.Text = "Consult a qualified health professional before starting any exercise and/or nutrition program."
        Me.Label14.Top = 0.188!
        Me.Label14.Width = 4.25!
        Me.EnProvidedBy.Height = 0.1770833!
        Me.EnProvidedBy.Left = 0.896!
        Me.EnProvidedBy.Name = "EnProvidedBy"
        Me.EnProvidedBy.Text = "TextBox1"
        Me.EnProvidedBy.Top = 0.011!
        Me.EnProvidedBy.Width = 5.219!
        Me.LFacility.Height = 0.1351667!
        Me.LFacility.HyperLink = Nothing
        Me.LFacility.Left = 4.768372E-07!
        Me.LFacility.Name = "LFacility"
        Me.LFacility.Style = "font-size: 7pt; ddo-char-set: 1"
        Me.LFacility.Text = "Facility Info"
        Me.LFacility.Top = 0.323!
        Me.LFacility.Width = 4.521001!
        Me.GroupHeader1.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.Shape1, Me.Label4, Me.Label7, Me.Label8, Me.Label9, Me.Label10, Me.Label12, Me.Label13, Me.EnCategory1, Me.EnCategory2, Me.EnCategory4, Me.EnCategory5, Me.EnStart, Me.EnEnd, Me.EnGender, Me.Label21, Me.EnCategory3, Me.Label22, Me.EnCategory6, Me.Label25, Me.Label26, Me.EnTotalClients})
        Me.GroupHeader1.Height = 1.48025!
        Me.GroupHeader1.Name = "GroupHeader1"
        Me.Shape1.BackColor = System.Drawing.Color.FromArgb(176, 196, 222)
        Me.Shape1.Height = 1.2!
        Me.Shape1.Left = 0.729!
        Me.Shape1.Name = "Shape1"
        Me.Shape1.RoundingRadius = 9.999999!
        Me.Shape1.Top = 0.229!
        Me.Shape1.Width = 6.5!
        Me.Label4.Height = 0.2!
        Me.Label4.HyperLink = Nothing
        Me.Label4.Left = 2.979!
        Me.Label4.Name = "Label4"
        Me.Label4.Style = "font-size: 9.75pt; font-weight: bold; text-align: right"
        Me.Label4.Text = "Gender:"
        Me.Label4.Top = 0.229!
        Me.Label4.Width = 1.0!
        Me.Label7.Height = 0.2!
        Me.Label7.HyperLink = Nothing
        Me.Label7.Left = 2.187!
        Me.Label7.Name = "Label7"
        Me.Label7.Style = "font-size: 9.75pt; font-weight: bold; text-align: right"
        Me.Label7.Text = "Start Age:"
        Me.Label7.Top = 0.429!
        Me.Label7.Width = 1.0!
        Me.Label8.Height = 0.2!
        Me.Label8.HyperLink = Nothing
        Me.Label8.Left = 0.729!
        Me.Label8.Name = "Label8"
        Me.Label8.Style = "font-size: 9.75pt; font-weight: bold; text-align: right"
        Me.Label8.Text = "Category 1:"
        Me.Label8.Top = 0.629!
        Me.Label8.Width = 1.0!
        Me.Label9.Height = 0.2!
        Me.Label9.HyperLink = Nothing
        Me.Label9.Left = 0.729!
        Me.Label9.Name = "Label9"
        Me.Label9.Style = "font-size: 9.75pt; font-weight: bold; text-align: right"
        Me.Label9.Text = "Category 2:"
        Me.Label9.Top = 0.8290001!
        Me.Label9.Width = 1.0!
        Me.Label10.Height = 0.2!
        Me.Label10.HyperLink = Nothing
        Me.Label10.Left = 3.979!
        Me.Label10.Name = "Label10"
        Me.Label10.Style = "font-size: 9.75pt; font-weight: bold; text-align: right"
        Me.Label10.Text = "End Age:"
        Me.Label10.Top = 0.429!
        Me.Label10.Width = 1.0!
        Me.Label12.Height = 0.2!
        Me.Label12.HyperLink = Nothing
        Me.Label12.Left = 3.979!
        Me.Label12.Name = "Label12"
        Me.Label12.Style = "font-size: 9.75pt; font-weight: bold; text-align: right"
        Me.Label12.Text = "Category 4:"
        Me.Label12.Top = 0.629!
        Me.Label12.Width = 1.0!
        Me.Label13.Height = 0.2!
        Me.Label13.HyperLink = Nothing
        Me.Label13.Left = 3.979!
        Me.Label13.Name = "Label13"
        Me.Label13.Style = "font-size: 9.75pt; font-weight: bold; text-align: right"
        Me.Label13.Text = "Category 5:"
        Me.Label13.Top = 0.8290001!
        Me.Label13.Width = 1.0!
        Me.EnCategory1.CanGrow = False
        Me.EnCategory1.Height = 0.2!
        Me.EnCategory1.Left = 1.729!
        Me.EnCategory1.Name = "EnCategory1"
        Me.EnCategory1.Text = "TextBox1"
        Me.EnCategory1.Top = 0.629!
        Me.EnCategory1.Width = 2.25!
        Me.EnCategory2.CanGrow = False
        Me.EnCategory2.Height = 0.2!
        Me.EnCategory2.Left = 1.729!
        Me.EnCategory2.Name = "EnCategory2"
        Me.EnCategory2.Text = "TextBox1"
        Me.EnCategory2.Top = 0.8290001!
        Me.EnCategory2.Width = 2.25!
        Me.EnCategory4.CanGrow = False
        Me.EnCategory4.Height = 0.2!
        Me.EnCategory4.Left = 4.979!
        Me.EnCategory4.Name = "EnCategory4"
        Me.EnCategory4.Text = "TextBox1"
        Me.EnCategory4.Top = 0.629!
        Me.EnCategory4.Width = 2.25!
        Me.EnCategory5.CanGrow = False
        Me.EnCategory5.Height = 0.2!
        Me.EnCategory5.Left = 4.979!
        Me.EnCategory5.Name = "EnCategory5"
        Me.EnCategory5.Text = "TextBox1"
        Me.EnCategory5.Top = 0.8290001!
        Me.EnCategory5.Width = 2.25!
        Me.EnStart.Height = 0.2!
        Me.EnStart.Left = 3.187!
        Me.EnStart.Name = "EnStart"
        Me.EnStart.Text = "TextBox6"
        Me.EnStart.Top = 0.429!
        Me.EnStart.Width = 0.792!
        Me.EnEnd.Height = 0.2!
        Me.EnEnd.Left = 4.979!
        Me.EnEnd.Name = "EnEnd"
        Me.EnEnd.Text = "TextBox6"
        Me.EnEnd.Top = 0.429!
        Me.EnEnd.Width = 0.792!
        Me.EnGender.Height = 0.2!
        Me.EnGender.Left = 3.979!
        Me.EnGender.Name = "EnGender"
        Me.EnGender.Text = "TextBox1"
        Me.EnGender.Top = 0.229!
        Me.EnGender.Width = 1.104!
        Me.Label21.Height = 0.2!
        Me.Label21.HyperLink = Nothing
        Me.Label21.Left = 0.729!
        Me.Label21.Name = "Label21"
        Me.Label21.Style = "font-size: 9.75pt; font-weight: bold; text-align: right"
        Me.Label21.Text = "Category 3:"
        Me.Label21.Top = 1.029!
        Me.Label21.Width = 1.0!
        Me.EnCategory3.CanGrow = False
        Me.EnCategory3.Height = 0.2!
        Me.EnCategory3.Left = 1.729!
        Me.EnCategory3.Name = "EnCategory3"
        Me.EnCategory3.Text = "TextBox1"
        Me.EnCategory3.Top = 1.019!
        Me.EnCategory3.Width = 2.25!
        Me.Label22.Height = 0.2!
        Me.Label22.HyperLink = Nothing
        Me.Label22.Left = 3.979!
        Me.Label22.Name = "Label22"
        Me.Label22.Style = "font-size: 9.75pt; font-weight: bold; text-align: right"
        Me.Label22.Text = "Category 6:"
        Me.Label22.Top = 1.019!
        Me.Label22.Width = 1.0!
        Me.EnCategory6.CanGrow = False
        Me.EnCategory6.Height = 0.2!
        Me.EnCategory6.Left = 4.979!
        Me.EnCategory6.Name = "EnCategory6"
        Me.EnCategory6.Text = "TextBox1"
        Me.EnCategory6.Top = 1.019!
        Me.EnCategory6.Width = 2.25!
        Me.Label25.Height = 0.2!
        Me.Label25.HyperLink = Nothing
        Me.Label25.Left = 0.0!
        Me.Label25.Name = "Label25"
        Me.Label25.Style = ""
        Me.Label25.Text = "Shows the clients' test results relative to that of the group specified below."
        Me.Label25.Top = 0.0!
        Me.Label25.Width = 8.0!
        Me.Label26.Height = 0.2!
        Me.Label26.HyperLink = Nothing
        Me.Label26.Left = 2.979!
        Me.Label26.Name = "Label26"
        Me.Label26.Style = "font-size: 9.75pt; font-weight: bold; text-align: right"
        Me.Label26.Text = "Total Clients:"
        Me.Label26.Top = 1.229!
        Me.Label26.Width = 1.0!
        Me.EnTotalClients.Height = 0.2!
        Me.EnTotalClients.Left = 3.979!
        Me.EnTotalClients.Name = "EnTotalClients"
        Me.EnTotalClients.Text = "TextBox1"
        Me.EnTotalClients.Top = 1.229!
        Me.EnTotalClients.Width = 1.104!
        Me.GroupFooter1.Height = 0.0!
        Me.GroupFooter1.Name = "GroupFooter1"
        Me.MasterReport = False
        Me.PageSettings.PaperHeight = 11.0!
        Me.PageSettings.PaperWidth = 8.5!
        Me.PrintWidth = 8.0!
        Me.Sections.Add(Me.PageHeader1)
        Me.Sections.Add(Me.GroupHeader1)
        Me.Sections.Add(Me.Detail1)
        Me.Sections.Add(Me.GroupFooter1)
        Me.Sections.Add(Me.PageFooter1)
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: Arial; font-style: normal; text-decoration: none; font-weight: normal; font-size: 10pt; color: Black; ddo-char-set: 204", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 16pt; font-weight: bold", "Heading1", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: Times New Roman; font-size: 14pt; font-weight: bold; font-style: italic", "Heading2", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 13pt; font-weight: bold", "Heading3", "Normal"))
        CType(Me.ImLogo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LTitle, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EnPage, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EnDate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EnTestName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EnMedian, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label23, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EnAverage, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ChPerformance, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EnClient, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EnCount, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EnNoData, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EnProvidedBy, System.ComponentModel.ISupportInitialize).EndInit()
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

    Private Sub RPGroupClient_ReportStart(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ReportStart
        ' Margins are applied at report start, before any section is laid out.
        RptSettings.GetMargins(Me.Document.Printer.PrinterSettings, Me.PageSettings)
    End Sub

    Private Sub RPGroupClient_FetchData(ByVal sender As Object, ByVal eArgs As DataDynamics.ActiveReports.ActiveReport.FetchEventArgs) Handles Me.FetchData
        Dim SQL As String
        ' Nothing means this is the first fetch, so the query has not been opened yet.
        If DsTests Is Nothing Then 'We haven't issued the query yet
            ' Two Description columns are selected (Tests and ListCode), which is why
            ' Detail1_Format reads the test name by the qualified field name Tests.Description.
            SQL = "Select Tests.TestId, Tests.TestCode, Tests.Description, Value, Key, ClientTests.CreateDate, "
            SQL = SQL & "ClientTests.TestDirectionUp, Client.ClientId, Client.Name, ClientPTId, ListCode.Description, UnitId "
            SQL = SQL & "from Tests, ClientTests, Client, ListCode where ListCode.ListCode = 2 and ListCode.Code = Tests.UnitId "
            SQL = SQL & "and Client.ClientId = ClientTests.ClientId and Tests.TestId = ClientTests.TestId and "
            SQL = SQL & "Tests.TestCode = ClientTests.TestCode and ClientTests.CreateDate >= #"
            ' The slashes are escaped so the # date literal is always month/day/year, whatever the
            ' regional separator.
            SQL = SQL & Format(RptSettings.StartDate, "MM\/dd\/yyyy") & "# and ClientTests.CreateDate < #"
            ' One day is added so that tests taken during the end date, which carry a time after
            ' midnight, are still included.
            SQL = SQL & Format(DateAdd(DateInterval.Day, 1, RptSettings.EndDate), "MM\/dd\/yyyy") & "# and "
            ' The criteria text follows a trailing "and ", so it must be a complete condition, or
            ' the query text will not parse.
            SQL = SQL & RptSettings.GetGroupSQLCriteria
            ' GetArray and Detail1_Format depend on this order: rows grouped by test, then by
            ' client, with each client's rows in ascending date, so a client's last row is their
            ' latest result.
            SQL = SQL & " order by Tests.Description, Tests.TestId, Tests.TestCode, Client.Name, Client.ClientId, ClientTests.CreateDate "
            DsTests = New CADORecordset
            DsTests.Open(SQL, DB)
            ' EOF is reported False even when the query returns nothing, so one detail is still
            ' formatted and shows the no-data text.
            eArgs.EOF = False
        Else 'Already read last line, move forward 1 line
            ' The first fetch never moves the cursor, so the first row is used as is; later
            ' fetches advance one row from where Detail1_Format left it.
            If Not DsTests.EOF Then DsTests.MoveNext()
            ' Once the cursor passes the last row, the report ends.
            eArgs.EOF = DsTests.EOF
        End If
    End Sub

    Private Sub PageHeader1_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageHeader1.Format
        ' The page number and today's date are refreshed for every page.
        EnPage.Text = Me.PageNumber.ToString
        EnDate.Text = Format(Now, "short date")
        ImLogo.Image = RptSettings.GetLogoImage
        ' The designer's fixed title is replaced with the selected client's name.
        LTitle.Text = RptSettings.Client.Name & " Relative to Group"
    End Sub

    Private Sub GroupHeader1_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles GroupHeader1.Format
        ' Any gender value other than M or F is shown as All.
        EnGender.Text = IIf(RptSettings.Gender = "M", "Male", IIf(RptSettings.Gender = "F", "Female", "All"))
        ' The ages and categories describe the group filter and come from the settings, not from
        ' the query rows.
        EnStart.Text = RptSettings.StartAge.ToString
        EnEnd.Text = RptSettings.EndAge.ToString
        EnCategory1.Text = RptSettings.GetCategoryDescription(RptSettings.CategoryId1)
        EnCategory2.Text = RptSettings.GetCategoryDescription(RptSettings.CategoryId2)
        EnCategory3.Text = RptSettings.GetCategoryDescription(RptSettings.CategoryId3)
        EnCategory4.Text = RptSettings.GetCategoryDescription(RptSettings.CategoryId4)
        EnCategory5.Text = RptSettings.GetCategoryDescription(RptSettings.CategoryId5)
        EnCategory6.Text = RptSettings.GetCategoryDescription(RptSettings.CategoryId6)
        ' The total comes from the settings object, independent of the rows fetched here.
        EnTotalClients.Text = RptSettings.GetTotalClients
    End Sub

    ''' <summary>
    ''' Returns one value per client for the current test: each client's latest value. The cursor is
    ''' put back where it was, so the caller's position is unchanged.
    ''' </summary>
    Private Function GetArray() As ArrayList
        Dim A As New ArrayList
        Dim ClientId As Short
        Dim RecordPos As Long
        ' The saved row position is held as a Short, so it is restored through RowValue at the
        ' end.
        Dim TestPos As Short
        Dim TestId As Short
        Dim TestCode As String
        Dim Found As Boolean
        'We need to backup until we reach the first test
        TestId = DsTests.Fields("TestId").value
        TestCode = DsTests.Fields("TestCode").value
        TestPos = DsTests.RowValue
        RecordPos = 0
        ' Walk back until one row before the test's first row (or BOF), then step forward onto
        ' that first row.
        Do Until DsTests.BOF OrElse DsTests.Fields("TestId").value <> TestId OrElse DsTests.Fields("TestCode").value <> TestCode
            DsTests.MovePrevious()
        Loop
        ' Whether the loop stopped on the previous test's last row or at BOF, this step lands on
        ' the current test's first row.
        DsTests.MoveNext()

        ' Each pass of this loop handles one client, relying on rows being sorted by client within
        ' the test.
        Do Until DsTests.EOF OrElse DsTests.Fields("TestId").value <> TestId OrElse DsTests.Fields("TestCode").value <> TestCode
            ClientId = DsTests.Fields("ClientId").value
            'Move forward to the last record of the Client
            Found = False
            ' Stop after the last row of this client for this test.
            Do Until DsTests.EOF OrElse DsTests.Fields("TestId").value <> TestId Or DsTests.Fields("TestCode").value <> TestCode Or DsTests.Fields("ClientId").value <> ClientId
                Found = True
                DsTests.MoveNext()
            Loop
            ' Step back onto that last row, the client's latest result.
            If Found Then DsTests.MovePrevious()
            ' Example: client A has three rows dated in order with values 5, 6 and 7, and client B
            ' has one row with 9; A contributes 7, B contributes 9, giving the list {7, 9}.
            A.Add(DsTests.Fields("Value").value)
            ' Move on to the first row of the next client, or past the end of the test.
            DsTests.MoveNext()
        Loop
        ' Restore the saved position so Detail1_Format still reads the current test's fields.
        DsTests.RowValue = TestPos
        ' An empty list is not possible here, since the cursor sits on at least one row of the
        ' current test.
        Return A
    End Function

    ''' <summary>
    ''' Runs once per fetched row, and renders one whole test because the previous call skipped the
    ''' rest of that test's rows.
    ''' </summary>
    Private Sub Detail1_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles Detail1.Format
        'Display Values
        Dim S As String
        ' One recordset is reused for every lookup in this method, so each query closes it before
        ' the next Open.
        Dim CRSub As New CADORecordset
        Dim SubList As Short
        Dim Stat As CStat
        Dim Average As Double
        Dim Median As Double
        Dim TestId As Long
        Dim TestCode As String
        Dim TestUnits As String = ""
        Dim Pt1, Pt2, Pt3 As DataDynamics.ActiveReports.Chart.DataPoint
        Dim Series1, Series2, Series3 As DataDynamics.ActiveReports.Chart.Series
        'Load Graph
        'Get Set of Clients and test Values
        'Display Values

        If DsTests.EOF Then
            ' EOF here means the query returned no rows at all.
            EnTestName.Text = "NO DATA FOUND"
        Else
            ' Units come from list 2. When the unit entry has a sub-list, its Default entry is
            ' used, falling back to its Code 0 entry; if none is found the units stay empty.
            S = "Select Description, SubList from ListCode where ListCode = 2 and Code = " & DsTests.Fields("UnitId").value
            CRSub.Open(S, DB)
            If CRSub.EOF Then
                TestUnits = ""
            Else
                ' A SubList above zero points to another list whose entries give the unit
                ' description.
                If CRSub.Fields("SubList").value > 0 Then
                    SubList = CRSub.Fields("SubList").value
                    CRSub.Close()
                    S = "Select Description from ListCode where ListCode = " & SubList.ToString
                    S = S & " and Default = True "
                    CRSub.Open(S, DB)
                    If CRSub.EOF Then
                        CRSub.Close()
                        S = "Select Description from ListCode where ListCode = " & SubList.ToString _
                             & " and Code = 0 "
                        CRSub.Open(S, DB)
                        If Not CRSub.EOF Then TestUnits = CRSub.Fields("Description").value
                    Else
                        TestUnits = CRSub.Fields("Description").value
                    End If
                Else
                    TestUnits = CRSub.Fields("Description").value
                End If
            End If
            ' The test name is read before GetArray moves the cursor, although GetArray restores
            ' the position afterwards.
            EnTestName.Text = DsTests.Fields("Tests.Description").value
            ' Count, average and median are over one value per client, so Count is the number of
            ' clients in the group with this test.
            Stat = New CStat(GetArray())
            'Graph withe Average and Median
            Median = Math.Round(Stat.Median, 2)
            EnMedian.Text = Median.ToString() & " " & TestUnits
            Average = Math.Round(Stat.Average, 2)
            EnAverage.Text = Average.ToString() & " " & TestUnits
            ' Example: with the list {7, 9}, Count is 2, Average is 8 and Median is whatever CStat
            ' computes for those two values.
            EnCount.Text = Stat.Count.ToString()
            'Get Client's Value
            S = "Select Value from ClientTests where ClientId = " & RptSettings.Client.ClientId.ToString & " and "
            S = S & "TestId = " & DsTests.Fields("TestId").value.ToString & " and TestCode = '"
            ' Single quotes in TestCode are doubled so the value stays inside the SQL string
            ' literal.
            S += Replace(DsTests.Fields("TestCode").value & "", "'", "''") & "' order by CreateDate DESC "
            ' This closes the units lookup before the recordset is reused.
            CRSub.Close()
            CRSub.Open(S, DB)
            ' Client has no result for this test: show the message and draw no bars.
            If CRSub.EOF Then
                EnClient.Text = "-"
                EnNoData.Visible = True
                ' Series are cleared so bars from the previous test are not drawn under this
                ' test's no-data message.
                ChPerformance.Series.Clear()
            Else
                EnNoData.Visible = False
                ChPerformance.Visible = True
                'Create the Series for the Graph
                ChPerformance.ChartAreas.Item(0).Axes.Item(2).Title = TestUnits
                EnClient.Text = Math.Round(CRSub.Fields("Value").value, 2).ToString & " " & TestUnits
                ' The three designer series are replaced with freshly built ones on every detail,
                ' so their designer settings do not carry over.
                ChPerformance.Series.Clear()
                'Client 
                Series1 = New DataDynamics.ActiveReports.Chart.Series
                Series1.Type = DataDynamics.ActiveReports.Chart.ChartType.Bar3D
                ' The bar colours are green for the client, blue for the average and orange for
                ' the median, matching the legend text built below.
                Series1.Backdrop = New DataDynamics.ActiveReports.Chart.Graphics.Backdrop(System.Drawing.Color.Green)
                Pt1 = New DataDynamics.ActiveReports.Chart.DataPoint
                Pt1.YValues = New DataDynamics.ActiveReports.Chart.DoubleArray(New Double() {CRSub.Fields("Value").value})
                ' All three bars share X = 0, so client, average and median sit side by side in
                ' one category.
                Pt1.XValue = 0
                Series1.Points.Add(Pt1)
                Series1.LegendText = "Client Value (" & Math.Round(CRSub.Fields("Value").value, 2).ToString() & ") "
                'Average
                Series2 = New DataDynamics.ActiveReports.Chart.Series
                Series2.Type = DataDynamics.ActiveReports.Chart.ChartType.Bar3D
                Series2.Backdrop = New DataDynamics.ActiveReports.Chart.Graphics.Backdrop(System.Drawing.Color.Blue)
                Pt2 = New DataDynamics.ActiveReports.Chart.DataPoint
                ' The chart uses the rounded average and median, so bar heights match the printed
                ' numbers.
                Pt2.YValues = New DataDynamics.ActiveReports.Chart.DoubleArray(New Double() {Average})
                Pt2.XValue = 0
                Series2.Points.Add(Pt2)
                Series2.LegendText = "Group Average (" & Math.Round(Average, 2).ToString() & ") "
                'Median
                Series3 = New DataDynamics.ActiveReports.Chart.Series
                Series3.Type = DataDynamics.ActiveReports.Chart.ChartType.Bar3D
                Series3.Backdrop = New DataDynamics.ActiveReports.Chart.Graphics.Backdrop(System.Drawing.Color.Orange)
                Pt3 = New DataDynamics.ActiveReports.Chart.DataPoint
                Pt3.YValues = New DataDynamics.ActiveReports.Chart.DoubleArray(New Double() {Median})
                Pt3.XValue = 0
                Series3.Points.Add(Pt3)
                Series3.LegendText = "Group Median (" & Math.Round(Median, 2).ToString() & ") "
                'Plot the Chart
                ChPerformance.Series.Add(Series1)
                ChPerformance.Series.Add(Series2)
                ChPerformance.Series.Add(Series3)
            End If
            ' This closes the client-value query in both branches before the cursor is
            ' repositioned.
            CRSub.Close()
            ' Leave the cursor on the last row of this test, so the next FetchData MoveNext lands
            ' on the first row of the next test and each test prints once. If the loop reaches
            ' EOF, MovePrevious returns to the last row and the next fetch ends the report.
            TestId = DsTests.Fields("TestId").value
            TestCode = DsTests.Fields("TestCode").value
            ' The loop stops on the first row of the next test or at EOF.
            Do Until DsTests.EOF OrElse (TestId <> DsTests.Fields("TestId").value Or TestCode <> DsTests.Fields("TestCode").value)
                DsTests.MoveNext()
            Loop
            ' This steps back onto this test's last row, which the next FetchData advances past.
            DsTests.MovePrevious()
        End If
    End Sub

    Private Sub PageFooter1_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageFooter1.Format
        ' The facility line comes from a stored setting named Facility, and is empty when that
        ' setting is absent.
        LFacility.Text = GetReg("Facility", "")
        ' The provider name comes from the Security object's Practitioner value on each page.
        EnProvidedBy.Text = Security.Practitioner
    End Sub

End Class
