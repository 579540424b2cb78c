<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class RPTestCalculations
    Inherits DataDynamics.ActiveReports.ActiveReport

    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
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
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(RPTestCalculations))
        Me.PageHeader1 = New DataDynamics.ActiveReports.PageHeader
        Me.ImLogo = New DataDynamics.ActiveReports.Picture
        Me.LTitle = New DataDynamics.ActiveReports.Label
        Me.Label2 = New DataDynamics.ActiveReports.Label
        Me.Label3 = New DataDynamics.ActiveReports.Label
        Me.EnPage = New DataDynamics.ActiveReports.TextBox
        Me.EnDate = New DataDynamics.ActiveReports.TextBox
        Me.EnId = New DataDynamics.ActiveReports.TextBox
        Me.Label5 = New DataDynamics.ActiveReports.Label
        Me.EnClient = New DataDynamics.ActiveReports.TextBox
        Me.Label4 = New DataDynamics.ActiveReports.Label
        Me.Detail1 = New DataDynamics.ActiveReports.Detail
        Me.Label1 = New DataDynamics.ActiveReports.Label
        Me.Label6 = New DataDynamics.ActiveReports.Label
        Me.Label7 = New DataDynamics.ActiveReports.Label
        Me.EnTestDate = New DataDynamics.ActiveReports.TextBox
        Me.EnResult = New DataDynamics.ActiveReports.TextBox
        Me.EnGoal = New DataDynamics.ActiveReports.TextBox
        Me.EnF0 = New DataDynamics.ActiveReports.TextBox
        Me.EnF1 = New DataDynamics.ActiveReports.TextBox
        Me.EnF2 = New DataDynamics.ActiveReports.TextBox
        Me.EnF3 = New DataDynamics.ActiveReports.TextBox
        Me.EnF4 = New DataDynamics.ActiveReports.TextBox
        Me.EnF5 = New DataDynamics.ActiveReports.TextBox
        Me.EnF6 = New DataDynamics.ActiveReports.TextBox
        Me.EnF7 = New DataDynamics.ActiveReports.TextBox
        Me.EnF8 = New DataDynamics.ActiveReports.TextBox
        Me.EnF9 = New DataDynamics.ActiveReports.TextBox
        Me.LNotes = New DataDynamics.ActiveReports.Label
        Me.EnNotes = New DataDynamics.ActiveReports.TextBox
        Me.LF0 = New DataDynamics.ActiveReports.TextBox
        Me.LF1 = New DataDynamics.ActiveReports.TextBox
        Me.LF2 = New DataDynamics.ActiveReports.TextBox
        Me.LF3 = New DataDynamics.ActiveReports.TextBox
        Me.LF4 = New DataDynamics.ActiveReports.TextBox
        Me.LF5 = New DataDynamics.ActiveReports.TextBox
        Me.LF6 = New DataDynamics.ActiveReports.TextBox
        Me.LF7 = New DataDynamics.ActiveReports.TextBox
        Me.LF8 = New DataDynamics.ActiveReports.TextBox
        Me.LF9 = New DataDynamics.ActiveReports.TextBox
        Me.Box = New DataDynamics.ActiveReports.Shape
        Me.EnF10 = New DataDynamics.ActiveReports.TextBox
        Me.EnF11 = New DataDynamics.ActiveReports.TextBox
        Me.EnF12 = New DataDynamics.ActiveReports.TextBox
        Me.EnF13 = New DataDynamics.ActiveReports.TextBox
        Me.EnF14 = New DataDynamics.ActiveReports.TextBox
        Me.EnF15 = New DataDynamics.ActiveReports.TextBox
        Me.EnF16 = New DataDynamics.ActiveReports.TextBox
        Me.EnF17 = New DataDynamics.ActiveReports.TextBox
        Me.EnF18 = New DataDynamics.ActiveReports.TextBox
        Me.EnF19 = New DataDynamics.ActiveReports.TextBox
        Me.LF10 = New DataDynamics.ActiveReports.TextBox
        Me.LF11 = New DataDynamics.ActiveReports.TextBox
        Me.LF12 = New DataDynamics.ActiveReports.TextBox
        Me.LF13 = New DataDynamics.ActiveReports.TextBox
        Me.LF14 = New DataDynamics.ActiveReports.TextBox
        Me.LF15 = New DataDynamics.ActiveReports.TextBox
        Me.LF16 = New DataDynamics.ActiveReports.TextBox
        Me.LF17 = New DataDynamics.ActiveReports.TextBox
        Me.LF18 = New DataDynamics.ActiveReports.TextBox
        Me.LF19 = New DataDynamics.ActiveReports.TextBox
        Me.LF20 = New DataDynamics.ActiveReports.TextBox
        Me.EnF20 = New DataDynamics.ActiveReports.TextBox
        Me.PageFooter1 = New DataDynamics.ActiveReports.PageFooter
        Me.Label12 = New DataDynamics.ActiveReports.Label
        Me.EnProvidedBy = New DataDynamics.ActiveReports.TextBox
        Me.Label11 = New DataDynamics.ActiveReports.Label
        Me.LFacility = New DataDynamics.ActiveReports.Label
        Me.Label10 = New DataDynamics.ActiveReports.Label
        CType(Me.ImLogo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LTitle, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EnPage, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EnDate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EnId, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EnClient, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EnTestDate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EnResult, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EnGoal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EnF0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EnF1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EnF2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EnF3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EnF4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EnF5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EnF6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EnF7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EnF8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EnF9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LNotes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EnNotes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LF0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LF1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LF2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LF3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LF4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LF5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LF6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LF7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LF8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LF9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EnF10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EnF11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EnF12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EnF13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EnF14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EnF15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EnF16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EnF17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EnF18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EnF19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LF10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LF11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LF12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LF13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LF14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LF15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LF16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LF17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LF18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LF19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LF20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EnF20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EnProvidedBy, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LFacility, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'PageHeader1
        '
        Me.PageHeader1.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.ImLogo, Me.LTitle, Me.Label2, Me.Label3, Me.EnPage, Me.EnDate, Me.EnId, Me.Label5, Me.EnClient, Me.Label4})
        Me.PageHeader1.Height = 0.9895834!
        Me.PageHeader1.Name = "PageHeader1"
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
        'LTitle
        '
        Me.LTitle.Height = 0.594!
        Me.LTitle.HyperLink = Nothing
        Me.LTitle.Left = 1.989!
        Me.LTitle.Name = "LTitle"
        Me.LTitle.Style = "font-size: 15.75pt; font-weight: bold; text-align: center; text-justify: auto"
        Me.LTitle.Text = "Raw Data for Blood Pressure Test"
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
        'EnId
        '
        Me.EnId.Height = 0.188!
        Me.EnId.Left = 4.592!
        Me.EnId.Name = "EnId"
        Me.EnId.Text = Nothing
        Me.EnId.Top = 0.791!
        Me.EnId.Width = 3.041001!
        '
        'Label5
        '
        Me.Label5.Height = 0.1879167!
        Me.Label5.HyperLink = Nothing
        Me.Label5.Left = 3.957!
        Me.Label5.Name = "Label5"
        Me.Label5.Style = "font-size: 9.75pt; font-weight: bold; text-align: left"
        Me.Label5.Text = "Client Id:"
        Me.Label5.Top = 0.791!
        Me.Label5.Width = 0.6349999!
        '
        'EnClient
        '
        Me.EnClient.Height = 0.188!
        Me.EnClient.Left = 0.916!
        Me.EnClient.Name = "EnClient"
        Me.EnClient.Text = Nothing
        Me.EnClient.Top = 0.791!
        Me.EnClient.Width = 3.041!
        '
        'Label4
        '
        Me.Label4.Height = 0.1879167!
        Me.Label4.HyperLink = Nothing
        Me.Label4.Left = 0!
        Me.Label4.Name = "Label4"
        Me.Label4.Style = "font-size: 9.75pt; font-weight: bold; text-align: left"
        Me.Label4.Text = "Client Name:"
        Me.Label4.Top = 0.791!
        Me.Label4.Width = 0.916!
        '
        'Detail1
        '
        Me.Detail1.ColumnSpacing = 0.0!
        Me.Detail1.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.Label1, Me.Label6, Me.Label7, Me.EnTestDate, Me.EnResult, Me.EnGoal, Me.EnF0, Me.EnF1, Me.EnF2, Me.EnF3, Me.EnF4, Me.EnF5, Me.EnF6, Me.EnF7, Me.EnF8, Me.EnF9, Me.LNotes, Me.EnNotes, Me.LF0, Me.LF1, Me.LF2, Me.LF3, Me.LF4, Me.LF5, Me.LF6, Me.LF7, Me.LF8, Me.LF9, Me.Box, Me.EnF10, Me.EnF11, Me.EnF12, Me.EnF13, Me.EnF14, Me.EnF15, Me.EnF16, Me.EnF17, Me.EnF18, Me.EnF19, Me.LF10, Me.LF11, Me.LF12, Me.LF13, Me.LF14, Me.LF15, Me.LF16, Me.LF17, Me.LF18, Me.LF19, Me.LF20, Me.EnF20})
        Me.Detail1.Height = 4.387417!
        Me.Detail1.KeepTogether = True
        Me.Detail1.Name = "Detail1"
        '
        'Label1
        '
        Me.Label1.Height = 0.1879167!
        Me.Label1.HyperLink = Nothing
        Me.Label1.Left = 0!
        Me.Label1.Name = "Label1"
        Me.Label1.Style = "font-size: 9.75pt; font-weight: bold; text-align: left"
        Me.Label1.Text = "Test Date:"
        Me.Label1.Top = 0!
        Me.Label1.Width = 0.708!
        '
        'Label6
        '
        Me.Label6.Height = 0.1879167!
        Me.Label6.HyperLink = Nothing
        Me.Label6.Left = 2.417!
        Me.Label6.Name = "Label6"
        Me.Label6.Style = "font-size: 9.75pt; font-weight: bold; text-align: left"
        Me.Label6.Text = "Test Result:"
        Me.Label6.Top = 0!
        Me.Label6.Width = 0.8330002!
        '
        'Label7
        '
        Me.Label7.Height = 0.1879167!
        Me.Label7.HyperLink = Nothing
        Me.Label7.Left = 4.791!
        Me.Label7.Name = "Label7"
        Me.Label7.Style = "font-size: 9.75pt; font-weight: bold; text-align: left"
        Me.Label7.Text = "Test Goal:"
        Me.Label7.Top = 0!
        Me.Label7.Width = 0.708!
        '
        'EnTestDate
        '
        Me.EnTestDate.Height = 0.1770833!
        Me.EnTestDate.Left = 0.708!
        Me.EnTestDate.Name = "EnTestDate"
        Me.EnTestDate.Text = Nothing
        Me.EnTestDate.Top = 0.011!
        Me.EnTestDate.Width = 1.555!
        '
        'EnResult
        '
        Me.EnResult.Height = 0.1770833!
        Me.EnResult.Left = 3.236!
        Me.EnResult.Name = "EnResult"
        Me.EnResult.Text = Nothing
        Me.EnResult.Top = 0.011!
        Me.EnResult.Width = 1.356!
        '
        'EnGoal
        '
        Me.EnGoal.Height = 0.1770833!
        Me.EnGoal.Left = 5.499!
        Me.EnGoal.Name = "EnGoal"
        Me.EnGoal.Text = Nothing
        Me.EnGoal.Top = 0.011!
        Me.EnGoal.Width = 1.555!
        '
        'EnF0
        '
        Me.EnF0.Height = 0.1770833!
        Me.EnF0.Left = 4.518!
        Me.EnF0.Name = "EnF0"
        Me.EnF0.Text = Nothing
        Me.EnF0.Top = 0.484!
        Me.EnF0.Visible = False
        Me.EnF0.Width = 3.43!
        '
        'EnF1
        '
        Me.EnF1.Height = 0.1770833!
        Me.EnF1.Left = 4.518!
        Me.EnF1.Name = "EnF1"
        Me.EnF1.Text = Nothing
        Me.EnF1.Top = 0.6720001!
        Me.EnF1.Visible = False
        Me.EnF1.Width = 3.43!
        '
        'EnF2
        '
        Me.EnF2.Height = 0.1770833!
        Me.EnF2.Left = 4.518!
        Me.EnF2.Name = "EnF2"
        Me.EnF2.Text = Nothing
        Me.EnF2.Top = 0.8600001!
        Me.EnF2.Visible = False
        Me.EnF2.Width = 3.43!
        '
        'EnF3
        '
        Me.EnF3.Height = 0.1770833!
        Me.EnF3.Left = 4.518!
        Me.EnF3.Name = "EnF3"
        Me.EnF3.Text = Nothing
        Me.EnF3.Top = 1.048!
        Me.EnF3.Visible = False
        Me.EnF3.Width = 3.43!
        '
        'EnF4
        '
        Me.EnF4.Height = 0.1770833!
        Me.EnF4.Left = 4.518!
        Me.EnF4.Name = "EnF4"
        Me.EnF4.Text = Nothing
        Me.EnF4.Top = 1.236!
        Me.EnF4.Visible = False
        Me.EnF4.Width = 3.43!
        '
        'EnF5
        '
        Me.EnF5.Height = 0.1770833!
        Me.EnF5.Left = 4.518!
        Me.EnF5.Name = "EnF5"
        Me.EnF5.Text = Nothing
        Me.EnF5.Top = 1.424!
        Me.EnF5.Visible = False
        Me.EnF5.Width = 3.43!
        '
        'EnF6
        '
        Me.EnF6.Height = 0.1770833!
        Me.EnF6.Left = 4.518!
        Me.EnF6.Name = "EnF6"
        Me.EnF6.Text = Nothing
        Me.EnF6.Top = 1.612!
        Me.EnF6.Visible = False
        Me.EnF6.Width = 3.43!
        '
        'EnF7
        '
        Me.EnF7.Height = 0.1770833!
        Me.EnF7.Left = 4.518!
        Me.EnF7.Name = "EnF7"
        Me.EnF7.Text = Nothing
        Me.EnF7.Top = 1.8!
        Me.EnF7.Visible = False
        Me.EnF7.Width = 3.43!
        '
        'EnF8
        '
        Me.EnF8.Height = 0.1770833!
        Me.EnF8.Left = 4.518!
        Me.EnF8.Name = "EnF8"
        Me.EnF8.Text = Nothing
        Me.EnF8.Top = 1.988!
        Me.EnF8.Visible = False
        Me.EnF8.Width = 3.43!
        '
        'EnF9
        '
        Me.EnF9.Height = 0.1770833!
        Me.EnF9.Left = 4.518!
        Me.EnF9.Name = "EnF9"
        Me.EnF9.Text = Nothing
        Me.EnF9.Top = 2.176!
        Me.EnF9.Visible = False
        Me.EnF9.Width = 3.43!
        '
        'LNotes
        '
        Me.LNotes.Height = 0.1879167!
        Me.LNotes.HyperLink = Nothing
        Me.LNotes.Left = 0.154!
        Me.LNotes.Name = "LNotes"
        Me.LNotes.Style = "font-size: 9.75pt; font-weight: bold; text-align: right"
        Me.LNotes.Text = "Notes:"
        Me.LNotes.Top = 0.244!
        Me.LNotes.Width = 0.708!
        '
        'EnNotes
        '
        Me.EnNotes.Height = 0.1770833!
        Me.EnNotes.Left = 0.862!
        Me.EnNotes.Name = "EnNotes"
        Me.EnNotes.Text = Nothing
        Me.EnNotes.Top = 0.255!
        Me.EnNotes.Width = 7.086!
        '
        'LF0
        '
        Me.LF0.Height = 0.1770833!
        Me.LF0.Left = 0.0!
        Me.LF0.Name = "LF0"
        Me.LF0.Style = "font-size: 9.75pt; font-weight: bold; text-align: right"
        Me.LF0.Text = "Starting Blood Pressure:"
        Me.LF0.Top = 0.484!
        Me.LF0.Visible = False
        Me.LF0.Width = 4.455!
        '
        'LF1
        '
        Me.LF1.Height = 0.1770833!
        Me.LF1.Left = 0.0!
        Me.LF1.Name = "LF1"
        Me.LF1.Style = "font-size: 9.75pt; font-weight: bold; text-align: right"
        Me.LF1.Text = "Starting Blood Pressure:"
        Me.LF1.Top = 0.6720001!
        Me.LF1.Visible = False
        Me.LF1.Width = 4.455!
        '
        'LF2
        '
        Me.LF2.Height = 0.1770833!
        Me.LF2.Left = 0.0!
        Me.LF2.Name = "LF2"
        Me.LF2.Style = "font-size: 9.75pt; font-weight: bold; text-align: right"
        Me.LF2.Text = "Starting Blood Pressure:"
        Me.LF2.Top = 0.8600001!
        Me.LF2.Visible = False
        Me.LF2.Width = 4.455!
        '
        'LF3
        '
        Me.LF3.Height = 0.1770833!
        Me.LF3.Left = 0.0!
        Me.LF3.Name = "LF3"
        Me.LF3.Style = "font-size: 9.75pt; font-weight: bold; text-align: right"
        Me.LF3.Text = "Starting Blood Pressure:"
        Me.LF3.Top = 1.048!
        Me.LF3.Visible = False
        Me.LF3.Width = 4.455!
        '
        'LF4
        '
        Me.LF4.Height = 0.1770833!
        Me.LF4.Left = 0.0!
        Me.LF4.Name = "LF4"
        Me.LF4.Style = "font-size: 9.75pt; font-weight: bold; text-align: right"
        Me.LF4.Text = "Starting Blood Pressure:"
        Me.LF4.Top = 1.236!
        Me.LF4.Visible = False
        Me.LF4.Width = 4.455!
        '
        'LF5
        '
        Me.LF5.Height = 0.1770833!
        Me.LF5.Left = 0.0!
        Me.LF5.Name = "LF5"
        Me.LF5.Style = "font-size: 9.75pt; font-weight: bold; text-align: right"
        Me.LF5.Text = "Starting Blood Pressure:"
        Me.LF5.Top = 1.424!
        Me.LF5.Visible = False
        Me.LF5.Width = 4.455!
        '
        'LF6
        '
        Me.LF6.Height = 0.1770833!
        Me.LF6.Left = 0.0!
        Me.LF6.Name = "LF6"
        Me.LF6.Style = "font-size: 9.75pt; font-weight: bold; text-align: right"
        Me.LF6.Text = "Starting Blood Pressure:"
        Me.LF6.Top = 1.612!
        Me.LF6.Visible = False
        Me.LF6.Width = 4.455!
        '
        'LF7
        '
        Me.LF7.Height = 0.1770833!
        Me.LF7.Left = 0.0!
        Me.LF7.Name = "LF7"
        Me.LF7.Style = "font-size: 9.75pt; font-weight: bold; text-align: right"
        Me.LF7.Text = "Starting Blood Pressure:"
        Me.LF7.Top = 1.8!
        Me.LF7.Visible = False
        Me.LF7.Width = 4.455!
        '
        'LF8
        '
        Me.LF8.Height = 0.1770833!
        Me.LF8.Left = 0.0!
        Me.LF8.Name = "LF8"
        Me.LF8.Style = "font-size: 9.75pt; font-weight: bold; text-align: right"
        Me.LF8.Text = "Starting Blood Pressure:"
        Me.LF8.Top = 1.988!
        Me.LF8.Visible = False
        Me.LF8.Width = 4.455!
        '
        'LF9
        '
        Me.LF9.Height = 0.1770833!
        Me.LF9.Left = 0.0!
        Me.LF9.Name = "LF9"
        Me.LF9.Style = "font-size: 9.75pt; font-weight: bold; text-align: right"
        Me.LF9.Text = "Starting Blood Pressure:"
        Me.LF9.Top = 2.176!
        Me.LF9.Visible = False
        Me.LF9.Width = 4.455!
        '
        'Box
        '
        Me.Box.Height = 0.09299999!
        Me.Box.Left = 0.0!
        Me.Box.Name = "Box"
        Me.Box.RoundingRadius = 9.999999!
        Me.Box.Top = 0.0!
        Me.Box.Width = 1.0!
        '
        'EnF10
        '
        Me.EnF10.Height = 0.1770833!
        Me.EnF10.Left = 4.518!
        Me.EnF10.Name = "EnF10"
        Me.EnF10.Text = Nothing
        Me.EnF10.Top = 2.353!
        Me.EnF10.Visible = False
        Me.EnF10.Width = 3.43!
        '
        'EnF11
        '
        Me.EnF11.Height = 0.1770833!
        Me.EnF11.Left = 4.518!
        Me.EnF11.Name = "EnF11"
        Me.EnF11.Text = Nothing
        Me.EnF11.Top = 2.541!
        Me.EnF11.Visible = False
        Me.EnF11.Width = 3.43!
        '
        'EnF12
        '
        Me.EnF12.Height = 0.1770833!
        Me.EnF12.Left = 4.518!
        Me.EnF12.Name = "EnF12"
        Me.EnF12.Text = Nothing
        Me.EnF12.Top = 2.729!
        Me.EnF12.Visible = False
        Me.EnF12.Width = 3.43!
        '
        'EnF13
        '
        Me.EnF13.Height = 0.1770833!
        Me.EnF13.Left = 4.518!
        Me.EnF13.Name = "EnF13"
        Me.EnF13.Text = Nothing
        Me.EnF13.Top = 2.917!
        Me.EnF13.Visible = False
        Me.EnF13.Width = 3.43!
        '
        'EnF14
        '
        Me.EnF14.Height = 0.1770833!
        Me.EnF14.Left = 4.518!
        Me.EnF14.Name = "EnF14"
        Me.EnF14.Text = Nothing
        Me.EnF14.Top = 3.105!
        Me.EnF14.Visible = False
        Me.EnF14.Width = 3.43!
        '
        'EnF15
        '
        Me.EnF15.Height = 0.1770833!
        Me.EnF15.Left = 4.518!
        Me.EnF15.Name = "EnF15"
        Me.EnF15.Text = Nothing
        Me.EnF15.Top = 3.293!
        Me.EnF15.Visible = False
        Me.EnF15.Width = 3.43!
        '
        'EnF16
        '
        Me.EnF16.Height = 0.1770833!
        Me.EnF16.Left = 4.518!
        Me.EnF16.Name = "EnF16"
        Me.EnF16.Text = Nothing
        Me.EnF16.Top = 3.481!
        Me.EnF16.Visible = False
        Me.EnF16.Width = 3.43!
        '
        'EnF17
        '
        Me.EnF17.Height = 0.1770833!
        Me.EnF17.Left = 4.518!
        Me.EnF17.Name = "EnF17"
        Me.EnF17.Text = Nothing
        Me.EnF17.Top = 3.669!
        Me.EnF17.Visible = False
        Me.EnF17.Width = 3.43!
        '
        'EnF18
        '
        Me.EnF18.Height = 0.1770833!
        Me.EnF18.Left = 4.518!
        Me.EnF18.Name = "EnF18"
        Me.EnF18.Text = Nothing
        Me.EnF18.Top = 3.857!
        Me.EnF18.Visible = False
        Me.EnF18.Width = 3.43!
        '
        'EnF19
        '
        Me.EnF19.Height = 0.1770833!
        Me.EnF19.Left = 4.518!
        Me.EnF19.Name = "EnF19"
        Me.EnF19.Text = Nothing
        Me.EnF19.Top = 4.045!
        Me.EnF19.Visible = False
        Me.EnF19.Width = 3.43!
        '
        'LF10
        '
        Me.LF10.Height = 0.1770833!
        Me.LF10.Left = 0.0!
        Me.LF10.Name = "LF10"
        Me.LF10.Style = "font-size: 9.75pt; font-weight: bold; text-align: right"
        Me.LF10.Text = "Starting Blood Pressure:"
        Me.LF10.Top = 2.353!
        Me.LF10.Visible = False
        Me.LF10.Width = 4.455!
        '
        'LF11
        '
        Me.LF11.Height = 0.1770833!
        Me.LF11.Left = 0.0!
        Me.LF11.Name = "LF11"
        Me.LF11.Style = "font-size: 9.75pt; font-weight: bold; text-align: right"
        Me.LF11.Text = "Starting Blood Pressure:"
        Me.LF11.Top = 2.541!
        Me.LF11.Visible = False
        Me.LF11.Width = 4.455!
        '
        'LF12
        '
        Me.LF12.Height = 0.1770833!
        Me.LF12.Left = 0.0!
        Me.LF12.Name = "LF12"
        Me.LF12.Style = "font-size: 9.75pt; font-weight: bold; text-align: right"
        Me.LF12.Text = "Starting Blood Pressure:"
        Me.LF12.Top = 2.729!
        Me.LF12.Visible = False
        Me.LF12.Width = 4.455!
        '
        'LF13
        '
        Me.LF13.Height = 0.1770833!
        Me.LF13.Left = 0.0!
        Me.LF13.Name = "LF13"
        Me.LF13.Style = "font-size: 9.75pt; font-weight: bold; text-align: right"
        Me.LF13.Text = "Starting Blood Pressure:"
        Me.LF13.Top = 2.917!
        Me.LF13.Visible = False
        Me.LF13.Width = 4.455!
        '
        'LF14
        '
        Me.LF14.Height = 0.1770833!
        Me.LF14.Left = 0.0!
        Me.LF14.Name = "LF14"
        Me.LF14.Style = "font-size: 9.75pt; font-weight: bold; text-align: right"
        Me.LF14.Text = "Starting Blood Pressure:"
        Me.LF14.Top = 3.105!
        Me.LF14.Visible = False
        Me.LF14.Width = 4.455!
        '
        'LF15
        '
        Me.LF15.Height = 0.1770833!
        Me.LF15.Left = 0.0!
        Me.LF15.Name = "LF15"
        Me.LF15.Style = "font-size: 9.75pt; font-weight: bold; text-align: right"
        Me.LF15.Text = "Starting Blood Pressure:"
        Me.LF15.Top = 3.293!
        Me.LF15.Visible = False
        Me.LF15.Width = 4.455!
        '
        'LF16
        '
        Me.LF16.Height = 0.1770833!
        Me.LF16.Left = 0.0!
        Me.LF16.Name = "LF16"
        Me.LF16.Style = "font-size: 9.75pt; font-weight: bold; text-align: right"
        Me.LF16.Text = "Starting Blood Pressure:"
        Me.LF16.Top = 3.481!
        Me.LF16.Visible = False
        Me.LF16.Width = 4.455!
        '
        'LF17
        '
        Me.LF17.Height = 0.1770833!
        Me.LF17.Left = 0.0!
        Me.LF17.Name = "LF17"
        Me.LF17.Style = "font-size: 9.75pt; font-weight: bold; text-align: right"
        Me.LF17.Text = "Starting Blood Pressure:"
        Me.LF17.Top = 3.669!
        Me.LF17.Visible = False
        Me.LF17.Width = 4.455!
        '
        'LF18
        '
        Me.LF18.Height = 0.1770833!
        Me.LF18.Left = 0.0!
        Me.LF18.Name = "LF18"
        Me.LF18.Style = "font-size: 9.75pt; font-weight: bold; text-align: right"
        Me.LF18.Text = "Starting Blood Pressure:"
        Me.LF18.Top = 3.857!
        Me.LF18.Visible = False
        Me.LF18.Width = 4.455!
        '
        'LF19
        '
        Me.LF19.Height = 0.1770833!
        Me.LF19.Left = 0.0!
        Me.LF19.Name = "LF19"
        Me.LF19.Style = "font-size: 9.75pt; font-weight: bold; text-align: right"
        Me.LF19.Text = "Starting Blood Pressure:"
        Me.LF19.Top = 4.045!
        Me.LF19.Visible = False
        Me.LF19.Width = 4.455!
        '
        'LF20
        '
        Me.LF20.Height = 0.1770833!
        Me.LF20.Left = 0.0!
        Me.LF20.Name = "LF20"
        Me.LF20.Style = "font-size: 9.75pt; font-weight: bold; text-align: right"
        Me.LF20.Text = "Starting Blood Pressure:"
        Me.LF20.Top = 4.222!
        Me.LF20.Visible = False
        Me.LF20.Width = 4.455!
        '
        'EnF20
        '
        Me.EnF20.Height = 0.1770833!
        Me.EnF20.Left = 4.518!
        Me.EnF20.Name = "EnF20"
        Me.EnF20.Text = Nothing
        Me.EnF20.Top = 4.222!
        Me.EnF20.Visible = False
        Me.EnF20.Width = 3.43!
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
        'RPTestCalculations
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
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: Times New Roman; font-size: 14pt; font-weight: bold; font-style: ita" & _
                    "lic", "Heading2", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 13pt; font-weight: bold", "Heading3", "Normal"))
        CType(Me.ImLogo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LTitle, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EnPage, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EnDate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EnId, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EnClient, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EnTestDate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EnResult, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EnGoal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EnF0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EnF1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EnF2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EnF3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EnF4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EnF5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EnF6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EnF7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EnF8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EnF9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LNotes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EnNotes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LF0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LF1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LF2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LF3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LF4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LF5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LF6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LF7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LF8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LF9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EnF10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EnF11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EnF12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EnF13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EnF14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EnF15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EnF16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EnF17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EnF18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EnF19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LF10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LF11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LF12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LF13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LF14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LF15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LF16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LF17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LF18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LF19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LF20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EnF20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EnProvidedBy, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LFacility, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
    Private WithEvents ImLogo As DataDynamics.ActiveReports.Picture
    Private WithEvents LTitle As DataDynamics.ActiveReports.Label
    Private WithEvents Label2 As DataDynamics.ActiveReports.Label
    Private WithEvents Label3 As DataDynamics.ActiveReports.Label
    Private WithEvents EnPage As DataDynamics.ActiveReports.TextBox
    Private WithEvents EnDate As DataDynamics.ActiveReports.TextBox
    Private WithEvents EnId As DataDynamics.ActiveReports.TextBox
    Private WithEvents Label5 As DataDynamics.ActiveReports.Label
    Private WithEvents EnClient As DataDynamics.ActiveReports.TextBox
    Private WithEvents Label4 As DataDynamics.ActiveReports.Label
    Private WithEvents Label1 As DataDynamics.ActiveReports.Label
    Private WithEvents Label6 As DataDynamics.ActiveReports.Label
    Private WithEvents Label7 As DataDynamics.ActiveReports.Label
    Private WithEvents EnTestDate As DataDynamics.ActiveReports.TextBox
    Private WithEvents EnResult As DataDynamics.ActiveReports.TextBox
    Private WithEvents EnGoal As DataDynamics.ActiveReports.TextBox
    Private WithEvents EnF0 As DataDynamics.ActiveReports.TextBox
    Private WithEvents EnF1 As DataDynamics.ActiveReports.TextBox
    Private WithEvents EnF2 As DataDynamics.ActiveReports.TextBox
    Private WithEvents EnF3 As DataDynamics.ActiveReports.TextBox
    Private WithEvents EnF4 As DataDynamics.ActiveReports.TextBox
    Private WithEvents EnF5 As DataDynamics.ActiveReports.TextBox
    Private WithEvents EnF6 As DataDynamics.ActiveReports.TextBox
    Private WithEvents EnF7 As DataDynamics.ActiveReports.TextBox
    Private WithEvents EnF8 As DataDynamics.ActiveReports.TextBox
    Private WithEvents EnF9 As DataDynamics.ActiveReports.TextBox
    Private WithEvents LNotes As DataDynamics.ActiveReports.Label
    Private WithEvents EnNotes As DataDynamics.ActiveReports.TextBox
    Private WithEvents LF0 As DataDynamics.ActiveReports.TextBox
    Private WithEvents LF1 As DataDynamics.ActiveReports.TextBox
    Private WithEvents LF2 As DataDynamics.ActiveReports.TextBox
    Private WithEvents LF3 As DataDynamics.ActiveReports.TextBox
    Private WithEvents LF4 As DataDynamics.ActiveReports.TextBox
    Private WithEvents LF5 As DataDynamics.ActiveReports.TextBox
    Private WithEvents LF6 As DataDynamics.ActiveReports.TextBox
    Private WithEvents LF7 As DataDynamics.ActiveReports.TextBox
    Private WithEvents LF8 As DataDynamics.ActiveReports.TextBox
    Private WithEvents LF9 As DataDynamics.ActiveReports.TextBox
    Private WithEvents Box As DataDynamics.ActiveReports.Shape
    Private WithEvents EnF10 As DataDynamics.ActiveReports.TextBox
    Private WithEvents EnF11 As DataDynamics.ActiveReports.TextBox
    Private WithEvents EnF12 As DataDynamics.ActiveReports.TextBox
    Private WithEvents EnF13 As DataDynamics.ActiveReports.TextBox
    Private WithEvents EnF14 As DataDynamics.ActiveReports.TextBox
    Private WithEvents EnF15 As DataDynamics.ActiveReports.TextBox
    Private WithEvents EnF16 As DataDynamics.ActiveReports.TextBox
    Private WithEvents EnF17 As DataDynamics.ActiveReports.TextBox
    Private WithEvents EnF18 As DataDynamics.ActiveReports.TextBox
    Private WithEvents EnF19 As DataDynamics.ActiveReports.TextBox
    Private WithEvents LF10 As DataDynamics.ActiveReports.TextBox
    Private WithEvents LF11 As DataDynamics.ActiveReports.TextBox
    Private WithEvents LF12 As DataDynamics.ActiveReports.TextBox
    Private WithEvents LF13 As DataDynamics.ActiveReports.TextBox
    Private WithEvents LF14 As DataDynamics.ActiveReports.TextBox
    Private WithEvents LF15 As DataDynamics.ActiveReports.TextBox
    Private WithEvents LF16 As DataDynamics.ActiveReports.TextBox
    Private WithEvents LF17 As DataDynamics.ActiveReports.TextBox
    Private WithEvents LF18 As DataDynamics.ActiveReports.TextBox
    Private WithEvents LF19 As DataDynamics.ActiveReports.TextBox
    Private WithEvents LF20 As DataDynamics.ActiveReports.TextBox
    Private WithEvents EnF20 As DataDynamics.ActiveReports.TextBox
    Private WithEvents Label12 As DataDynamics.ActiveReports.Label
    Private WithEvents EnProvidedBy As DataDynamics.ActiveReports.TextBox
    Private WithEvents Label11 As DataDynamics.ActiveReports.Label
    Private WithEvents LFacility As DataDynamics.ActiveReports.Label
    Private WithEvents Label10 As DataDynamics.ActiveReports.Label
End Class
