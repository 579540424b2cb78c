''' <summary>
''' Summary report for one meal plan. The caller must assign rptSettings before running it. When
''' rptSettings.Client is Nothing, the report prints the general plan, with no client fields and no
''' recommended amounts.
''' </summary>
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Public Class RPNutPlanSummary
    Inherits DataDynamics.ActiveReports.ActiveReport

    'Required by the ActiveReports Designer
    Private WithEvents PageHeader1 As DataDynamics.ActiveReports.PageHeader
    ''' <summary>
    ''' Detail1 holds the client block, the daily averages, the chart and the explanation, all
    ''' filled in Detail1_Format.
    ''' </summary>
    Private WithEvents Detail1 As DataDynamics.ActiveReports.Detail
    Private WithEvents PageFooter1 As DataDynamics.ActiveReports.PageFooter
    ''' <summary>
    ''' The picture is empty in the designer and gets its image from rptSettings.GetLogoImage on
    ''' every page header.
    ''' </summary>
    Private WithEvents ImLogo As DataDynamics.ActiveReports.Picture
    ''' <summary>
    ''' The designer's sample title is replaced on each page by the plan description, plus the
    ''' client name when there is one.
    ''' </summary>
    Private WithEvents LTitle As DataDynamics.ActiveReports.Label
    Private WithEvents Label2 As DataDynamics.ActiveReports.Label
    Private WithEvents Label3 As DataDynamics.ActiveReports.Label
    Private WithEvents EnDate As DataDynamics.ActiveReports.TextBox
    Private WithEvents EnPage As DataDynamics.ActiveReports.TextBox
    Private WithEvents LAge As DataDynamics.ActiveReports.Label
    Private WithEvents EnAge As DataDynamics.ActiveReports.TextBox
    Private WithEvents LWeight As DataDynamics.ActiveReports.Label
    Private WithEvents EnGender As DataDynamics.ActiveReports.TextBox
    Private WithEvents LGender As DataDynamics.ActiveReports.Label
    Private WithEvents EnWeight As DataDynamics.ActiveReports.TextBox
    Private WithEvents LDays As DataDynamics.ActiveReports.Label
    Private WithEvents LId As DataDynamics.ActiveReports.Label
    Private WithEvents LHeight As DataDynamics.ActiveReports.Label
    Private WithEvents EnHeight As DataDynamics.ActiveReports.TextBox
    Private WithEvents EnId As DataDynamics.ActiveReports.TextBox
    Private WithEvents EnDays As DataDynamics.ActiveReports.TextBox
    Private WithEvents LHistory As DataDynamics.ActiveReports.Label
    Private WithEvents EnHistoryDate As DataDynamics.ActiveReports.TextBox
    Private WithEvents Label1 As DataDynamics.ActiveReports.Label
    Private WithEvents Label4 As DataDynamics.ActiveReports.Label
    ''' <summary>
    ''' EnCalories, EnProtein, EnCarbs and EnFat form the averages block: calories in kCal and the
    ''' three macronutrient shares as percentages.
    ''' </summary>
    Private WithEvents EnCalories As DataDynamics.ActiveReports.TextBox
    Private WithEvents Label11 As DataDynamics.ActiveReports.Label
    Private WithEvents EnProtein As DataDynamics.ActiveReports.TextBox
    Private WithEvents Label12 As DataDynamics.ActiveReports.Label
    Private WithEvents EnCarbs As DataDynamics.ActiveReports.TextBox
    Private WithEvents Label13 As DataDynamics.ActiveReports.Label
    Private WithEvents EnFat As DataDynamics.ActiveReports.TextBox
    Private WithEvents Label14 As DataDynamics.ActiveReports.Label
    ''' <summary>
    ''' The boxes ending in 2 hold amounts in grams, not percentages, and sit in a second block with
    ''' saturated fat, cholesterol, fiber and sodium.
    ''' </summary>
    Private WithEvents EnCarbs2 As DataDynamics.ActiveReports.TextBox
    Private WithEvents Label15 As DataDynamics.ActiveReports.Label
    Private WithEvents EnProtein2 As DataDynamics.ActiveReports.TextBox
    Private WithEvents Label16 As DataDynamics.ActiveReports.Label
    Private WithEvents EnSatFat As DataDynamics.ActiveReports.TextBox
    Private WithEvents Label19 As DataDynamics.ActiveReports.Label
    Private WithEvents EnCholesterol As DataDynamics.ActiveReports.TextBox
    Private WithEvents Label20 As DataDynamics.ActiveReports.Label
    Private WithEvents EnFiber As DataDynamics.ActiveReports.TextBox
    Private WithEvents Label21 As DataDynamics.ActiveReports.Label
    Private WithEvents EnSodium As DataDynamics.ActiveReports.TextBox
    Private WithEvents Label22 As DataDynamics.ActiveReports.Label
    Private WithEvents EnFat2 As DataDynamics.ActiveReports.TextBox
    Private WithEvents Label23 As DataDynamics.ActiveReports.Label
    Private WithEvents Label24 As DataDynamics.ActiveReports.Label
    ''' <summary>
    ''' Everything the designer puts in this chart is sample content, and Detail1_Format replaces
    ''' it: the title text and font, the footer, the backdrop and the series.
    ''' </summary>
    Private WithEvents Chart As DataDynamics.ActiveReports.ChartControl
    Private WithEvents EnExplanation As DataDynamics.ActiveReports.TextBox
    Private WithEvents Label5 As DataDynamics.ActiveReports.Label
    Private WithEvents EnProvidedBy As DataDynamics.ActiveReports.TextBox
    Private WithEvents Label6 As DataDynamics.ActiveReports.Label
    Private WithEvents Label10 As DataDynamics.ActiveReports.Label
    Private WithEvents LFacility As DataDynamics.ActiveReports.Label

    ''' <summary>
    ''' Besides giving the client, plan id, plan code and margins, this object carries the running
    ''' page counter, which the header handler changes in place.
    ''' </summary>
    Public rptSettings As CReport
    ''' <summary>
    ''' Supplies the description, day count, start date, averaged nutrient totals and explanation
    ''' that the handlers print.
    ''' </summary>
    Dim Plan As CPlan
    ''' <summary>
    ''' Created only in Detail1_Format when there is a client, so any use of Nuts must sit behind
    ''' the same client check.
    ''' </summary>
    Dim Nuts As CNuts

    ''' <summary>
    ''' Frees nothing of its own; all disposal is left to the ActiveReport base class.
    ''' </summary>
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
        End If
        MyBase.Dispose(disposing)
    End Sub

    'NOTE: The following procedure is required by the ActiveReports Designer
    'It can be modified using the ActiveReports Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(RPNutPlanSummary))
        Dim chartarea1 As DataDynamics.ActiveReports.Chart.ChartArea = New DataDynamics.ActiveReports.Chart.ChartArea()
        Dim axisbase1 As DataDynamics.ActiveReports.Chart.AxisBase = New DataDynamics.ActiveReports.Chart.Axis()
        Dim axisbase2 As DataDynamics.ActiveReports.Chart.AxisBase = New DataDynamics.ActiveReports.Chart.Axis()
        Dim axisbase3 As DataDynamics.ActiveReports.Chart.AxisBase = New DataDynamics.ActiveReports.Chart.Axis()
        Dim axisbase4 As DataDynamics.ActiveReports.Chart.AxisBase = New DataDynamics.ActiveReports.Chart.Axis()
        Dim axisbase5 As DataDynamics.ActiveReports.Chart.AxisBase = New DataDynamics.ActiveReports.Chart.Axis()
        Dim legend1 As DataDynamics.ActiveReports.Chart.Legend = New DataDynamics.ActiveReports.Chart.Legend()
        Dim title1 As DataDynamics.ActiveReports.Chart.Title = New DataDynamics.ActiveReports.Chart.Title()
        Dim title2 As DataDynamics.ActiveReports.Chart.Title = New DataDynamics.ActiveReports.Chart.Title()
        Dim Series1 As DataDynamics.ActiveReports.Chart.Series = New DataDynamics.ActiveReports.Chart.Series()
        Dim AnnotationTextBar1 As DataDynamics.ActiveReports.Chart.Annotations.AnnotationTextBar = New DataDynamics.ActiveReports.Chart.Annotations.AnnotationTextBar()
        Dim title3 As DataDynamics.ActiveReports.Chart.Title = New DataDynamics.ActiveReports.Chart.Title()
        Dim title4 As DataDynamics.ActiveReports.Chart.Title = New DataDynamics.ActiveReports.Chart.Title()
        Me.PageHeader1 = New DataDynamics.ActiveReports.PageHeader()
        Me.ImLogo = New DataDynamics.ActiveReports.Picture()
        Me.LTitle = New DataDynamics.ActiveReports.Label()
        Me.Label2 = New DataDynamics.ActiveReports.Label()
        Me.Label3 = New DataDynamics.ActiveReports.Label()
        Me.EnDate = New DataDynamics.ActiveReports.TextBox()
        Me.EnPage = New DataDynamics.ActiveReports.TextBox()
        Me.Detail1 = New DataDynamics.ActiveReports.Detail()
        Me.LAge = New DataDynamics.ActiveReports.Label()
        Me.EnAge = New DataDynamics.ActiveReports.TextBox()
        Me.LWeight = New DataDynamics.ActiveReports.Label()
        Me.EnGender = New DataDynamics.ActiveReports.TextBox()
        Me.LGender = New DataDynamics.ActiveReports.Label()
        Me.EnWeight = New DataDynamics.ActiveReports.TextBox()
        Me.LDays = New DataDynamics.ActiveReports.Label()
        Me.LId = New DataDynamics.ActiveReports.Label()
        Me.LHeight = New DataDynamics.ActiveReports.Label()
        Me.EnHeight = New DataDynamics.ActiveReports.TextBox()
        Me.EnId = New DataDynamics.ActiveReports.TextBox()
        Me.EnDays = New DataDynamics.ActiveReports.TextBox()
        Me.LHistory = New DataDynamics.ActiveReports.Label()
        Me.EnHistoryDate = New DataDynamics.ActiveReports.TextBox()
        Me.Label1 = New DataDynamics.ActiveReports.Label()
        Me.Label4 = New DataDynamics.ActiveReports.Label()
        Me.EnCalories = New DataDynamics.ActiveReports.TextBox()
        Me.Label11 = New DataDynamics.ActiveReports.Label()
        Me.EnProtein = New DataDynamics.ActiveReports.TextBox()
        Me.Label12 = New DataDynamics.ActiveReports.Label()
        Me.EnCarbs = New DataDynamics.ActiveReports.TextBox()
        Me.Label13 = New DataDynamics.ActiveReports.Label()
        Me.EnFat = New DataDynamics.ActiveReports.TextBox()
        Me.Label14 = New DataDynamics.ActiveReports.Label()
        Me.EnCarbs2 = New DataDynamics.ActiveReports.TextBox()
        Me.Label15 = New DataDynamics.ActiveReports.Label()
        Me.EnProtein2 = New DataDynamics.ActiveReports.TextBox()
        Me.Label16 = New DataDynamics.ActiveReports.Label()
        Me.EnSatFat = New DataDynamics.ActiveReports.TextBox()
        Me.Label19 = New DataDynamics.ActiveReports.Label()
        Me.EnCholesterol = New DataDynamics.ActiveReports.TextBox()
        Me.Label20 = New DataDynamics.ActiveReports.Label()
        Me.EnFiber = New DataDynamics.ActiveReports.TextBox()
        Me.Label21 = New DataDynamics.ActiveReports.Label()
        Me.EnSodium = New DataDynamics.ActiveReports.TextBox()
        Me.Label22 = New DataDynamics.ActiveReports.Label()
        Me.EnFat2 = New DataDynamics.ActiveReports.TextBox()
        Me.Label23 = New DataDynamics.ActiveReports.Label()
        Me.Label24 = New DataDynamics.ActiveReports.Label()
        Me.Chart = New DataDynamics.ActiveReports.ChartControl()
        Me.EnExplanation = New DataDynamics.ActiveReports.TextBox()
        Me.PageFooter1 = New DataDynamics.ActiveReports.PageFooter()
        Me.Label5 = New DataDynamics.ActiveReports.Label()
        Me.EnProvidedBy = New DataDynamics.ActiveReports.TextBox()
        Me.Label6 = New DataDynamics.ActiveReports.Label()
        Me.Label10 = New DataDynamics.ActiveReports.Label()
        Me.LFacility = New DataDynamics.ActiveReports.Label()
        CType(Me.ImLogo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LTitle, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EnDate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EnPage, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LAge, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EnAge, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LWeight, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EnGender, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LGender, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EnWeight, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LDays, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LId, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LHeight, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EnHeight, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EnId, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EnDays, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LHistory, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EnHistoryDate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EnCalories, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EnProtein, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EnCarbs, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EnFat, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EnCarbs2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EnProtein2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EnSatFat, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EnCholesterol, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EnFiber, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EnSodium, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label22, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EnFat2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label23, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label24, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Chart, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EnExplanation, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EnProvidedBy, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LFacility, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'PageHeader1
        '
        Me.PageHeader1.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.ImLogo, Me.LTitle, Me.Label2, Me.Label3, Me.EnDate, Me.EnPage})
        Me.PageHeader1.Height = 0.7916667!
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
        'LTitle
        '
        Me.LTitle.Height = 0.729!
        Me.LTitle.HyperLink = Nothing
        Me.LTitle.Left = 1.989!
        Me.LTitle.Name = "LTitle"
        Me.LTitle.Style = "font-size: 15.75pt; font-weight: bold; text-align: center; text-justify: auto"
        Me.LTitle.Text = "Meal Plan For Sample Client"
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
        Me.Detail1.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.LAge, Me.EnAge, Me.LWeight, Me.EnGender, Me.LGender, Me.EnWeight, Me.LDays, Me.LId, Me.LHeight, Me.EnHeight, Me.EnId, Me.EnDays, Me.LHistory, Me.EnHistoryDate, Me.Label1, Me.Label4, Me.EnCalories, Me.Label11, Me.EnProtein, Me.Label12, Me.EnCarbs, Me.Label13, Me.EnFat, Me.Label14, Me.EnCarbs2, Me.Label15, Me.EnProtein2, Me.Label16, Me.EnSatFat, Me.Label19, Me.EnCholesterol, Me.Label20, Me.EnFiber, Me.Label21, Me.EnSodium, Me.Label22, Me.EnFat2, Me.Label23, Me.Label24, Me.Chart, Me.EnExplanation})
        Me.Detail1.Height = 7.44775!
        Me.Detail1.Name = "Detail1"
        '
        'LAge
        '
        Me.LAge.Height = 0.2!
        Me.LAge.HyperLink = Nothing
        Me.LAge.Left = 1.817999!
        Me.LAge.Name = "LAge"
        Me.LAge.Style = "font-size: 9.75pt; font-weight: bold; text-align: right"
        Me.LAge.Text = "Client Age:"
        Me.LAge.Top = 0.0!
        Me.LAge.Width = 1.0!
        '
        'EnAge
        '
        Me.EnAge.Height = 0.2!
        Me.EnAge.Left = 2.817999!
        Me.EnAge.Name = "EnAge"
        Me.EnAge.Text = Nothing
        Me.EnAge.Top = 0.0!
        Me.EnAge.Width = 0.959!
        '
        'LWeight
        '
        Me.LWeight.Height = 0.2!
        Me.LWeight.HyperLink = Nothing
        Me.LWeight.Left = 1.817999!
        Me.LWeight.Name = "LWeight"
        Me.LWeight.Style = "font-size: 9.75pt; font-weight: bold; text-align: right"
        Me.LWeight.Text = "Client Weight:"
        Me.LWeight.Top = 0.4!
        Me.LWeight.Width = 1.0!
        '
        'EnGender
        '
        Me.EnGender.Height = 0.2!
        Me.EnGender.Left = 2.817999!
        Me.EnGender.Name = "EnGender"
        Me.EnGender.Text = Nothing
        Me.EnGender.Top = 0.2!
        Me.EnGender.Width = 0.959!
        '
        'LGender
        '
        Me.LGender.Height = 0.2!
        Me.LGender.HyperLink = Nothing
        Me.LGender.Left = 1.817999!
        Me.LGender.Name = "LGender"
        Me.LGender.Style = "font-size: 9.75pt; font-weight: bold; text-align: right"
        Me.LGender.Text = "Client Gender:"
        Me.LGender.Top = 0.2!
        Me.LGender.Width = 1.0!
        '
        'EnWeight
        '
        Me.EnWeight.Height = 0.2!
        Me.EnWeight.Left = 2.817999!
        Me.EnWeight.Name = "EnWeight"
        Me.EnWeight.Text = Nothing
        Me.EnWeight.Top = 0.4!
        Me.EnWeight.Width = 0.959!
        '
        'LDays
        '
        Me.LDays.Height = 0.2!
        Me.LDays.HyperLink = Nothing
        Me.LDays.Left = 4.214001!
        Me.LDays.Name = "LDays"
        Me.LDays.Style = "font-size: 9.75pt; font-weight: bold; text-align: right"
        Me.LDays.Text = "Days in Plan:"
        Me.LDays.Top = 0.0!
        Me.LDays.Width = 1.0!
        '
        'LId
        '
        Me.LId.Height = 0.2!
        Me.LId.HyperLink = Nothing
        Me.LId.Left = 4.214001!
        Me.LId.Name = "LId"
        Me.LId.Style = "font-size: 9.75pt; font-weight: bold; text-align: right"
        Me.LId.Text = "Client Id:"
        Me.LId.Top = 0.2!
        Me.LId.Width = 1.0!
        '
        'LHeight
        '
        Me.LHeight.Height = 0.2!
        Me.LHeight.HyperLink = Nothing
        Me.LHeight.Left = 3.776999!
        Me.LHeight.Name = "LHeight"
        Me.LHeight.Style = "font-size: 9.75pt; font-weight: bold; text-align: right"
        Me.LHeight.Text = "Client Height:"
        Me.LHeight.Top = 0.4!
        Me.LHeight.Width = 1.437!
        '
        'EnHeight
        '
        Me.EnHeight.Height = 0.2!
        Me.EnHeight.Left = 5.223001!
        Me.EnHeight.Name = "EnHeight"
        Me.EnHeight.Text = Nothing
        Me.EnHeight.Top = 0.4!
        Me.EnHeight.Width = 1.666999!
        '
        'EnId
        '
        Me.EnId.Height = 0.2!
        Me.EnId.Left = 5.223001!
        Me.EnId.Name = "EnId"
        Me.EnId.Text = Nothing
        Me.EnId.Top = 0.2!
        Me.EnId.Width = 0.959!
        '
        'EnDays
        '
        Me.EnDays.Height = 0.2!
        Me.EnDays.Left = 5.223001!
        Me.EnDays.Name = "EnDays"
        Me.EnDays.Text = Nothing
        Me.EnDays.Top = 0.0!
        Me.EnDays.Width = 0.959!
        '
        'LHistory
        '
        Me.LHistory.Height = 0.2!
        Me.LHistory.HyperLink = Nothing
        Me.LHistory.Left = 2.88!
        Me.LHistory.Name = "LHistory"
        Me.LHistory.Style = "font-size: 9.75pt; font-weight: bold; text-align: right"
        Me.LHistory.Text = "History Start Date:"
        Me.LHistory.Top = 0.6!
        Me.LHistory.Width = 1.281!
        '
        'EnHistoryDate
        '
        Me.EnHistoryDate.Height = 0.2!
        Me.EnHistoryDate.Left = 4.161!
        Me.EnHistoryDate.Name = "EnHistoryDate"
        Me.EnHistoryDate.Text = Nothing
        Me.EnHistoryDate.Top = 0.6!
        Me.EnHistoryDate.Width = 0.959!
        '
        'Label1
        '
        Me.Label1.Height = 0.2!
        Me.Label1.HyperLink = Nothing
        Me.Label1.Left = 3.1145!
        Me.Label1.Name = "Label1"
        Me.Label1.Style = "font-size: 12pt; font-weight: bold; text-align: center"
        Me.Label1.Text = "Daily Plan Averages"
        Me.Label1.Top = 0.937!
        Me.Label1.Width = 1.771!
        '
        'Label4
        '
        Me.Label4.Height = 0.2!
        Me.Label4.HyperLink = Nothing
        Me.Label4.Left = 2.8175!
        Me.Label4.Name = "Label4"
        Me.Label4.Style = "font-size: 9.75pt; font-weight: bold; text-align: right"
        Me.Label4.Text = "Calories:"
        Me.Label4.Top = 1.312!
        Me.Label4.Width = 1.135!
        '
        'EnCalories
        '
        Me.EnCalories.Height = 0.2!
        Me.EnCalories.Left = 3.9525!
        Me.EnCalories.Name = "EnCalories"
        Me.EnCalories.Style = "font-size: 9.75pt; font-weight: bold"
        Me.EnCalories.Text = Nothing
        Me.EnCalories.Top = 1.312!
        Me.EnCalories.Width = 1.23!
        '
        'Label11
        '
        Me.Label11.Height = 0.2000001!
        Me.Label11.HyperLink = Nothing
        Me.Label11.Left = 2.817!
        Me.Label11.Name = "Label11"
        Me.Label11.Style = "font-size: 9.75pt; font-weight: bold; text-align: right"
        Me.Label11.Text = "Protein:"
        Me.Label11.Top = 1.512!
        Me.Label11.Width = 1.135!
        '
        'EnProtein
        '
        Me.EnProtein.Height = 0.2!
        Me.EnProtein.Left = 3.952!
        Me.EnProtein.Name = "EnProtein"
        Me.EnProtein.Style = "font-size: 9.75pt; font-weight: normal"
        Me.EnProtein.Text = Nothing
        Me.EnProtein.Top = 1.512!
        Me.EnProtein.Width = 1.23!
        '
        'Label12
        '
        Me.Label12.Height = 0.2000001!
        Me.Label12.HyperLink = Nothing
        Me.Label12.Left = 2.817!
        Me.Label12.Name = "Label12"
        Me.Label12.Style = "font-size: 9.75pt; font-weight: bold; text-align: right"
        Me.Label12.Text = "Carbohydrates:"
        Me.Label12.Top = 1.712!
        Me.Label12.Width = 1.135!
        '
        'EnCarbs
        '
        Me.EnCarbs.Height = 0.2!
        Me.EnCarbs.Left = 3.952!
        Me.EnCarbs.Name = "EnCarbs"
        Me.EnCarbs.Text = Nothing
        Me.EnCarbs.Top = 1.712!
        Me.EnCarbs.Width = 1.23!
        '
        'Label13
        '
        Me.Label13.Height = 0.2000001!
        Me.Label13.HyperLink = Nothing
        Me.Label13.Left = 2.816!
        Me.Label13.Name = "Label13"
        Me.Label13.Style = "font-size: 9.75pt; font-weight: bold; text-align: right"
        Me.Label13.Text = "Fat:"
        Me.Label13.Top = 1.912!
        Me.Label13.Width = 1.135!
        '
        'EnFat
        '
        Me.EnFat.Height = 0.2!
        Me.EnFat.Left = 3.951!
        Me.EnFat.Name = "EnFat"
        Me.EnFat.Text = Nothing
        Me.EnFat.Top = 1.912!
        Me.EnFat.Width = 1.23!
        '
        'Label14
        '
        Me.Label14.Height = 0.2000001!
        Me.Label14.HyperLink = Nothing
        Me.Label14.Left = 2.817!
        Me.Label14.Name = "Label14"
        Me.Label14.Style = "font-size: 9.75pt; font-weight: bold; text-align: right"
        Me.Label14.Text = "Carbohydrates:"
        Me.Label14.Top = 2.393!
        Me.Label14.Width = 1.135!
        '
        'EnCarbs2
        '
        Me.EnCarbs2.Height = 0.2!
        Me.EnCarbs2.Left = 3.952!
        Me.EnCarbs2.Name = "EnCarbs2"
        Me.EnCarbs2.Text = Nothing
        Me.EnCarbs2.Top = 2.393!
        Me.EnCarbs2.Width = 1.23!
        '
        'Label15
        '
        Me.Label15.Height = 0.2000001!
        Me.Label15.HyperLink = Nothing
        Me.Label15.Left = 2.816!
        Me.Label15.Name = "Label15"
        Me.Label15.Style = "font-size: 9.75pt; font-weight: bold; text-align: right"
        Me.Label15.Text = "Protein:"
        Me.Label15.Top = 2.593!
        Me.Label15.Width = 1.135!
        '
        'EnProtein2
        '
        Me.EnProtein2.Height = 0.2!
        Me.EnProtein2.Left = 3.951!
        Me.EnProtein2.Name = "EnProtein2"
        Me.EnProtein2.Text = Nothing
        Me.EnProtein2.Top = 2.593!
        Me.EnProtein2.Width = 1.23!
        '
        'Label16
        '
        Me.Label16.Height = 0.2000001!
        Me.Label16.HyperLink = Nothing
        Me.Label16.Left = 2.816!
        Me.Label16.Name = "Label16"
        Me.Label16.Style = "font-size: 9.75pt; font-weight: bold; text-align: right"
        Me.Label16.Text = "Saturated Fat:"
        Me.Label16.Top = 2.793!
        Me.Label16.Width = 1.135!
        '
        'EnSatFat
        '
        Me.EnSatFat.Height = 0.2!
        Me.EnSatFat.Left = 3.951!
        Me.EnSatFat.Name = "EnSatFat"
        Me.EnSatFat.Text = Nothing
        Me.EnSatFat.Top = 2.793!
        Me.EnSatFat.Width = 1.23!
        '
        'Label19
        '
        Me.Label19.Height = 0.2000001!
        Me.Label19.HyperLink = Nothing
        Me.Label19.Left = 2.816!
        Me.Label19.Name = "Label19"
        Me.Label19.Style = "font-size: 9.75pt; font-weight: bold; text-align: right"
        Me.Label19.Text = "Cholesterol:"
        Me.Label19.Top = 2.993!
        Me.Label19.Width = 1.135!
        '
        'EnCholesterol
        '
        Me.EnCholesterol.Height = 0.2!
        Me.EnCholesterol.Left = 3.951!
        Me.EnCholesterol.Name = "EnCholesterol"
        Me.EnCholesterol.Text = Nothing
        Me.EnCholesterol.Top = 2.993!
        Me.EnCholesterol.Width = 1.23!
        '
        'Label20
        '
        Me.Label20.Height = 0.2000001!
        Me.Label20.HyperLink = Nothing
        Me.Label20.Left = 2.816!
        Me.Label20.Name = "Label20"
        Me.Label20.Style = "font-size: 9.75pt; font-weight: bold; text-align: right"
        Me.Label20.Text = "Fiber:"
        Me.Label20.Top = 3.193!
        Me.Label20.Width = 1.135!
        '
        'EnFiber
        '
        Me.EnFiber.Height = 0.2!
        Me.EnFiber.Left = 3.951!
        Me.EnFiber.Name = "EnFiber"
        Me.EnFiber.Text = Nothing
        Me.EnFiber.Top = 3.193!
        Me.EnFiber.Width = 1.23!
        '
        'Label21
        '
        Me.Label21.Height = 0.2000001!
        Me.Label21.HyperLink = Nothing
        Me.Label21.Left = 2.816!
        Me.Label21.Name = "Label21"
        Me.Label21.Style = "font-size: 9.75pt; font-weight: bold; text-align: right"
        Me.Label21.Text = "Sodium:"
        Me.Label21.Top = 3.393!
        Me.Label21.Width = 1.135!
        '
        'EnSodium
        '
        Me.EnSodium.Height = 0.2!
        Me.EnSodium.Left = 3.951!
        Me.EnSodium.Name = "EnSodium"
        Me.EnSodium.Text = Nothing
        Me.EnSodium.Top = 3.393!
        Me.EnSodium.Width = 1.23!
        '
        'Label22
        '
        Me.Label22.Height = 0.2000001!
        Me.Label22.HyperLink = Nothing
        Me.Label22.Left = 2.816!
        Me.Label22.Name = "Label22"
        Me.Label22.Style = "font-size: 9.75pt; font-weight: bold; text-align: right"
        Me.Label22.Text = "Fat:"
        Me.Label22.Top = 2.193!
        Me.Label22.Width = 1.135!
        '
        'EnFat2
        '
        Me.EnFat2.Height = 0.2!
        Me.EnFat2.Left = 3.951!
        Me.EnFat2.Name = "EnFat2"
        Me.EnFat2.Text = Nothing
        Me.EnFat2.Top = 2.193!
        Me.EnFat2.Width = 1.23!
        '
        'Label23
        '
        Me.Label23.Height = 0.169!
        Me.Label23.HyperLink = Nothing
        Me.Label23.Left = 2.816!
        Me.Label23.Name = "Label23"
        Me.Label23.Style = "font-size: 8.25pt"
        Me.Label23.Text = "*-Number in () is recommended daily amount"
        Me.Label23.Top = 3.897!
        Me.Label23.Width = 4.813!
        '
        'Label24
        '
        Me.Label24.Height = 0.169!
        Me.Label24.HyperLink = Nothing
        Me.Label24.Left = 2.816!
        Me.Label24.Name = "Label24"
        Me.Label24.Style = "font-size: 8.25pt"
        Me.Label24.Text = "First Number is daily amount"
        Me.Label24.Top = 3.728!
        Me.Label24.Width = 4.813!
        '
        'Chart
        '
        Me.Chart.AutoRefresh = True
        Me.Chart.Backdrop = New DataDynamics.ActiveReports.Chart.BackdropItem(DataDynamics.ActiveReports.Chart.Graphics.GradientType.Horizontal, System.Drawing.Color.White, System.Drawing.Color.SteelBlue)
        chartarea1.AntiAliasMode = DataDynamics.ActiveReports.Chart.Graphics.AntiAliasMode.All
        axisbase1.AxisType = DataDynamics.ActiveReports.Chart.AxisType.Normal
        axisbase1.LabelFont = New DataDynamics.ActiveReports.Chart.FontInfo(System.Drawing.Color.Black, New System.Drawing.Font("Microsoft Sans Serif", 8.0!))
        axisbase1.MajorTick = New DataDynamics.ActiveReports.Chart.Tick(New DataDynamics.ActiveReports.Chart.Graphics.Line(System.Drawing.Color.Transparent, 0, DataDynamics.ActiveReports.Chart.Graphics.LineStyle.None), New DataDynamics.ActiveReports.Chart.Graphics.Line(System.Drawing.Color.Transparent, 0, DataDynamics.ActiveReports.Chart.Graphics.LineStyle.None), 1.0R, 0.0!, False)
        axisbase1.MinorTick = New DataDynamics.ActiveReports.Chart.Tick(New DataDynamics.ActiveReports.Chart.Graphics.Line(System.Drawing.Color.Transparent, 0, DataDynamics.ActiveReports.Chart.Graphics.LineStyle.None), New DataDynamics.ActiveReports.Chart.Graphics.Line(System.Drawing.Color.Transparent, 0, DataDynamics.ActiveReports.Chart.Graphics.LineStyle.None), 0.0R, 0.0!, False)
        axisbase1.SmartLabels = False
        axisbase1.Title = "Axis X"
        axisbase1.TitleFont = New DataDynamics.ActiveReports.Chart.FontInfo(System.Drawing.Color.Black, New System.Drawing.Font("Microsoft Sans Serif", 8.0!))
        axisbase2.LabelFont = New DataDynamics.ActiveReports.Chart.FontInfo(System.Drawing.Color.Black, New System.Drawing.Font("Microsoft Sans Serif", 8.0!))
        axisbase2.LabelsGap = 0
        axisbase2.LabelsVisible = False
        axisbase2.Line = New DataDynamics.ActiveReports.Chart.Graphics.Line(System.Drawing.Color.Transparent, 0, DataDynamics.ActiveReports.Chart.Graphics.LineStyle.None)
        axisbase2.MajorTick = New DataDynamics.ActiveReports.Chart.Tick(New DataDynamics.ActiveReports.Chart.Graphics.Line(System.Drawing.Color.Transparent, 0, DataDynamics.ActiveReports.Chart.Graphics.LineStyle.None), New DataDynamics.ActiveReports.Chart.Graphics.Line(System.Drawing.Color.Transparent, 0, DataDynamics.ActiveReports.Chart.Graphics.LineStyle.None), 0.0R, 0.0!, False)
        axisbase2.MinorTick = New DataDynamics.ActiveReports.Chart.Tick(New DataDynamics.ActiveReports.Chart.Graphics.Line(System.Drawing.Color.Transparent, 0, DataDynamics.ActiveReports.Chart.Graphics.LineStyle.None), New DataDynamics.ActiveReports.Chart.Graphics.Line(System.Drawing.Color.Transparent, 0, DataDynamics.ActiveReports.Chart.Graphics.LineStyle.None), 0.0R, 0.0!, False)
        axisbase2.Position = 0.0R
        axisbase2.TickOffset = 0.0R
        axisbase2.TitleFont = New DataDynamics.ActiveReports.Chart.FontInfo(System.Drawing.Color.Black, New System.Drawing.Font("Microsoft Sans Serif", 8.0!))
        axisbase2.Visible = False
        axisbase3.AxisType = DataDynamics.ActiveReports.Chart.AxisType.Normal
        axisbase3.LabelFont = New DataDynamics.ActiveReports.Chart.FontInfo(System.Drawing.Color.Black, New System.Drawing.Font("Microsoft Sans Serif", 8.0!))
        axisbase3.LabelsVisible = False
        axisbase3.MajorTick = New DataDynamics.ActiveReports.Chart.Tick(New DataDynamics.ActiveReports.Chart.Graphics.Line(System.Drawing.Color.Transparent, 0, DataDynamics.ActiveReports.Chart.Graphics.LineStyle.None), New DataDynamics.ActiveReports.Chart.Graphics.Line(System.Drawing.Color.Transparent, 0, DataDynamics.ActiveReports.Chart.Graphics.LineStyle.None), 0.0R, 0.0!, False)
        axisbase3.MinorTick = New DataDynamics.ActiveReports.Chart.Tick(New DataDynamics.ActiveReports.Chart.Graphics.Line(System.Drawing.Color.Transparent, 0, DataDynamics.ActiveReports.Chart.Graphics.LineStyle.None), New DataDynamics.ActiveReports.Chart.Graphics.Line(System.Drawing.Color.Transparent, 0, DataDynamics.ActiveReports.Chart.Graphics.LineStyle.None), 0.0R, 0.0!, False)
        axisbase3.Position = 0.0R
        axisbase3.Title = "Axis Y"
        axisbase3.TitleFont = New DataDynamics.ActiveReports.Chart.FontInfo(System.Drawing.Color.Black, New System.Drawing.Font("Microsoft Sans Serif", 8.0!), -90.0!)
        axisbase4.LabelFont = New DataDynamics.ActiveReports.Chart.FontInfo(System.Drawing.Color.Black, New System.Drawing.Font("Microsoft Sans Serif", 8.0!))
        axisbase4.LabelsVisible = False
        axisbase4.Line = New DataDynamics.ActiveReports.Chart.Graphics.Line(System.Drawing.Color.Transparent, 0, DataDynamics.ActiveReports.Chart.Graphics.LineStyle.None)
        axisbase4.MajorTick = New DataDynamics.ActiveReports.Chart.Tick(New DataDynamics.ActiveReports.Chart.Graphics.Line(System.Drawing.Color.Transparent, 0, DataDynamics.ActiveReports.Chart.Graphics.LineStyle.None), New DataDynamics.ActiveReports.Chart.Graphics.Line(System.Drawing.Color.Transparent, 0, DataDynamics.ActiveReports.Chart.Graphics.LineStyle.None), 0.0R, 0.0!, False)
        axisbase4.MinorTick = New DataDynamics.ActiveReports.Chart.Tick(New DataDynamics.ActiveReports.Chart.Graphics.Line(System.Drawing.Color.Transparent, 0, DataDynamics.ActiveReports.Chart.Graphics.LineStyle.None), New DataDynamics.ActiveReports.Chart.Graphics.Line(System.Drawing.Color.Transparent, 0, DataDynamics.ActiveReports.Chart.Graphics.LineStyle.None), 0.0R, 0.0!, False)
        axisbase4.TitleFont = New DataDynamics.ActiveReports.Chart.FontInfo(System.Drawing.Color.Black, New System.Drawing.Font("Microsoft Sans Serif", 8.0!))
        axisbase4.Visible = False
        axisbase5.LabelFont = New DataDynamics.ActiveReports.Chart.FontInfo(System.Drawing.Color.Black, New System.Drawing.Font("Microsoft Sans Serif", 8.0!))
        axisbase5.LabelsGap = 0
        axisbase5.LabelsVisible = False
        axisbase5.Line = New DataDynamics.ActiveReports.Chart.Graphics.Line(System.Drawing.Color.Transparent, 0, DataDynamics.ActiveReports.Chart.Graphics.LineStyle.None)
        axisbase5.MajorTick = New DataDynamics.ActiveReports.Chart.Tick(New DataDynamics.ActiveReports.Chart.Graphics.Line(System.Drawing.Color.Transparent, 0, DataDynamics.ActiveReports.Chart.Graphics.LineStyle.None), New DataDynamics.ActiveReports.Chart.Graphics.Line(System.Drawing.Color.Transparent, 0, DataDynamics.ActiveReports.Chart.Graphics.LineStyle.None), 0.0R, 0.0!, False)
        axisbase5.MinorTick = New DataDynamics.ActiveReports.Chart.Tick(New DataDynamics.ActiveReports.Chart.Graphics.Line(System.Drawing.Color.Transparent, 0, DataDynamics.ActiveReports.Chart.Graphics.LineStyle.None), New DataDynamics.ActiveReports.Chart.Graphics.Line(System.Drawing.Color.Transparent, 0, DataDynamics.ActiveReports.Chart.Graphics.LineStyle.None), 0.0R, 0.0!, False)
        axisbase5.Position = 0.0R
        axisbase5.TickOffset = 0.0R
        axisbase5.TitleFont = New DataDynamics.ActiveReports.Chart.FontInfo(System.Drawing.Color.Black, New System.Drawing.Font("Microsoft Sans Serif", 8.0!))
        axisbase5.Visible = False
        chartarea1.Axes.AddRange(New DataDynamics.ActiveReports.Chart.AxisBase() {axisbase1, axisbase2, axisbase3, axisbase4, axisbase5})
        chartarea1.Backdrop = New DataDynamics.ActiveReports.Chart.BackdropItem(DataDynamics.ActiveReports.Chart.Graphics.BackdropStyle.Color, System.Drawing.Color.White, System.Drawing.Color.White, DataDynamics.ActiveReports.Chart.Graphics.GradientType.Horizontal, System.Drawing.Drawing2D.HatchStyle.DottedGrid, Nothing, DataDynamics.ActiveReports.Chart.Graphics.PicturePutStyle.Center)
        chartarea1.Border = New DataDynamics.ActiveReports.Chart.Border(New DataDynamics.ActiveReports.Chart.Graphics.Line(System.Drawing.Color.Transparent, 0, DataDynamics.ActiveReports.Chart.Graphics.LineStyle.None), 0, System.Drawing.Color.Black)
        chartarea1.Light = New DataDynamics.ActiveReports.Chart.Light(New DataDynamics.ActiveReports.Chart.Graphics.Point3d(10.0!, 40.0!, 20.0!), DataDynamics.ActiveReports.Chart.LightType.Directional, 0.3!)
        chartarea1.Name = "defaultArea"
        chartarea1.Projection = New DataDynamics.ActiveReports.Chart.Projection(DataDynamics.ActiveReports.Chart.Graphics.ProjectionType.Perspective, 0.1!, 0.1!)
        Me.Chart.ChartAreas.AddRange(New DataDynamics.ActiveReports.Chart.ChartArea() {chartarea1})
        Me.Chart.ChartBorder = New DataDynamics.ActiveReports.Chart.Border(New DataDynamics.ActiveReports.Chart.Graphics.Line(System.Drawing.Color.Transparent, 0, DataDynamics.ActiveReports.Chart.Graphics.LineStyle.None), 0, System.Drawing.Color.Black)
        Me.Chart.ColorPalette = DataDynamics.ActiveReports.Chart.ColorPalette.Palette5
        Me.Chart.Height = 2.969!
        Me.Chart.Left = 1.771!
        legend1.Alignment = DataDynamics.ActiveReports.Chart.Alignment.Left
        legend1.Backdrop = New DataDynamics.ActiveReports.Chart.BackdropItem(System.Drawing.Color.White, CType(128, Byte))
        legend1.Border = New DataDynamics.ActiveReports.Chart.Border(New DataDynamics.ActiveReports.Chart.Graphics.Line(), 0, System.Drawing.Color.Black)
        legend1.DockArea = chartarea1
        title1.Backdrop = New DataDynamics.ActiveReports.Chart.Graphics.Backdrop(DataDynamics.ActiveReports.Chart.Graphics.BackdropStyle.Color, System.Drawing.Color.White, System.Drawing.Color.White, DataDynamics.ActiveReports.Chart.Graphics.GradientType.Horizontal, System.Drawing.Drawing2D.HatchStyle.DottedGrid, Nothing, DataDynamics.ActiveReports.Chart.Graphics.PicturePutStyle.Center)
        title1.Border = New DataDynamics.ActiveReports.Chart.Border(New DataDynamics.ActiveReports.Chart.Graphics.Line(System.Drawing.Color.Transparent, 0, DataDynamics.ActiveReports.Chart.Graphics.LineStyle.None), 0, System.Drawing.Color.Black)
        title1.DockArea = Nothing
        title1.Font = New DataDynamics.ActiveReports.Chart.FontInfo(System.Drawing.Color.Black, New System.Drawing.Font("Microsoft Sans Serif", 8.0!))
        title1.Name = ""
        title1.Text = ""
        legend1.Footer = title1
        title2.Border = New DataDynamics.ActiveReports.Chart.Border(New DataDynamics.ActiveReports.Chart.Graphics.Line(System.Drawing.Color.White, 2), 0, System.Drawing.Color.Black)
        title2.DockArea = Nothing
        title2.Font = New DataDynamics.ActiveReports.Chart.FontInfo(System.Drawing.Color.Black, New System.Drawing.Font("Microsoft Sans Serif", 8.0!))
        title2.Name = ""
        title2.Text = "Legend"
        legend1.Header = title2
        legend1.LabelsFont = New DataDynamics.ActiveReports.Chart.FontInfo(System.Drawing.Color.Black, New System.Drawing.Font("Microsoft Sans Serif", 8.0!))
        legend1.Name = "defaultLegend"
        Me.Chart.Legends.AddRange(New DataDynamics.ActiveReports.Chart.Legend() {legend1})
        Me.Chart.Name = "Chart"
        AnnotationTextBar1.AnchorPlacement = DataDynamics.ActiveReports.Chart.Annotations.AnchorPlacementType.BottomRight
        AnnotationTextBar1.AnchorPoint = New DataDynamics.ActiveReports.Chart.Graphics.Point2d(10.0!, 10.0!)
        AnnotationTextBar1.Height = 0.0!
        AnnotationTextBar1.Name = "AnnotationTextBar1"
        AnnotationTextBar1.Text = "Dana"
        AnnotationTextBar1.Width = 0.0!
        Series1.Annotations.AddRange(New DataDynamics.ActiveReports.Chart.Annotations.Annotation() {AnnotationTextBar1})
        Series1.AxisX = axisbase1
        Series1.AxisY = axisbase3
        Series1.ChartArea = chartarea1
        Series1.ColorPalette = DataDynamics.ActiveReports.Chart.ColorPalette.Palette5
        Series1.Legend = legend1
        Series1.LegendText = ""
        Series1.Name = "Series1"
        Series1.Points.AddRange(New DataDynamics.ActiveReports.Chart.DataPoint() {New DataDynamics.ActiveReports.Chart.DataPoint("", New DataDynamics.ActiveReports.Chart.DoubleArray("1"), False, New DataDynamics.ActiveReports.Chart.CustomProperties(New DataDynamics.ActiveReports.Chart.KeyValuePair() {New DataDynamics.ActiveReports.Chart.KeyValuePair("HoleSize", CType(0.5!, Single))}), True, "One"), New DataDynamics.ActiveReports.Chart.DataPoint("", New DataDynamics.ActiveReports.Chart.DoubleArray("2"), False, True, "Two")})
        Series1.Properties = New DataDynamics.ActiveReports.Chart.CustomProperties(New DataDynamics.ActiveReports.Chart.KeyValuePair() {New DataDynamics.ActiveReports.Chart.KeyValuePair("Backdrop", New DataDynamics.ActiveReports.Chart.Graphics.Backdrop()), New DataDynamics.ActiveReports.Chart.KeyValuePair("OutsideLabels", False), New DataDynamics.ActiveReports.Chart.KeyValuePair("BarType", DataDynamics.ActiveReports.Chart.BarType.Side_By_Side)})
        Series1.Type = DataDynamics.ActiveReports.Chart.ChartType.BarY
        Series1.ValueMembersY = Nothing
        Series1.ValueMemberX = Nothing
        Me.Chart.Series.AddRange(New DataDynamics.ActiveReports.Chart.Series() {Series1})
        title3.Alignment = DataDynamics.ActiveReports.Chart.Alignment.Center
        title3.Border = New DataDynamics.ActiveReports.Chart.Border(New DataDynamics.ActiveReports.Chart.Graphics.Line(System.Drawing.Color.Transparent, 0, DataDynamics.ActiveReports.Chart.Graphics.LineStyle.None), 0, System.Drawing.Color.Black)
        title3.DockArea = Nothing
        title3.Font = New DataDynamics.ActiveReports.Chart.FontInfo(System.Drawing.Color.Black, New System.Drawing.Font("Microsoft Sans Serif", 8.0!))
        title3.Name = "header"
        title3.Text = "Chart title"
        title4.Border = New DataDynamics.ActiveReports.Chart.Border(New DataDynamics.ActiveReports.Chart.Graphics.Line(System.Drawing.Color.Transparent, 0, DataDynamics.ActiveReports.Chart.Graphics.LineStyle.None), 0, System.Drawing.Color.Black)
        title4.DockArea = Nothing
        title4.Docking = DataDynamics.ActiveReports.Chart.DockType.Bottom
        title4.Font = New DataDynamics.ActiveReports.Chart.FontInfo(System.Drawing.Color.Black, New System.Drawing.Font("Microsoft Sans Serif", 8.0!))
        title4.Name = "footer"
        title4.Text = "Chart Footer"
        Me.Chart.Titles.AddRange(New DataDynamics.ActiveReports.Chart.Title() {title3, title4})
        Me.Chart.Top = 4.187!
        Me.Chart.UIOptions = DataDynamics.ActiveReports.Chart.UIOptions.ShowToolBar
        Me.Chart.Width = 4.458001!
        '
        'EnExplanation
        '
        Me.EnExplanation.Height = 0.2!
        Me.EnExplanation.Left = 0.0!
        Me.EnExplanation.Name = "EnExplanation"
        Me.EnExplanation.Text = Nothing
        Me.EnExplanation.Top = 7.229001!
        Me.EnExplanation.Width = 8.0!
        '
        'PageFooter1
        '
        Me.PageFooter1.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.Label5, Me.EnProvidedBy, Me.Label6, Me.Label10, Me.LFacility})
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
        'RPNutPlanSummary
        '
        Me.MasterReport = False
        Me.PageSettings.PaperHeight = 11.0!
        Me.PageSettings.PaperWidth = 8.5!
        Me.PrintWidth = 8.0!
        Me.Sections.Add(Me.PageHeader1)
        Me.Sections.Add(Me.Detail1)
        Me.Sections.Add(Me.PageFooter1)
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: Arial; font-style: normal; text-decoration: none; font-weight: normal; f" & _
                    "ont-size: 10pt; color: Black; ddo-char-set: 204", "Normal"))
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
        CType(Me.LAge, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EnAge, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LWeight, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EnGender, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LGender, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EnWeight, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LDays, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LId, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LHeight, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EnHeight, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EnId, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EnDays, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LHistory, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EnHistoryDate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EnCalories, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EnProtein, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EnCarbs, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EnFat, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EnCarbs2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EnProtein2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EnSatFat, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EnCholesterol, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EnFiber, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EnSodium, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label22, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EnFat2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label23, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label24, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Chart, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EnExplanation, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EnProvidedBy, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LFacility, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub

    ''' <summary>
    ''' Plan is built here because the header and detail Format handlers both read it, and
    ''' ReportStart runs before either of them.
    ''' </summary>
    Private Sub RPNutPlanSummary_ReportStart(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.ReportStart
        ' Margins come from the shared settings and are applied to this report's page settings
        ' before any section is formatted.
        rptSettings.GetMargins(Me.Document.Printer.PrinterSettings, Me.PageSettings)
        If rptSettings.Client Is Nothing Then
            ' Without a client the plan is loaded with client id 0.
            Plan = New CPlan(rptSettings.PlanId, rptSettings.PlanCode, 0, True)
        Else
            ' The fourth argument is True in both branches, so only the client id differs between
            ' them.
            Plan = New CPlan(rptSettings.PlanId, rptSettings.PlanCode, rptSettings.Client.ClientId, True)
        End If
    End Sub

    ''' <summary>
    ''' Runs once per page, so each page raises a running counter by one; with a counter of 4, a
    ''' three-page report prints 5, 6 and 7 and leaves the counter at 7.
    ''' </summary>
    Private Sub PageHeader1_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageHeader1.Format
        ' The named "short date" format follows the current culture, so the printed order of day
        ' and month depends on the machine.
        EnDate.Text = Format(Date.Now, "short date")
        ' A Page of -1 uses this report's own page number. Any other value is a running counter on
        ' the shared settings, raised before printing: a counter of 4 prints page 5 and continues
        ' the numbering from earlier reports.
        If rptSettings.Page = -1 Then
            EnPage.Text = PageNumber.ToString
        Else
            rptSettings.Page += 1
            EnPage.Text = rptSettings.Page.ToString
        End If

        If Not rptSettings.Client Is Nothing Then
            LTitle.Text = Plan.Description + " for " + rptSettings.Client.Name
        Else
            LTitle.Text = Plan.Description
        End If
        ' The logo is fetched again on every page instead of being cached.
        ImLogo.Image = rptSettings.GetLogoImage()
    End Sub

    ''' <summary>
    ''' Fills the client block and the latest weight, builds Nuts for recommended amounts, computes
    ''' the macronutrient shares, and rebuilds the chart from those shares, in that order.
    ''' </summary>
    Private Sub Detail1_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles Detail1.Format
        Dim clr As Color
        ' Only the captions are hidden. The value boxes keep their Nothing text from the designer,
        ' so the rows print blank.
        If rptSettings.Client Is Nothing Then
            LAge.Visible = False
            LGender.Visible = False
            LWeight.Visible = False
            LDays.Visible = False
            LId.Visible = False
            LHeight.Visible = False
            LHistory.Visible = False
        Else
            EnAge.Text = rptSettings.Client.GetAge()
            EnGender.Text = rptSettings.Client.GetGender()

            ' The query joins each test row to ListCode on its units code, so the unit's
            ' description prints beside the value.
            Dim rs As CADORecordset = New CADORecordset()
            Dim strSQL As String = "SELECT ClientTests.Value, ClientTests.Goal, CreateDate, ListCode.Description, Key from "
            strSQL += "ClientTests, ListCode where TestId = 2 and TestCode = 'E' and "
            strSQL += "ListCode = 14 and ListCode.Code = ClientTests.TestUnitsCode and "
            ' Ordered by CreateDate so that MoveLast below lands on the most recent weight entry.
            strSQL += "ClientId = " + rptSettings.Client.ClientId.ToString + " order by CreateDate "
            ' The client id is appended to the SQL text as a number, and the query runs on the
            ' shared DB connection.
            rs.Open(strSQL, DB)
            If rs.EOF Then
                ' A client with no weight entries shows 0 and no unit.
                EnWeight.Text = 0
            Else
                rs.MoveLast()
                ' The text is the value, a space, and the ListCode description of its unit.
                EnWeight.Text = rs.Fields("Value").value.ToString + " " & rs.Fields("Description").value
            End If
            rs.Close()
            ' Days in Plan is Plan.Count.
            EnDays.Text = Plan.Count.ToString()
            EnId.Text = rptSettings.Client.ClientPTId
            EnHeight.Text = rptSettings.Client.GetHeight()

            ' The history start date is filled only for plan code "H"; otherwise its box stays
            ' empty.
            If rptSettings.PlanCode <> "H" Then
                LHistory.Visible = False
            Else
                EnHistoryDate.Text = Format(Plan.StartDate, "short date")
            End If
            ' Nuts must be populated here, before the GetString calls below, which read it only in
            ' the client branch.
            Nuts = New CNuts(rptSettings.Client.ClientId)
            Nuts.Populate(rptSettings.Client.DOB, rptSettings.Client.Gender, rptSettings.Client.Calories, rptSettings.Client.Fat, rptSettings.Client.Carbs, rptSettings.Client.Protein)
        End If

        ' Math.Round with no mode rounds halves to even, so 1650.5 prints "1650 kCal" and 1649.6
        ' prints "1650 kCal".
        EnCalories.Text = Math.Round(Plan.Calories, 0).ToString + " kCal"

        Dim Total As Double
        ' Energy per day from the macronutrient grams, at 4 kCal/g for protein and carbohydrate
        ' and 9 kCal/g for fat. For example, 100 g protein, 50 g fat and 200 g carbs give 400 +
        ' 450 + 800 = 1650.
        Total = Plan.Protein * 4 + Plan.Fat * 9 + Plan.Carbs * 4

        Dim Protein As Double
        Dim fCarbs As Double
        Dim Fat As Double
        ' Shares of the energy computed above, not of Plan.Calories, so the three always total
        ' about 100. Using the example: protein 24.2%, carbs 48.5%, fat 27.3%. If all three gram
        ' totals are 0, Total is 0 and each share stays 0.
        If Total <> 0 Then
            Protein = Plan.Protein * 4 / Total * 100
            fCarbs = Plan.Carbs * 4 / Total * 100
            Fat = Plan.Fat * 9 / Total * 100
        End If

        ' Each share is rounded to one decimal on its own, so the three printed values can total
        ' 99.9 or 100.1.
        EnProtein.Text = Math.Round(Protein, 1).ToString + "%"
        EnCarbs.Text = Math.Round(fCarbs, 1).ToString + "%"
        EnFat.Text = Math.Round(Fat, 1).ToString + "%"
        ' With no client, raw plan amounts print rounded to whole units with fixed suffixes and
        ' the default colour. With a client, each text and colour comes from Nuts.GetString.
        If rptSettings.Client Is Nothing Then
            EnFat2.Text = Math.Round(Plan.Fat, 0).ToString + " grams"
            EnCarbs2.Text = Math.Round(Plan.Carbs, 0).ToString + " grams"
            EnProtein2.Text = Math.Round(Plan.Protein, 0).ToString + " grams"
            EnSatFat.Text = Math.Round(Plan.SatFat, 0).ToString + " grams"
            EnCholesterol.Text = Math.Round(Plan.Cholesterol, 0).ToString + " mgs"
            EnFiber.Text = Math.Round(Plan.Fiber, 0).ToString + " grams"
            EnSodium.Text = Math.Round(Plan.Sodium, 0).ToString + " mgs"
        Else
            ' clr is reused for every nutrient, so each ForeColor assignment must come right after
            ' its own GetString call.
            EnFat2.Text = Nuts.GetString(MainNuts.Fat, clr, Plan.Fat, True, False)
            EnFat2.ForeColor = clr
            EnCarbs2.Text = Nuts.GetString(MainNuts.Carbs, clr, Plan.Carbs, True, False)
            EnCarbs2.ForeColor = clr
            EnProtein2.Text = Nuts.GetString(MainNuts.Protein, clr, Plan.Protein, True, False)
            EnProtein2.ForeColor = clr
            EnSatFat.Text = Nuts.GetString(MainNuts.SatFat, clr, Plan.SatFat, True, False)
            EnSatFat.ForeColor = clr
            EnCholesterol.Text = Nuts.GetString(MainNuts.Cholesterol, clr, Plan.Cholesterol, True, False)
            EnCholesterol.ForeColor = clr
            EnFiber.Text = Nuts.GetString(MainNuts.Fiber, clr, Plan.Fiber, True, False)
            EnFiber.ForeColor = clr
            EnSodium.Text = Nuts.GetString(MainNuts.Sodium, clr, Plan.Sodium, True, False)
            EnSodium.ForeColor = clr

        End If
        ' Replaces the designer's 8 pt title font at run time.
        Chart.Titles(0).Font = New DataDynamics.ActiveReports.Chart.FontInfo(System.Drawing.Color.Black, New System.Drawing.Font("Arial", 16, System.Drawing.FontStyle.Bold), 0.0F)
        ' The title depends on both inputs: the general plan when there is no client, diet history
        ' for plan code "H", and otherwise the recommended breakdown.
        If rptSettings.Client Is Nothing Then
            Chart.Titles(0).Text = "Nutritional Breakdown for Meal Plan"
        Else
            If Not (rptSettings.PlanCode Is Nothing) AndAlso rptSettings.PlanCode = "H" Then
                Chart.Titles(0).Text = "Nutritional Breakdown for Diet History"
            Else
                Chart.Titles(0).Text = "Recommended Nutritional Breakdown for Client"
            End If
        End If

        ' Titles(1) is the designer's "Chart Footer" title, blanked here.
        Chart.Titles(1).Text = ""

        ' Both gradient colours are cleared, overriding the designer's white-to-steel-blue
        ' gradient.
        Chart.Backdrop.Color = Color.Transparent
        Chart.Backdrop.Color2 = Color.Transparent

        ' Removes the designer's sample series ("One", "Two") before the real series is added.
        Chart.Series.Clear()
        ' A fresh series is built on each format. Its bar type and label setting mirror the
        ' designer's series, which the Clear call above removed.
        Dim series As New DataDynamics.ActiveReports.Chart.Series()
        series.Type = DataDynamics.ActiveReports.Chart.ChartType.BarY
        series.Properties("OutsideLabels") = False

        Dim dp2 As New DataDynamics.ActiveReports.Chart.DataPoint()
        dp2.YValues = New DataDynamics.ActiveReports.Chart.DoubleArray(New Double() {Protein})
        ' All three bars share X value 0. They are told apart only by colour and legend text.
        dp2.XValue = 0%
        dp2.LegendText = "Protein"
        dp2.Backdrop = New DataDynamics.ActiveReports.Chart.Graphics.Backdrop(Color.Red)
        dp2.Properties("ExplodeFactor") = 0.1
        dp2.LegendText = "Protein"
        Dim marker As DataDynamics.ActiveReports.Chart.Marker = New DataDynamics.ActiveReports.Chart.Marker()
        ' The label is fixed text, so the bar shows the same rounded percentage as the text boxes
        ' above.
        marker.Label.Format = System.Math.Round(Protein, 1).ToString + "%"
        marker.Style = DataDynamics.ActiveReports.Chart.MarkerStyle.None
        dp2.Marker = marker
        ' Points are added in the order protein, carbohydrates, fat, and that is the order the
        ' three bars take in the series.
        series.Points.Add(dp2)


        Dim dp3 As New DataDynamics.ActiveReports.Chart.DataPoint()
        dp3.YValues = New DataDynamics.ActiveReports.Chart.DoubleArray(New Double() {fCarbs})
        dp3.XValue = 0%
        dp3.LegendText = "Carbohydrates"
        dp3.Backdrop = New DataDynamics.ActiveReports.Chart.Graphics.Backdrop(Color.LightGreen)
        dp3.Properties("ExplodeFactor") = 0.1
        Dim marker1 As DataDynamics.ActiveReports.Chart.Marker = New DataDynamics.ActiveReports.Chart.Marker()
        marker1.Label.Format = System.Math.Round(fCarbs, 1).ToString + "%"
        marker1.Style = DataDynamics.ActiveReports.Chart.MarkerStyle.None
        dp3.Marker = marker1
        series.Points.Add(dp3)


        Dim dp4 As New DataDynamics.ActiveReports.Chart.DataPoint()
        dp4.YValues = New DataDynamics.ActiveReports.Chart.DoubleArray(New Double() {Fat})
        dp4.XValue = 0%
        dp4.LegendText = "Fat"
        dp4.Backdrop = New DataDynamics.ActiveReports.Chart.Graphics.Backdrop(Color.Blue)
        dp4.Properties("ExplodeFactor") = 0.1
        Dim marker2 As DataDynamics.ActiveReports.Chart.Marker = New DataDynamics.ActiveReports.Chart.Marker()
        marker2.Label.Format = System.Math.Round(Fat, 1).ToString + "%"
        marker2.Style = DataDynamics.ActiveReports.Chart.MarkerStyle.None
        dp4.Marker = marker2
        series.Points.Add(dp4)

        Dim Marker3 As DataDynamics.ActiveReports.Chart.Marker = New DataDynamics.ActiveReports.Chart.Marker()
        Marker3.Style = DataDynamics.ActiveReports.Chart.MarkerStyle.None
        ' Without this series-level marker set to None, the series would keep its own marker style
        ' next to the per-point markers.
        series.Marker = Marker3


        ' Added last, after all three points are in place.
        Chart.Series.Add(series)

        ' The explanation box spans the full 8-inch print width at the bottom of the detail
        ' section.
        EnExplanation.Text = Plan.Explanation
    End Sub

    ''' <summary>
    ''' Runs on every page, so the facility setting and the practitioner are read again for each
    ''' page footer.
    ''' </summary>
    Private Sub PageFooter1_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageFooter1.Format
        ' The facility line comes from the "Facility" setting read via GetReg and is empty when
        ' that setting is missing.
        LFacility.Text = GetReg("Facility", "")
        ' Security.Practitioner fills the "Provided By" line, replacing the designer's placeholder
        ' text.
        EnProvidedBy.Text = Security.Practitioner
    End Sub
End Class
