<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class RPExerciseGridBlank
    Inherits DataDynamics.ActiveReports.ActiveReport

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
        End If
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
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(RPExerciseGridBlank))
        Me.PageHeader1 = New DataDynamics.ActiveReports.PageHeader
        Me.Line1 = New DataDynamics.ActiveReports.Line
        Me.Label1 = New DataDynamics.ActiveReports.Label
        Me.Label2 = New DataDynamics.ActiveReports.Label
        Me.Label3 = New DataDynamics.ActiveReports.Label
        Me.Label4 = New DataDynamics.ActiveReports.Label
        Me.Line2 = New DataDynamics.ActiveReports.Line
        Me.Line3 = New DataDynamics.ActiveReports.Line
        Me.Line4 = New DataDynamics.ActiveReports.Line
        Me.Label5 = New DataDynamics.ActiveReports.Label
        Me.Label6 = New DataDynamics.ActiveReports.Label
        Me.Label7 = New DataDynamics.ActiveReports.Label
        Me.Line5 = New DataDynamics.ActiveReports.Line
        Me.Line6 = New DataDynamics.ActiveReports.Line
        Me.Line7 = New DataDynamics.ActiveReports.Line
        Me.Label8 = New DataDynamics.ActiveReports.Label
        Me.Label9 = New DataDynamics.ActiveReports.Label
        Me.Label10 = New DataDynamics.ActiveReports.Label
        Me.Line8 = New DataDynamics.ActiveReports.Line
        Me.Line9 = New DataDynamics.ActiveReports.Line
        Me.Line10 = New DataDynamics.ActiveReports.Line
        Me.Label11 = New DataDynamics.ActiveReports.Label
        Me.Label12 = New DataDynamics.ActiveReports.Label
        Me.Label13 = New DataDynamics.ActiveReports.Label
        Me.Line11 = New DataDynamics.ActiveReports.Line
        Me.Line12 = New DataDynamics.ActiveReports.Line
        Me.Line13 = New DataDynamics.ActiveReports.Line
        Me.Label14 = New DataDynamics.ActiveReports.Label
        Me.Label15 = New DataDynamics.ActiveReports.Label
        Me.Label16 = New DataDynamics.ActiveReports.Label
        Me.Line14 = New DataDynamics.ActiveReports.Line
        Me.Line15 = New DataDynamics.ActiveReports.Line
        Me.Line16 = New DataDynamics.ActiveReports.Line
        Me.Label17 = New DataDynamics.ActiveReports.Label
        Me.Label18 = New DataDynamics.ActiveReports.Label
        Me.Label19 = New DataDynamics.ActiveReports.Label
        Me.Line17 = New DataDynamics.ActiveReports.Line
        Me.Line18 = New DataDynamics.ActiveReports.Line
        Me.Line19 = New DataDynamics.ActiveReports.Line
        Me.Label20 = New DataDynamics.ActiveReports.Label
        Me.Label21 = New DataDynamics.ActiveReports.Label
        Me.Label22 = New DataDynamics.ActiveReports.Label
        Me.Line20 = New DataDynamics.ActiveReports.Line
        Me.Line21 = New DataDynamics.ActiveReports.Line
        Me.Line22 = New DataDynamics.ActiveReports.Line
        Me.Label23 = New DataDynamics.ActiveReports.Label
        Me.Label24 = New DataDynamics.ActiveReports.Label
        Me.Label25 = New DataDynamics.ActiveReports.Label
        Me.Line23 = New DataDynamics.ActiveReports.Line
        Me.Line24 = New DataDynamics.ActiveReports.Line
        Me.Line25 = New DataDynamics.ActiveReports.Line
        Me.Label26 = New DataDynamics.ActiveReports.Label
        Me.Label27 = New DataDynamics.ActiveReports.Label
        Me.Label28 = New DataDynamics.ActiveReports.Label
        Me.Line26 = New DataDynamics.ActiveReports.Line
        Me.Line27 = New DataDynamics.ActiveReports.Line
        Me.Line28 = New DataDynamics.ActiveReports.Line
        Me.Line29 = New DataDynamics.ActiveReports.Line
        Me.Label29 = New DataDynamics.ActiveReports.Label
        Me.Label30 = New DataDynamics.ActiveReports.Label
        Me.Line67 = New DataDynamics.ActiveReports.Line
        Me.Label31 = New DataDynamics.ActiveReports.Label
        Me.Label32 = New DataDynamics.ActiveReports.Label
        Me.Label33 = New DataDynamics.ActiveReports.Label
        Me.Line68 = New DataDynamics.ActiveReports.Line
        Me.Line69 = New DataDynamics.ActiveReports.Line
        Me.Line70 = New DataDynamics.ActiveReports.Line
        Me.Detail1 = New DataDynamics.ActiveReports.Detail
        Me.Line30 = New DataDynamics.ActiveReports.Line
        Me.Line31 = New DataDynamics.ActiveReports.Line
        Me.Line32 = New DataDynamics.ActiveReports.Line
        Me.Line33 = New DataDynamics.ActiveReports.Line
        Me.Line34 = New DataDynamics.ActiveReports.Line
        Me.Line35 = New DataDynamics.ActiveReports.Line
        Me.Line36 = New DataDynamics.ActiveReports.Line
        Me.Line37 = New DataDynamics.ActiveReports.Line
        Me.Line38 = New DataDynamics.ActiveReports.Line
        Me.Line39 = New DataDynamics.ActiveReports.Line
        Me.Line40 = New DataDynamics.ActiveReports.Line
        Me.Line41 = New DataDynamics.ActiveReports.Line
        Me.Line42 = New DataDynamics.ActiveReports.Line
        Me.Line43 = New DataDynamics.ActiveReports.Line
        Me.Line44 = New DataDynamics.ActiveReports.Line
        Me.Line45 = New DataDynamics.ActiveReports.Line
        Me.Line46 = New DataDynamics.ActiveReports.Line
        Me.Line47 = New DataDynamics.ActiveReports.Line
        Me.Line48 = New DataDynamics.ActiveReports.Line
        Me.Line49 = New DataDynamics.ActiveReports.Line
        Me.Line50 = New DataDynamics.ActiveReports.Line
        Me.Line51 = New DataDynamics.ActiveReports.Line
        Me.Line52 = New DataDynamics.ActiveReports.Line
        Me.Line53 = New DataDynamics.ActiveReports.Line
        Me.Line54 = New DataDynamics.ActiveReports.Line
        Me.Line55 = New DataDynamics.ActiveReports.Line
        Me.Line56 = New DataDynamics.ActiveReports.Line
        Me.Line57 = New DataDynamics.ActiveReports.Line
        Me.Line58 = New DataDynamics.ActiveReports.Line
        Me.Line59 = New DataDynamics.ActiveReports.Line
        Me.Line60 = New DataDynamics.ActiveReports.Line
        Me.Line61 = New DataDynamics.ActiveReports.Line
        Me.Line62 = New DataDynamics.ActiveReports.Line
        Me.Line63 = New DataDynamics.ActiveReports.Line
        Me.Line64 = New DataDynamics.ActiveReports.Line
        Me.Line65 = New DataDynamics.ActiveReports.Line
        Me.Line66 = New DataDynamics.ActiveReports.Line
        Me.EnNumber = New DataDynamics.ActiveReports.TextBox
        Me.Line71 = New DataDynamics.ActiveReports.Line
        Me.Line72 = New DataDynamics.ActiveReports.Line
        Me.Line73 = New DataDynamics.ActiveReports.Line
        Me.Line74 = New DataDynamics.ActiveReports.Line
        Me.PageFooter1 = New DataDynamics.ActiveReports.PageFooter
        Me.LWarning = New DataDynamics.ActiveReports.Label
        Me.LFacility = New DataDynamics.ActiveReports.Label
        Me.LCopyright = New DataDynamics.ActiveReports.Label
        Me.EnProvidedBy = New DataDynamics.ActiveReports.TextBox
        Me.Label34 = New DataDynamics.ActiveReports.Label
        CType(Me.Label1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label22, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label23, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label24, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label25, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label26, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label27, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label28, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label29, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label30, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label31, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label32, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label33, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EnNumber, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LWarning, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LFacility, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LCopyright, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EnProvidedBy, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label34, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'PageHeader1
        '
        Me.PageHeader1.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.Line1, Me.Label1, Me.Label2, Me.Label3, Me.Label4, Me.Line2, Me.Line3, Me.Line4, Me.Label5, Me.Label6, Me.Label7, Me.Line5, Me.Line6, Me.Line7, Me.Label8, Me.Label9, Me.Label10, Me.Line8, Me.Line9, Me.Line10, Me.Label11, Me.Label12, Me.Label13, Me.Line11, Me.Line12, Me.Line13, Me.Label14, Me.Label15, Me.Label16, Me.Line14, Me.Line15, Me.Line16, Me.Label17, Me.Label18, Me.Label19, Me.Line17, Me.Line18, Me.Line19, Me.Label20, Me.Label21, Me.Label22, Me.Line20, Me.Line21, Me.Line22, Me.Label23, Me.Label24, Me.Label25, Me.Line23, Me.Line24, Me.Line25, Me.Label26, Me.Label27, Me.Label28, Me.Line26, Me.Line27, Me.Line28, Me.Line29, Me.Label29, Me.Label30, Me.Line67, Me.Label31, Me.Label32, Me.Label33, Me.Line68, Me.Line69, Me.Line70})
        Me.PageHeader1.Height = 1.135!
        Me.PageHeader1.Name = "PageHeader1"
        '
        'Line1
        '
        Me.Line1.Height = 1.125!
        Me.Line1.Left = 2.5!
        Me.Line1.LineWeight = 2.0!
        Me.Line1.Name = "Line1"
        Me.Line1.Top = 0.02083333!
        Me.Line1.Width = 0.0!
        Me.Line1.X1 = 2.5!
        Me.Line1.X2 = 2.5!
        Me.Line1.Y1 = 0.02083333!
        Me.Line1.Y2 = 1.145833!
        '
        'Label1
        '
        Me.Label1.Angle = 900
        Me.Label1.Height = 0.375!
        Me.Label1.HyperLink = Nothing
        Me.Label1.Left = 2.5!
        Me.Label1.Name = "Label1"
        Me.Label1.Style = "font-size: 11.25pt; text-align: left; vertical-align: bottom"
        Me.Label1.Text = "Sets"
        Me.Label1.Top = 0.75!
        Me.Label1.Width = 0.25!
        '
        'Label2
        '
        Me.Label2.Angle = 900
        Me.Label2.Height = 0.8125!
        Me.Label2.HyperLink = Nothing
        Me.Label2.Left = 2.75!
        Me.Label2.Name = "Label2"
        Me.Label2.Style = "font-size: 11.25pt; text-align: left; vertical-align: bottom"
        Me.Label2.Text = "Repetitions"
        Me.Label2.Top = 0.3125!
        Me.Label2.Width = 0.25!
        '
        'Label3
        '
        Me.Label3.Angle = 900
        Me.Label3.Height = 0.5625!
        Me.Label3.HyperLink = Nothing
        Me.Label3.Left = 3.0!
        Me.Label3.Name = "Label3"
        Me.Label3.Style = "font-size: 11.25pt; text-align: left; vertical-align: bottom"
        Me.Label3.Text = "Weight"
        Me.Label3.Top = 0.5625!
        Me.Label3.Width = 0.25!
        '
        'Label4
        '
        Me.Label4.Height = 0.1875!
        Me.Label4.HyperLink = Nothing
        Me.Label4.Left = 1.875!
        Me.Label4.Name = "Label4"
        Me.Label4.Style = "font-size: 11.25pt; text-align: right"
        Me.Label4.Text = "Date:"
        Me.Label4.Top = 0.0625!
        Me.Label4.Width = 0.5625!
        '
        'Line2
        '
        Me.Line2.Height = 0.8125!
        Me.Line2.Left = 2.75!
        Me.Line2.LineWeight = 1.0!
        Me.Line2.Name = "Line2"
        Me.Line2.Top = 0.3125!
        Me.Line2.Width = 0.0!
        Me.Line2.X1 = 2.75!
        Me.Line2.X2 = 2.75!
        Me.Line2.Y1 = 0.3125!
        Me.Line2.Y2 = 1.125!
        '
        'Line3
        '
        Me.Line3.Height = 0.8125!
        Me.Line3.Left = 3.0!
        Me.Line3.LineWeight = 1.0!
        Me.Line3.Name = "Line3"
        Me.Line3.Top = 0.3125!
        Me.Line3.Width = 0.0!
        Me.Line3.X1 = 3.0!
        Me.Line3.X2 = 3.0!
        Me.Line3.Y1 = 0.3125!
        Me.Line3.Y2 = 1.125!
        '
        'Line4
        '
        Me.Line4.Height = 1.125!
        Me.Line4.Left = 3.25!
        Me.Line4.LineWeight = 2.0!
        Me.Line4.Name = "Line4"
        Me.Line4.Top = 0.02083333!
        Me.Line4.Width = 0.0!
        Me.Line4.X1 = 3.25!
        Me.Line4.X2 = 3.25!
        Me.Line4.Y1 = 0.02083333!
        Me.Line4.Y2 = 1.145833!
        '
        'Label5
        '
        Me.Label5.Angle = 900
        Me.Label5.Height = 0.375!
        Me.Label5.HyperLink = Nothing
        Me.Label5.Left = 3.25!
        Me.Label5.Name = "Label5"
        Me.Label5.Style = "font-size: 11.25pt; text-align: left; vertical-align: bottom"
        Me.Label5.Text = "Sets"
        Me.Label5.Top = 0.75!
        Me.Label5.Width = 0.25!
        '
        'Label6
        '
        Me.Label6.Angle = 900
        Me.Label6.Height = 0.8125!
        Me.Label6.HyperLink = Nothing
        Me.Label6.Left = 3.5!
        Me.Label6.Name = "Label6"
        Me.Label6.Style = "font-size: 11.25pt; text-align: left; vertical-align: bottom"
        Me.Label6.Text = "Repetitions"
        Me.Label6.Top = 0.3125!
        Me.Label6.Width = 0.25!
        '
        'Label7
        '
        Me.Label7.Angle = 900
        Me.Label7.Height = 0.5625!
        Me.Label7.HyperLink = Nothing
        Me.Label7.Left = 3.75!
        Me.Label7.Name = "Label7"
        Me.Label7.Style = "font-size: 11.25pt; text-align: left; vertical-align: bottom"
        Me.Label7.Text = "Weight"
        Me.Label7.Top = 0.5625!
        Me.Label7.Width = 0.25!
        '
        'Line5
        '
        Me.Line5.Height = 0.8125!
        Me.Line5.Left = 3.5!
        Me.Line5.LineWeight = 1.0!
        Me.Line5.Name = "Line5"
        Me.Line5.Top = 0.3125!
        Me.Line5.Width = 0.0!
        Me.Line5.X1 = 3.5!
        Me.Line5.X2 = 3.5!
        Me.Line5.Y1 = 0.3125!
        Me.Line5.Y2 = 1.125!
        '
        'Line6
        '
        Me.Line6.Height = 0.8125!
        Me.Line6.Left = 3.75!
        Me.Line6.LineWeight = 1.0!
        Me.Line6.Name = "Line6"
        Me.Line6.Top = 0.3125!
        Me.Line6.Width = 0.0!
        Me.Line6.X1 = 3.75!
        Me.Line6.X2 = 3.75!
        Me.Line6.Y1 = 0.3125!
        Me.Line6.Y2 = 1.125!
        '
        'Line7
        '
        Me.Line7.Height = 1.125!
        Me.Line7.Left = 4.0!
        Me.Line7.LineWeight = 2.0!
        Me.Line7.Name = "Line7"
        Me.Line7.Top = 0.02083333!
        Me.Line7.Width = 0.0!
        Me.Line7.X1 = 4.0!
        Me.Line7.X2 = 4.0!
        Me.Line7.Y1 = 0.02083333!
        Me.Line7.Y2 = 1.145833!
        '
        'Label8
        '
        Me.Label8.Angle = 900
        Me.Label8.Height = 0.375!
        Me.Label8.HyperLink = Nothing
        Me.Label8.Left = 4.0!
        Me.Label8.Name = "Label8"
        Me.Label8.Style = "font-size: 11.25pt; text-align: left; vertical-align: bottom"
        Me.Label8.Text = "Sets"
        Me.Label8.Top = 0.75!
        Me.Label8.Width = 0.25!
        '
        'Label9
        '
        Me.Label9.Angle = 900
        Me.Label9.Height = 0.8125!
        Me.Label9.HyperLink = Nothing
        Me.Label9.Left = 4.25!
        Me.Label9.Name = "Label9"
        Me.Label9.Style = "font-size: 11.25pt; text-align: left; vertical-align: bottom"
        Me.Label9.Text = "Repetitions"
        Me.Label9.Top = 0.3125!
        Me.Label9.Width = 0.25!
        '
        'Label10
        '
        Me.Label10.Angle = 900
        Me.Label10.Height = 0.5625!
        Me.Label10.HyperLink = Nothing
        Me.Label10.Left = 4.5!
        Me.Label10.Name = "Label10"
        Me.Label10.Style = "font-size: 11.25pt; text-align: left; vertical-align: bottom"
        Me.Label10.Text = "Weight"
        Me.Label10.Top = 0.5625!
        Me.Label10.Width = 0.25!
        '
        'Line8
        '
        Me.Line8.Height = 0.8125!
        Me.Line8.Left = 4.25!
        Me.Line8.LineWeight = 1.0!
        Me.Line8.Name = "Line8"
        Me.Line8.Top = 0.3125!
        Me.Line8.Width = 0.0!
        Me.Line8.X1 = 4.25!
        Me.Line8.X2 = 4.25!
        Me.Line8.Y1 = 0.3125!
        Me.Line8.Y2 = 1.125!
        '
        'Line9
        '
        Me.Line9.Height = 0.8125!
        Me.Line9.Left = 4.5!
        Me.Line9.LineWeight = 1.0!
        Me.Line9.Name = "Line9"
        Me.Line9.Top = 0.3125!
        Me.Line9.Width = 0.0!
        Me.Line9.X1 = 4.5!
        Me.Line9.X2 = 4.5!
        Me.Line9.Y1 = 0.3125!
        Me.Line9.Y2 = 1.125!
        '
        'Line10
        '
        Me.Line10.Height = 1.125!
        Me.Line10.Left = 4.75!
        Me.Line10.LineWeight = 2.0!
        Me.Line10.Name = "Line10"
        Me.Line10.Top = 0.02083333!
        Me.Line10.Width = 0.0!
        Me.Line10.X1 = 4.75!
        Me.Line10.X2 = 4.75!
        Me.Line10.Y1 = 0.02083333!
        Me.Line10.Y2 = 1.145833!
        '
        'Label11
        '
        Me.Label11.Angle = 900
        Me.Label11.Height = 0.375!
        Me.Label11.HyperLink = Nothing
        Me.Label11.Left = 4.75!
        Me.Label11.Name = "Label11"
        Me.Label11.Style = "font-size: 11.25pt; text-align: left; vertical-align: bottom"
        Me.Label11.Text = "Sets"
        Me.Label11.Top = 0.75!
        Me.Label11.Width = 0.25!
        '
        'Label12
        '
        Me.Label12.Angle = 900
        Me.Label12.Height = 0.8125!
        Me.Label12.HyperLink = Nothing
        Me.Label12.Left = 5.0!
        Me.Label12.Name = "Label12"
        Me.Label12.Style = "font-size: 11.25pt; text-align: left; vertical-align: bottom"
        Me.Label12.Text = "Repetitions"
        Me.Label12.Top = 0.3125!
        Me.Label12.Width = 0.25!
        '
        'Label13
        '
        Me.Label13.Angle = 900
        Me.Label13.Height = 0.5625!
        Me.Label13.HyperLink = Nothing
        Me.Label13.Left = 5.25!
        Me.Label13.Name = "Label13"
        Me.Label13.Style = "font-size: 11.25pt; text-align: left; vertical-align: bottom"
        Me.Label13.Text = "Weight"
        Me.Label13.Top = 0.5625!
        Me.Label13.Width = 0.25!
        '
        'Line11
        '
        Me.Line11.Height = 0.8125!
        Me.Line11.Left = 5.0!
        Me.Line11.LineWeight = 1.0!
        Me.Line11.Name = "Line11"
        Me.Line11.Top = 0.3125!
        Me.Line11.Width = 0.0!
        Me.Line11.X1 = 5.0!
        Me.Line11.X2 = 5.0!
        Me.Line11.Y1 = 0.3125!
        Me.Line11.Y2 = 1.125!
        '
        'Line12
        '
        Me.Line12.Height = 0.8125!
        Me.Line12.Left = 5.25!
        Me.Line12.LineWeight = 1.0!
        Me.Line12.Name = "Line12"
        Me.Line12.Top = 0.3125!
        Me.Line12.Width = 0.0!
        Me.Line12.X1 = 5.25!
        Me.Line12.X2 = 5.25!
        Me.Line12.Y1 = 0.3125!
        Me.Line12.Y2 = 1.125!
        '
        'Line13
        '
        Me.Line13.Height = 1.125!
        Me.Line13.Left = 5.5!
        Me.Line13.LineWeight = 2.0!
        Me.Line13.Name = "Line13"
        Me.Line13.Top = 0.02083333!
        Me.Line13.Width = 0.0!
        Me.Line13.X1 = 5.5!
        Me.Line13.X2 = 5.5!
        Me.Line13.Y1 = 0.02083333!
        Me.Line13.Y2 = 1.145833!
        '
        'Label14
        '
        Me.Label14.Angle = 900
        Me.Label14.Height = 0.375!
        Me.Label14.HyperLink = Nothing
        Me.Label14.Left = 5.5!
        Me.Label14.Name = "Label14"
        Me.Label14.Style = "font-size: 11.25pt; text-align: left; vertical-align: bottom"
        Me.Label14.Text = "Sets"
        Me.Label14.Top = 0.75!
        Me.Label14.Width = 0.25!
        '
        'Label15
        '
        Me.Label15.Angle = 900
        Me.Label15.Height = 0.8125!
        Me.Label15.HyperLink = Nothing
        Me.Label15.Left = 5.75!
        Me.Label15.Name = "Label15"
        Me.Label15.Style = "font-size: 11.25pt; text-align: left; vertical-align: bottom"
        Me.Label15.Text = "Repetitions"
        Me.Label15.Top = 0.3125!
        Me.Label15.Width = 0.25!
        '
        'Label16
        '
        Me.Label16.Angle = 900
        Me.Label16.Height = 0.5625!
        Me.Label16.HyperLink = Nothing
        Me.Label16.Left = 6.0!
        Me.Label16.Name = "Label16"
        Me.Label16.Style = "font-size: 11.25pt; text-align: left; vertical-align: bottom"
        Me.Label16.Text = "Weight"
        Me.Label16.Top = 0.5625!
        Me.Label16.Width = 0.25!
        '
        'Line14
        '
        Me.Line14.Height = 0.8125!
        Me.Line14.Left = 5.75!
        Me.Line14.LineWeight = 1.0!
        Me.Line14.Name = "Line14"
        Me.Line14.Top = 0.3125!
        Me.Line14.Width = 0.0!
        Me.Line14.X1 = 5.75!
        Me.Line14.X2 = 5.75!
        Me.Line14.Y1 = 0.3125!
        Me.Line14.Y2 = 1.125!
        '
        'Line15
        '
        Me.Line15.Height = 0.8125!
        Me.Line15.Left = 6.0!
        Me.Line15.LineWeight = 1.0!
        Me.Line15.Name = "Line15"
        Me.Line15.Top = 0.3125!
        Me.Line15.Width = 0.0!
        Me.Line15.X1 = 6.0!
        Me.Line15.X2 = 6.0!
        Me.Line15.Y1 = 0.3125!
        Me.Line15.Y2 = 1.125!
        '
        'Line16
        '
        Me.Line16.Height = 1.125!
        Me.Line16.Left = 6.25!
        Me.Line16.LineWeight = 2.0!
        Me.Line16.Name = "Line16"
        Me.Line16.Top = 0.02083333!
        Me.Line16.Width = 0.0!
        Me.Line16.X1 = 6.25!
        Me.Line16.X2 = 6.25!
        Me.Line16.Y1 = 0.02083333!
        Me.Line16.Y2 = 1.145833!
        '
        'Label17
        '
        Me.Label17.Angle = 900
        Me.Label17.Height = 0.375!
        Me.Label17.HyperLink = Nothing
        Me.Label17.Left = 6.25!
        Me.Label17.Name = "Label17"
        Me.Label17.Style = "font-size: 11.25pt; text-align: left; vertical-align: bottom"
        Me.Label17.Text = "Sets"
        Me.Label17.Top = 0.75!
        Me.Label17.Width = 0.25!
        '
        'Label18
        '
        Me.Label18.Angle = 900
        Me.Label18.Height = 0.8125!
        Me.Label18.HyperLink = Nothing
        Me.Label18.Left = 6.5!
        Me.Label18.Name = "Label18"
        Me.Label18.Style = "font-size: 11.25pt; text-align: left; vertical-align: bottom"
        Me.Label18.Text = "Repetitions"
        Me.Label18.Top = 0.3125!
        Me.Label18.Width = 0.25!
        '
        'Label19
        '
        Me.Label19.Angle = 900
        Me.Label19.Height = 0.5625!
        Me.Label19.HyperLink = Nothing
        Me.Label19.Left = 6.75!
        Me.Label19.Name = "Label19"
        Me.Label19.Style = "font-size: 11.25pt; text-align: left; vertical-align: bottom"
        Me.Label19.Text = "Weight"
        Me.Label19.Top = 0.5625!
        Me.Label19.Width = 0.25!
        '
        'Line17
        '
        Me.Line17.Height = 0.8125!
        Me.Line17.Left = 6.5!
        Me.Line17.LineWeight = 1.0!
        Me.Line17.Name = "Line17"
        Me.Line17.Top = 0.3125!
        Me.Line17.Width = 0.0!
        Me.Line17.X1 = 6.5!
        Me.Line17.X2 = 6.5!
        Me.Line17.Y1 = 0.3125!
        Me.Line17.Y2 = 1.125!
        '
        'Line18
        '
        Me.Line18.Height = 0.8125!
        Me.Line18.Left = 6.75!
        Me.Line18.LineWeight = 1.0!
        Me.Line18.Name = "Line18"
        Me.Line18.Top = 0.3125!
        Me.Line18.Width = 0.0!
        Me.Line18.X1 = 6.75!
        Me.Line18.X2 = 6.75!
        Me.Line18.Y1 = 0.3125!
        Me.Line18.Y2 = 1.125!
        '
        'Line19
        '
        Me.Line19.Height = 1.125!
        Me.Line19.Left = 7.0!
        Me.Line19.LineWeight = 2.0!
        Me.Line19.Name = "Line19"
        Me.Line19.Top = 0.02083333!
        Me.Line19.Width = 0.0!
        Me.Line19.X1 = 7.0!
        Me.Line19.X2 = 7.0!
        Me.Line19.Y1 = 0.02083333!
        Me.Line19.Y2 = 1.145833!
        '
        'Label20
        '
        Me.Label20.Angle = 900
        Me.Label20.Height = 0.375!
        Me.Label20.HyperLink = Nothing
        Me.Label20.Left = 7.0!
        Me.Label20.Name = "Label20"
        Me.Label20.Style = "font-size: 11.25pt; text-align: left; vertical-align: bottom"
        Me.Label20.Text = "Sets"
        Me.Label20.Top = 0.75!
        Me.Label20.Width = 0.25!
        '
        'Label21
        '
        Me.Label21.Angle = 900
        Me.Label21.Height = 0.8125!
        Me.Label21.HyperLink = Nothing
        Me.Label21.Left = 7.25!
        Me.Label21.Name = "Label21"
        Me.Label21.Style = "font-size: 11.25pt; text-align: left; vertical-align: bottom"
        Me.Label21.Text = "Repetitions"
        Me.Label21.Top = 0.3125!
        Me.Label21.Width = 0.25!
        '
        'Label22
        '
        Me.Label22.Angle = 900
        Me.Label22.Height = 0.5625!
        Me.Label22.HyperLink = Nothing
        Me.Label22.Left = 7.5!
        Me.Label22.Name = "Label22"
        Me.Label22.Style = "font-size: 11.25pt; text-align: left; vertical-align: bottom"
        Me.Label22.Text = "Weight"
        Me.Label22.Top = 0.5625!
        Me.Label22.Width = 0.25!
        '
        'Line20
        '
        Me.Line20.Height = 0.8125!
        Me.Line20.Left = 7.25!
        Me.Line20.LineWeight = 1.0!
        Me.Line20.Name = "Line20"
        Me.Line20.Top = 0.3125!
        Me.Line20.Width = 0.0!
        Me.Line20.X1 = 7.25!
        Me.Line20.X2 = 7.25!
        Me.Line20.Y1 = 0.3125!
        Me.Line20.Y2 = 1.125!
        '
        'Line21
        '
        Me.Line21.Height = 0.8125!
        Me.Line21.Left = 7.5!
        Me.Line21.LineWeight = 1.0!
        Me.Line21.Name = "Line21"
        Me.Line21.Top = 0.3125!
        Me.Line21.Width = 0.0!
        Me.Line21.X1 = 7.5!
        Me.Line21.X2 = 7.5!
        Me.Line21.Y1 = 0.3125!
        Me.Line21.Y2 = 1.125!
        '
        'Line22
        '
        Me.Line22.Height = 1.125!
        Me.Line22.Left = 7.75!
        Me.Line22.LineWeight = 2.0!
        Me.Line22.Name = "Line22"
        Me.Line22.Top = 0.02083333!
        Me.Line22.Width = 0.0!
        Me.Line22.X1 = 7.75!
        Me.Line22.X2 = 7.75!
        Me.Line22.Y1 = 0.02083333!
        Me.Line22.Y2 = 1.145833!
        '
        'Label23
        '
        Me.Label23.Angle = 900
        Me.Label23.Height = 0.375!
        Me.Label23.HyperLink = Nothing
        Me.Label23.Left = 7.75!
        Me.Label23.Name = "Label23"
        Me.Label23.Style = "font-size: 11.25pt; text-align: left; vertical-align: bottom"
        Me.Label23.Text = "Sets"
        Me.Label23.Top = 0.75!
        Me.Label23.Width = 0.25!
        '
        'Label24
        '
        Me.Label24.Angle = 900
        Me.Label24.Height = 0.8125!
        Me.Label24.HyperLink = Nothing
        Me.Label24.Left = 8.0!
        Me.Label24.Name = "Label24"
        Me.Label24.Style = "font-size: 11.25pt; text-align: left; vertical-align: bottom"
        Me.Label24.Text = "Repetitions"
        Me.Label24.Top = 0.3125!
        Me.Label24.Width = 0.25!
        '
        'Label25
        '
        Me.Label25.Angle = 900
        Me.Label25.Height = 0.5625!
        Me.Label25.HyperLink = Nothing
        Me.Label25.Left = 8.25!
        Me.Label25.Name = "Label25"
        Me.Label25.Style = "font-size: 11.25pt; text-align: left; vertical-align: bottom"
        Me.Label25.Text = "Weight"
        Me.Label25.Top = 0.5625!
        Me.Label25.Width = 0.25!
        '
        'Line23
        '
        Me.Line23.Height = 0.8125!
        Me.Line23.Left = 8.0!
        Me.Line23.LineWeight = 1.0!
        Me.Line23.Name = "Line23"
        Me.Line23.Top = 0.3125!
        Me.Line23.Width = 0.0!
        Me.Line23.X1 = 8.0!
        Me.Line23.X2 = 8.0!
        Me.Line23.Y1 = 0.3125!
        Me.Line23.Y2 = 1.125!
        '
        'Line24
        '
        Me.Line24.Height = 0.8125!
        Me.Line24.Left = 8.25!
        Me.Line24.LineWeight = 1.0!
        Me.Line24.Name = "Line24"
        Me.Line24.Top = 0.3125!
        Me.Line24.Width = 0.0!
        Me.Line24.X1 = 8.25!
        Me.Line24.X2 = 8.25!
        Me.Line24.Y1 = 0.3125!
        Me.Line24.Y2 = 1.125!
        '
        'Line25
        '
        Me.Line25.Height = 1.125!
        Me.Line25.Left = 8.5!
        Me.Line25.LineWeight = 2.0!
        Me.Line25.Name = "Line25"
        Me.Line25.Top = 0.02083333!
        Me.Line25.Width = 0.0!
        Me.Line25.X1 = 8.5!
        Me.Line25.X2 = 8.5!
        Me.Line25.Y1 = 0.02083333!
        Me.Line25.Y2 = 1.145833!
        '
        'Label26
        '
        Me.Label26.Angle = 900
        Me.Label26.Height = 0.375!
        Me.Label26.HyperLink = Nothing
        Me.Label26.Left = 8.5!
        Me.Label26.Name = "Label26"
        Me.Label26.Style = "font-size: 11.25pt; text-align: left; vertical-align: bottom"
        Me.Label26.Text = "Sets"
        Me.Label26.Top = 0.75!
        Me.Label26.Width = 0.25!
        '
        'Label27
        '
        Me.Label27.Angle = 900
        Me.Label27.Height = 0.8125!
        Me.Label27.HyperLink = Nothing
        Me.Label27.Left = 8.75!
        Me.Label27.Name = "Label27"
        Me.Label27.Style = "font-size: 11.25pt; text-align: left; vertical-align: bottom"
        Me.Label27.Text = "Repetitions"
        Me.Label27.Top = 0.3125!
        Me.Label27.Width = 0.25!
        '
        'Label28
        '
        Me.Label28.Angle = 900
        Me.Label28.Height = 0.5625!
        Me.Label28.HyperLink = Nothing
        Me.Label28.Left = 9.0!
        Me.Label28.Name = "Label28"
        Me.Label28.Style = "font-size: 11.25pt; text-align: left; vertical-align: bottom"
        Me.Label28.Text = "Weight"
        Me.Label28.Top = 0.5625!
        Me.Label28.Width = 0.25!
        '
        'Line26
        '
        Me.Line26.Height = 0.8125!
        Me.Line26.Left = 8.75!
        Me.Line26.LineWeight = 1.0!
        Me.Line26.Name = "Line26"
        Me.Line26.Top = 0.3125!
        Me.Line26.Width = 0.0!
        Me.Line26.X1 = 8.75!
        Me.Line26.X2 = 8.75!
        Me.Line26.Y1 = 0.3125!
        Me.Line26.Y2 = 1.125!
        '
        'Line27
        '
        Me.Line27.Height = 0.8125!
        Me.Line27.Left = 9.0!
        Me.Line27.LineWeight = 1.0!
        Me.Line27.Name = "Line27"
        Me.Line27.Top = 0.3125!
        Me.Line27.Width = 0.0!
        Me.Line27.X1 = 9.0!
        Me.Line27.X2 = 9.0!
        Me.Line27.Y1 = 0.3125!
        Me.Line27.Y2 = 1.125!
        '
        'Line28
        '
        Me.Line28.Height = 0!
        Me.Line28.Left = 2.5!
        Me.Line28.LineWeight = 1.0!
        Me.Line28.Name = "Line28"
        Me.Line28.Top = 0.3125!
        Me.Line28.Width = 7.5!
        Me.Line28.X1 = 2.5!
        Me.Line28.X2 = 10.0!
        Me.Line28.Y1 = 0.3125!
        Me.Line28.Y2 = 0.3125!
        '
        'Line29
        '
        Me.Line29.Height = 0!
        Me.Line29.Left = 0.0!
        Me.Line29.LineWeight = 2.0!
        Me.Line29.Name = "Line29"
        Me.Line29.Top = 1.125!
        Me.Line29.Width = 10.0!
        Me.Line29.X1 = 10.0!
        Me.Line29.X2 = 0.0!
        Me.Line29.Y1 = 1.125!
        Me.Line29.Y2 = 1.125!
        '
        'Label29
        '
        Me.Label29.Height = 0.1875!
        Me.Label29.HyperLink = Nothing
        Me.Label29.Left = 0.0!
        Me.Label29.Name = "Label29"
        Me.Label29.Style = "font-size: 11.25pt"
        Me.Label29.Text = "Workout Grid For:"
        Me.Label29.Top = 0.0!
        Me.Label29.Width = 1.375!
        '
        'Label30
        '
        Me.Label30.Height = 0.1875!
        Me.Label30.HyperLink = Nothing
        Me.Label30.Left = 0.3125!
        Me.Label30.Name = "Label30"
        Me.Label30.Style = "font-size: 11.25pt"
        Me.Label30.Text = "Exercise Name"
        Me.Label30.Top = 0.9375!
        Me.Label30.Width = 1.1875!
        '
        'Line67
        '
        Me.Line67.Height = 1.125!
        Me.Line67.Left = 9.25!
        Me.Line67.LineWeight = 2.0!
        Me.Line67.Name = "Line67"
        Me.Line67.Top = 0.02083333!
        Me.Line67.Width = 0.0!
        Me.Line67.X1 = 9.25!
        Me.Line67.X2 = 9.25!
        Me.Line67.Y1 = 0.02083333!
        Me.Line67.Y2 = 1.145833!
        '
        'Label31
        '
        Me.Label31.Angle = 900
        Me.Label31.Height = 0.375!
        Me.Label31.HyperLink = Nothing
        Me.Label31.Left = 9.25!
        Me.Label31.Name = "Label31"
        Me.Label31.Style = "font-size: 11.25pt; text-align: left; vertical-align: bottom"
        Me.Label31.Text = "Sets"
        Me.Label31.Top = 0.75!
        Me.Label31.Width = 0.25!
        '
        'Label32
        '
        Me.Label32.Angle = 900
        Me.Label32.Height = 0.8125!
        Me.Label32.HyperLink = Nothing
        Me.Label32.Left = 9.5!
        Me.Label32.Name = "Label32"
        Me.Label32.Style = "font-size: 11.25pt; text-align: left; vertical-align: bottom"
        Me.Label32.Text = "Repetitions"
        Me.Label32.Top = 0.3125!
        Me.Label32.Width = 0.25!
        '
        'Label33
        '
        Me.Label33.Angle = 900
        Me.Label33.Height = 0.5625!
        Me.Label33.HyperLink = Nothing
        Me.Label33.Left = 9.75!
        Me.Label33.Name = "Label33"
        Me.Label33.Style = "font-size: 11.25pt; text-align: left; vertical-align: bottom"
        Me.Label33.Text = "Weight"
        Me.Label33.Top = 0.5625!
        Me.Label33.Width = 0.25!
        '
        'Line68
        '
        Me.Line68.Height = 0.8125!
        Me.Line68.Left = 9.5!
        Me.Line68.LineWeight = 1.0!
        Me.Line68.Name = "Line68"
        Me.Line68.Top = 0.3125!
        Me.Line68.Width = 0.0!
        Me.Line68.X1 = 9.5!
        Me.Line68.X2 = 9.5!
        Me.Line68.Y1 = 0.3125!
        Me.Line68.Y2 = 1.125!
        '
        'Line69
        '
        Me.Line69.Height = 0.8125!
        Me.Line69.Left = 9.75!
        Me.Line69.LineWeight = 1.0!
        Me.Line69.Name = "Line69"
        Me.Line69.Top = 0.3125!
        Me.Line69.Width = 0.0!
        Me.Line69.X1 = 9.75!
        Me.Line69.X2 = 9.75!
        Me.Line69.Y1 = 0.3125!
        Me.Line69.Y2 = 1.125!
        '
        'Line70
        '
        Me.Line70.Height = 1.125!
        Me.Line70.Left = 10.0!
        Me.Line70.LineWeight = 2.0!
        Me.Line70.Name = "Line70"
        Me.Line70.Top = 0.02083333!
        Me.Line70.Width = 0.0!
        Me.Line70.X1 = 10.0!
        Me.Line70.X2 = 10.0!
        Me.Line70.Y1 = 0.02083333!
        Me.Line70.Y2 = 1.145833!
        '
        'Detail1
        '
        Me.Detail1.ColumnSpacing = 0.0!
        Me.Detail1.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.Line30, Me.Line31, Me.Line32, Me.Line33, Me.Line34, Me.Line35, Me.Line36, Me.Line37, Me.Line38, Me.Line39, Me.Line40, Me.Line41, Me.Line42, Me.Line43, Me.Line44, Me.Line45, Me.Line46, Me.Line47, Me.Line48, Me.Line49, Me.Line50, Me.Line51, Me.Line52, Me.Line53, Me.Line54, Me.Line55, Me.Line56, Me.Line57, Me.Line58, Me.Line59, Me.Line60, Me.Line61, Me.Line62, Me.Line63, Me.Line64, Me.Line65, Me.Line66, Me.EnNumber, Me.Line71, Me.Line72, Me.Line73, Me.Line74})
        Me.Detail1.Height = 0.26!
        Me.Detail1.Name = "Detail1"
        '
        'Line30
        '
        Me.Line30.Height = 0.25!
        Me.Line30.Left = 2.5!
        Me.Line30.LineWeight = 1.0!
        Me.Line30.Name = "Line30"
        Me.Line30.Top = 0.0!
        Me.Line30.Width = 0.0!
        Me.Line30.X1 = 2.5!
        Me.Line30.X2 = 2.5!
        Me.Line30.Y1 = 0.0!
        Me.Line30.Y2 = 0.25!
        '
        'Line31
        '
        Me.Line31.Height = 0.25!
        Me.Line31.Left = 2.5!
        Me.Line31.LineWeight = 2.0!
        Me.Line31.Name = "Line31"
        Me.Line31.Top = 0.0!
        Me.Line31.Width = 0.0!
        Me.Line31.X1 = 2.5!
        Me.Line31.X2 = 2.5!
        Me.Line31.Y1 = 0.0!
        Me.Line31.Y2 = 0.25!
        '
        'Line32
        '
        Me.Line32.Height = 0.25!
        Me.Line32.Left = 2.75!
        Me.Line32.LineWeight = 1.0!
        Me.Line32.Name = "Line32"
        Me.Line32.Top = 0.0!
        Me.Line32.Width = 0.0!
        Me.Line32.X1 = 2.75!
        Me.Line32.X2 = 2.75!
        Me.Line32.Y1 = 0.0!
        Me.Line32.Y2 = 0.25!
        '
        'Line33
        '
        Me.Line33.Height = 0.25!
        Me.Line33.Left = 3.0!
        Me.Line33.LineWeight = 1.0!
        Me.Line33.Name = "Line33"
        Me.Line33.Top = 0.0!
        Me.Line33.Width = 0.0!
        Me.Line33.X1 = 3.0!
        Me.Line33.X2 = 3.0!
        Me.Line33.Y1 = 0.0!
        Me.Line33.Y2 = 0.25!
        '
        'Line34
        '
        Me.Line34.Height = 0.25!
        Me.Line34.Left = 3.25!
        Me.Line34.LineWeight = 2.0!
        Me.Line34.Name = "Line34"
        Me.Line34.Top = 0.0!
        Me.Line34.Width = 0.0!
        Me.Line34.X1 = 3.25!
        Me.Line34.X2 = 3.25!
        Me.Line34.Y1 = 0.0!
        Me.Line34.Y2 = 0.25!
        '
        'Line35
        '
        Me.Line35.Height = 0.25!
        Me.Line35.Left = 3.5!
        Me.Line35.LineWeight = 1.0!
        Me.Line35.Name = "Line35"
        Me.Line35.Top = 0.0!
        Me.Line35.Width = 0.0!
        Me.Line35.X1 = 3.5!
        Me.Line35.X2 = 3.5!
        Me.Line35.Y1 = 0.0!
        Me.Line35.Y2 = 0.25!
        '
        'Line36
        '
        Me.Line36.Height = 0.25!
        Me.Line36.Left = 3.75!
        Me.Line36.LineWeight = 1.0!
        Me.Line36.Name = "Line36"
        Me.Line36.Top = 0.0!
        Me.Line36.Width = 0.0!
        Me.Line36.X1 = 3.75!
        Me.Line36.X2 = 3.75!
        Me.Line36.Y1 = 0.0!
        Me.Line36.Y2 = 0.25!
        '
        'Line37
        '
        Me.Line37.Height = 0.25!
        Me.Line37.Left = 3.75!
        Me.Line37.LineWeight = 1.0!
        Me.Line37.Name = "Line37"
        Me.Line37.Top = 0.0!
        Me.Line37.Width = 0.0!
        Me.Line37.X1 = 3.75!
        Me.Line37.X2 = 3.75!
        Me.Line37.Y1 = 0.0!
        Me.Line37.Y2 = 0.25!
        '
        'Line38
        '
        Me.Line38.Height = 0.25!
        Me.Line38.Left = 3.75!
        Me.Line38.LineWeight = 1.0!
        Me.Line38.Name = "Line38"
        Me.Line38.Top = 0.0!
        Me.Line38.Width = 0.0!
        Me.Line38.X1 = 3.75!
        Me.Line38.X2 = 3.75!
        Me.Line38.Y1 = 0.0!
        Me.Line38.Y2 = 0.25!
        '
        'Line39
        '
        Me.Line39.Height = 0.25!
        Me.Line39.Left = 4.0!
        Me.Line39.LineWeight = 2.0!
        Me.Line39.Name = "Line39"
        Me.Line39.Top = 0.0!
        Me.Line39.Width = 0.0!
        Me.Line39.X1 = 4.0!
        Me.Line39.X2 = 4.0!
        Me.Line39.Y1 = 0.0!
        Me.Line39.Y2 = 0.25!
        '
        'Line40
        '
        Me.Line40.Height = 0.25!
        Me.Line40.Left = 4.25!
        Me.Line40.LineWeight = 1.0!
        Me.Line40.Name = "Line40"
        Me.Line40.Top = 0.0!
        Me.Line40.Width = 0.0!
        Me.Line40.X1 = 4.25!
        Me.Line40.X2 = 4.25!
        Me.Line40.Y1 = 0.0!
        Me.Line40.Y2 = 0.25!
        '
        'Line41
        '
        Me.Line41.Height = 0.25!
        Me.Line41.Left = 4.5!
        Me.Line41.LineWeight = 1.0!
        Me.Line41.Name = "Line41"
        Me.Line41.Top = 0.0!
        Me.Line41.Width = 0.0!
        Me.Line41.X1 = 4.5!
        Me.Line41.X2 = 4.5!
        Me.Line41.Y1 = 0.0!
        Me.Line41.Y2 = 0.25!
        '
        'Line42
        '
        Me.Line42.Height = 0.25!
        Me.Line42.Left = 4.75!
        Me.Line42.LineWeight = 2.0!
        Me.Line42.Name = "Line42"
        Me.Line42.Top = 0.0!
        Me.Line42.Width = 0.0!
        Me.Line42.X1 = 4.75!
        Me.Line42.X2 = 4.75!
        Me.Line42.Y1 = 0.0!
        Me.Line42.Y2 = 0.25!
        '
        'Line43
        '
        Me.Line43.Height = 0.25!
        Me.Line43.Left = 5.0!
        Me.Line43.LineWeight = 1.0!
        Me.Line43.Name = "Line43"
        Me.Line43.Top = 0.0!
        Me.Line43.Width = 0.0!
        Me.Line43.X1 = 5.0!
        Me.Line43.X2 = 5.0!
        Me.Line43.Y1 = 0.0!
        Me.Line43.Y2 = 0.25!
        '
        'Line44
        '
        Me.Line44.Height = 0.25!
        Me.Line44.Left = 5.0!
        Me.Line44.LineWeight = 1.0!
        Me.Line44.Name = "Line44"
        Me.Line44.Top = 0.0!
        Me.Line44.Width = 0.0!
        Me.Line44.X1 = 5.0!
        Me.Line44.X2 = 5.0!
        Me.Line44.Y1 = 0.0!
        Me.Line44.Y2 = 0.25!
        '
        'Line45
        '
        Me.Line45.Height = 0.25!
        Me.Line45.Left = 5.0!
        Me.Line45.LineWeight = 1.0!
        Me.Line45.Name = "Line45"
        Me.Line45.Top = 0.0!
        Me.Line45.Width = 0.0!
        Me.Line45.X1 = 5.0!
        Me.Line45.X2 = 5.0!
        Me.Line45.Y1 = 0.0!
        Me.Line45.Y2 = 0.25!
        '
        'Line46
        '
        Me.Line46.Height = 0.25!
        Me.Line46.Left = 5.25!
        Me.Line46.LineWeight = 1.0!
        Me.Line46.Name = "Line46"
        Me.Line46.Top = 0.0!
        Me.Line46.Width = 0.0!
        Me.Line46.X1 = 5.25!
        Me.Line46.X2 = 5.25!
        Me.Line46.Y1 = 0.0!
        Me.Line46.Y2 = 0.25!
        '
        'Line47
        '
        Me.Line47.Height = 0.25!
        Me.Line47.Left = 5.5!
        Me.Line47.LineWeight = 2.0!
        Me.Line47.Name = "Line47"
        Me.Line47.Top = 0.0!
        Me.Line47.Width = 0.0!
        Me.Line47.X1 = 5.5!
        Me.Line47.X2 = 5.5!
        Me.Line47.Y1 = 0.0!
        Me.Line47.Y2 = 0.25!
        '
        'Line48
        '
        Me.Line48.Height = 0.25!
        Me.Line48.Left = 5.75!
        Me.Line48.LineWeight = 1.0!
        Me.Line48.Name = "Line48"
        Me.Line48.Top = 0.0!
        Me.Line48.Width = 0.0!
        Me.Line48.X1 = 5.75!
        Me.Line48.X2 = 5.75!
        Me.Line48.Y1 = 0.0!
        Me.Line48.Y2 = 0.25!
        '
        'Line49
        '
        Me.Line49.Height = 0.25!
        Me.Line49.Left = 6.0!
        Me.Line49.LineWeight = 1.0!
        Me.Line49.Name = "Line49"
        Me.Line49.Top = 0.0!
        Me.Line49.Width = 0.0!
        Me.Line49.X1 = 6.0!
        Me.Line49.X2 = 6.0!
        Me.Line49.Y1 = 0.0!
        Me.Line49.Y2 = 0.25!
        '
        'Line50
        '
        Me.Line50.Height = 0.25!
        Me.Line50.Left = 6.25!
        Me.Line50.LineWeight = 1.0!
        Me.Line50.Name = "Line50"
        Me.Line50.Top = 0.0!
        Me.Line50.Width = 0.0!
        Me.Line50.X1 = 6.25!
        Me.Line50.X2 = 6.25!
        Me.Line50.Y1 = 0.0!
        Me.Line50.Y2 = 0.25!
        '
        'Line51
        '
        Me.Line51.Height = 0.25!
        Me.Line51.Left = 6.25!
        Me.Line51.LineWeight = 1.0!
        Me.Line51.Name = "Line51"
        Me.Line51.Top = 0.0!
        Me.Line51.Width = 0.0!
        Me.Line51.X1 = 6.25!
        Me.Line51.X2 = 6.25!
        Me.Line51.Y1 = 0.0!
        Me.Line51.Y2 = 0.25!
        '
        'Line52
        '
        Me.Line52.Height = 0.25!
        Me.Line52.Left = 6.25!
        Me.Line52.LineWeight = 2.0!
        Me.Line52.Name = "Line52"
        Me.Line52.Top = 0.0!
        Me.Line52.Width = 0.0!
        Me.Line52.X1 = 6.25!
        Me.Line52.X2 = 6.25!
        Me.Line52.Y1 = 0.0!
        Me.Line52.Y2 = 0.25!
        '
        'Line53
        '
        Me.Line53.Height = 0.25!
        Me.Line53.Left = 6.5!
        Me.Line53.LineWeight = 1.0!
        Me.Line53.Name = "Line53"
        Me.Line53.Top = 0.0!
        Me.Line53.Width = 0.0!
        Me.Line53.X1 = 6.5!
        Me.Line53.X2 = 6.5!
        Me.Line53.Y1 = 0.0!
        Me.Line53.Y2 = 0.25!
        '
        'Line54
        '
        Me.Line54.Height = 0.25!
        Me.Line54.Left = 6.75!
        Me.Line54.LineWeight = 1.0!
        Me.Line54.Name = "Line54"
        Me.Line54.Top = 0.0!
        Me.Line54.Width = 0.0!
        Me.Line54.X1 = 6.75!
        Me.Line54.X2 = 6.75!
        Me.Line54.Y1 = 0.0!
        Me.Line54.Y2 = 0.25!
        '
        'Line55
        '
        Me.Line55.Height = 0.25!
        Me.Line55.Left = 7.0!
        Me.Line55.LineWeight = 2.0!
        Me.Line55.Name = "Line55"
        Me.Line55.Top = 0.0!
        Me.Line55.Width = 0.0!
        Me.Line55.X1 = 7.0!
        Me.Line55.X2 = 7.0!
        Me.Line55.Y1 = 0.0!
        Me.Line55.Y2 = 0.25!
        '
        'Line56
        '
        Me.Line56.Height = 0.25!
        Me.Line56.Left = 7.25!
        Me.Line56.LineWeight = 1.0!
        Me.Line56.Name = "Line56"
        Me.Line56.Top = 0.0!
        Me.Line56.Width = 0.0!
        Me.Line56.X1 = 7.25!
        Me.Line56.X2 = 7.25!
        Me.Line56.Y1 = 0.0!
        Me.Line56.Y2 = 0.25!
        '
        'Line57
        '
        Me.Line57.Height = 0.25!
        Me.Line57.Left = 7.5!
        Me.Line57.LineWeight = 1.0!
        Me.Line57.Name = "Line57"
        Me.Line57.Top = 0.0!
        Me.Line57.Width = 0.0!
        Me.Line57.X1 = 7.5!
        Me.Line57.X2 = 7.5!
        Me.Line57.Y1 = 0.0!
        Me.Line57.Y2 = 0.25!
        '
        'Line58
        '
        Me.Line58.Height = 0.25!
        Me.Line58.Left = 7.5!
        Me.Line58.LineWeight = 1.0!
        Me.Line58.Name = "Line58"
        Me.Line58.Top = 0.0!
        Me.Line58.Width = 0.0!
        Me.Line58.X1 = 7.5!
        Me.Line58.X2 = 7.5!
        Me.Line58.Y1 = 0.0!
        Me.Line58.Y2 = 0.25!
        '
        'Line59
        '
        Me.Line59.Height = 0.25!
        Me.Line59.Left = 7.5!
        Me.Line59.LineWeight = 1.0!
        Me.Line59.Name = "Line59"
        Me.Line59.Top = 0.0!
        Me.Line59.Width = 0.0!
        Me.Line59.X1 = 7.5!
        Me.Line59.X2 = 7.5!
        Me.Line59.Y1 = 0.0!
        Me.Line59.Y2 = 0.25!
        '
        'Line60
        '
        Me.Line60.Height = 0.25!
        Me.Line60.Left = 7.75!
        Me.Line60.LineWeight = 2.0!
        Me.Line60.Name = "Line60"
        Me.Line60.Top = 0.0!
        Me.Line60.Width = 0.0!
        Me.Line60.X1 = 7.75!
        Me.Line60.X2 = 7.75!
        Me.Line60.Y1 = 0.0!
        Me.Line60.Y2 = 0.25!
        '
        'Line61
        '
        Me.Line61.Height = 0.25!
        Me.Line61.Left = 8.0!
        Me.Line61.LineWeight = 1.0!
        Me.Line61.Name = "Line61"
        Me.Line61.Top = 0.0!
        Me.Line61.Width = 0.0!
        Me.Line61.X1 = 8.0!
        Me.Line61.X2 = 8.0!
        Me.Line61.Y1 = 0.0!
        Me.Line61.Y2 = 0.25!
        '
        'Line62
        '
        Me.Line62.Height = 0.25!
        Me.Line62.Left = 8.25!
        Me.Line62.LineWeight = 1.0!
        Me.Line62.Name = "Line62"
        Me.Line62.Top = 0.0!
        Me.Line62.Width = 0.0!
        Me.Line62.X1 = 8.25!
        Me.Line62.X2 = 8.25!
        Me.Line62.Y1 = 0.0!
        Me.Line62.Y2 = 0.25!
        '
        'Line63
        '
        Me.Line63.Height = 0.25!
        Me.Line63.Left = 8.5!
        Me.Line63.LineWeight = 2.0!
        Me.Line63.Name = "Line63"
        Me.Line63.Top = 0.0!
        Me.Line63.Width = 0.0!
        Me.Line63.X1 = 8.5!
        Me.Line63.X2 = 8.5!
        Me.Line63.Y1 = 0.0!
        Me.Line63.Y2 = 0.25!
        '
        'Line64
        '
        Me.Line64.Height = 0.25!
        Me.Line64.Left = 8.75!
        Me.Line64.LineWeight = 1.0!
        Me.Line64.Name = "Line64"
        Me.Line64.Top = 0.0!
        Me.Line64.Width = 0.0!
        Me.Line64.X1 = 8.75!
        Me.Line64.X2 = 8.75!
        Me.Line64.Y1 = 0.0!
        Me.Line64.Y2 = 0.25!
        '
        'Line65
        '
        Me.Line65.Height = 0.25!
        Me.Line65.Left = 9.0!
        Me.Line65.LineWeight = 1.0!
        Me.Line65.Name = "Line65"
        Me.Line65.Top = 0.0!
        Me.Line65.Width = 0.0!
        Me.Line65.X1 = 9.0!
        Me.Line65.X2 = 9.0!
        Me.Line65.Y1 = 0.0!
        Me.Line65.Y2 = 0.25!
        '
        'Line66
        '
        Me.Line66.Height = 0.0!
        Me.Line66.Left = 0.0!
        Me.Line66.LineWeight = 2.0!
        Me.Line66.Name = "Line66"
        Me.Line66.Top = 0.25!
        Me.Line66.Width = 10.0!
        Me.Line66.X1 = 10.0!
        Me.Line66.X2 = 0.0!
        Me.Line66.Y1 = 0.25!
        Me.Line66.Y2 = 0.25!
        '
        'EnNumber
        '
        Me.EnNumber.Height = 0.25!
        Me.EnNumber.Left = 0.0625!
        Me.EnNumber.Name = "EnNumber"
        Me.EnNumber.Text = "TextBox1"
        Me.EnNumber.Top = 0.0!
        Me.EnNumber.Width = 1.625!
        '
        'Line71
        '
        Me.Line71.Height = 0.25!
        Me.Line71.Left = 9.239583!
        Me.Line71.LineWeight = 2.0!
        Me.Line71.Name = "Line71"
        Me.Line71.Top = 0.0!
        Me.Line71.Width = 0.0!
        Me.Line71.X1 = 9.239583!
        Me.Line71.X2 = 9.239583!
        Me.Line71.Y1 = 0.0!
        Me.Line71.Y2 = 0.25!
        '
        'Line72
        '
        Me.Line72.Height = 0.25!
        Me.Line72.Left = 9.489583!
        Me.Line72.LineWeight = 1.0!
        Me.Line72.Name = "Line72"
        Me.Line72.Top = 0.0!
        Me.Line72.Width = 0.0!
        Me.Line72.X1 = 9.489583!
        Me.Line72.X2 = 9.489583!
        Me.Line72.Y1 = 0.0!
        Me.Line72.Y2 = 0.25!
        '
        'Line73
        '
        Me.Line73.Height = 0.25!
        Me.Line73.Left = 9.739583!
        Me.Line73.LineWeight = 1.0!
        Me.Line73.Name = "Line73"
        Me.Line73.Top = 0.0!
        Me.Line73.Width = 0.0!
        Me.Line73.X1 = 9.739583!
        Me.Line73.X2 = 9.739583!
        Me.Line73.Y1 = 0.0!
        Me.Line73.Y2 = 0.25!
        '
        'Line74
        '
        Me.Line74.Height = 0.25!
        Me.Line74.Left = 10.0!
        Me.Line74.LineWeight = 2.0!
        Me.Line74.Name = "Line74"
        Me.Line74.Top = 0.0!
        Me.Line74.Width = 0.0!
        Me.Line74.X1 = 10.0!
        Me.Line74.X2 = 10.0!
        Me.Line74.Y1 = 0.0!
        Me.Line74.Y2 = 0.25!
        '
        'PageFooter1
        '
        Me.PageFooter1.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.LWarning, Me.LFacility, Me.LCopyright, Me.EnProvidedBy, Me.Label34})
        Me.PageFooter1.Height = 0.4685!
        Me.PageFooter1.Name = "PageFooter1"
        '
        'LWarning
        '
        Me.LWarning.Height = 0.15!
        Me.LWarning.HyperLink = Nothing
        Me.LWarning.Left = 4.768372E-07!
        Me.LWarning.Name = "LWarning"
        Me.LWarning.Style = "font-size: 8.25pt; font-weight: bold"
        Me.LWarning.Text = "These exercises are to be used only under the direction of a licensed, qualified p" & _
            "rofessional."
        Me.LWarning.Top = 0.187!
        Me.LWarning.Width = 6.875!
        '
        'LFacility
        '
        Me.LFacility.Height = 0.1875!
        Me.LFacility.HyperLink = Nothing
        Me.LFacility.Left = 4.768372E-07!
        Me.LFacility.Name = "LFacility"
        Me.LFacility.Style = "font-size: 8.25pt; font-weight: bold"
        Me.LFacility.Text = "Facility Name"
        Me.LFacility.Top = 0.312!
        Me.LFacility.Width = 3.625!
        '
        'LCopyright
        '
        Me.LCopyright.Height = 0.15!
        Me.LCopyright.HyperLink = Nothing
        Me.LCopyright.Left = 5.625!
        Me.LCopyright.Name = "LCopyright"
        Me.LCopyright.Style = "font-size: 8.25pt; font-weight: bold"
        Me.LCopyright.Text = "Except as to user supplied materials, Copyright 1995-2019 Sample Vendor Co."
        Me.LCopyright.Top = 0.312!
        Me.LCopyright.Width = 4.375!
        '
        'EnProvidedBy
        '
        Me.EnProvidedBy.Height = 0.1770833!
        Me.EnProvidedBy.Left = 0.8959999!
        Me.EnProvidedBy.Name = "EnProvidedBy"
        Me.EnProvidedBy.Style = "color: Black"
        Me.EnProvidedBy.Text = "TextBox1"
        Me.EnProvidedBy.Top = 0.01099998!
        Me.EnProvidedBy.Width = 5.219!
        '
        'Label34
        '
        Me.Label34.Height = 0.1879167!
        Me.Label34.HyperLink = Nothing
        Me.Label34.Left = 0.0!
        Me.Label34.Name = "Label34"
        Me.Label34.Style = "color: Black; font-size: 9.75pt; font-weight: bold; text-align: left"
        Me.Label34.Text = "Provided By:"
        Me.Label34.Top = 0.0!
        Me.Label34.Width = 0.896!
        '
        'RPExerciseGridBlank
        '
        Me.MasterReport = False
        Me.PageSettings.PaperHeight = 11.0!
        Me.PageSettings.PaperWidth = 8.5!
        Me.PrintWidth = 10.0!
        Me.Sections.Add(Me.PageHeader1)
        Me.Sections.Add(Me.Detail1)
        Me.Sections.Add(Me.PageFooter1)
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: Arial; font-style: normal; text-decoration: none; font-weight: norma" & _
                    "l; font-size: 10pt; color: Black; ddo-char-set: 204", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 16pt; font-weight: bold", "Heading1", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: Times New Roman; font-size: 14pt; font-weight: bold; font-style: ital" & _
                    "ic", "Heading2", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 13pt; font-weight: bold", "Heading3", "Normal"))
        CType(Me.Label1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label22, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label23, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label24, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label25, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label26, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label27, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label28, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label29, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label30, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label31, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label32, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label33, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EnNumber, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LWarning, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LFacility, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LCopyright, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EnProvidedBy, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label34, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
    Private WithEvents Line1 As DataDynamics.ActiveReports.Line
    Private WithEvents Label1 As DataDynamics.ActiveReports.Label
    Private WithEvents Label2 As DataDynamics.ActiveReports.Label
    Private WithEvents Label3 As DataDynamics.ActiveReports.Label
    Private WithEvents Label4 As DataDynamics.ActiveReports.Label
    Private WithEvents Line2 As DataDynamics.ActiveReports.Line
    Private WithEvents Line3 As DataDynamics.ActiveReports.Line
    Private WithEvents Line4 As DataDynamics.ActiveReports.Line
    Private WithEvents Label5 As DataDynamics.ActiveReports.Label
    Private WithEvents Label6 As DataDynamics.ActiveReports.Label
    Private WithEvents Label7 As DataDynamics.ActiveReports.Label
    Private WithEvents Line5 As DataDynamics.ActiveReports.Line
    Private WithEvents Line6 As DataDynamics.ActiveReports.Line
    Private WithEvents Line7 As DataDynamics.ActiveReports.Line
    Private WithEvents Label8 As DataDynamics.ActiveReports.Label
    Private WithEvents Label9 As DataDynamics.ActiveReports.Label
    Private WithEvents Label10 As DataDynamics.ActiveReports.Label
    Private WithEvents Line8 As DataDynamics.ActiveReports.Line
    Private WithEvents Line9 As DataDynamics.ActiveReports.Line
    Private WithEvents Line10 As DataDynamics.ActiveReports.Line
    Private WithEvents Label11 As DataDynamics.ActiveReports.Label
    Private WithEvents Label12 As DataDynamics.ActiveReports.Label
    Private WithEvents Label13 As DataDynamics.ActiveReports.Label
    Private WithEvents Line11 As DataDynamics.ActiveReports.Line
    Private WithEvents Line12 As DataDynamics.ActiveReports.Line
    Private WithEvents Line13 As DataDynamics.ActiveReports.Line
    Private WithEvents Label14 As DataDynamics.ActiveReports.Label
    Private WithEvents Label15 As DataDynamics.ActiveReports.Label
    Private WithEvents Label16 As DataDynamics.ActiveReports.Label
    Private WithEvents Line14 As DataDynamics.ActiveReports.Line
    Private WithEvents Line15 As DataDynamics.ActiveReports.Line
    Private WithEvents Line16 As DataDynamics.ActiveReports.Line
    Private WithEvents Label17 As DataDynamics.ActiveReports.Label
    Private WithEvents Label18 As DataDynamics.ActiveReports.Label
    Private WithEvents Label19 As DataDynamics.ActiveReports.Label
    Private WithEvents Line17 As DataDynamics.ActiveReports.Line
    Private WithEvents Line18 As DataDynamics.ActiveReports.Line
    Private WithEvents Line19 As DataDynamics.ActiveReports.Line
    Private WithEvents Label20 As DataDynamics.ActiveReports.Label
    Private WithEvents Label21 As DataDynamics.ActiveReports.Label
    Private WithEvents Label22 As DataDynamics.ActiveReports.Label
    Private WithEvents Line20 As DataDynamics.ActiveReports.Line
    Private WithEvents Line21 As DataDynamics.ActiveReports.Line
    Private WithEvents Line22 As DataDynamics.ActiveReports.Line
    Private WithEvents Label23 As DataDynamics.ActiveReports.Label
    Private WithEvents Label24 As DataDynamics.ActiveReports.Label
    Private WithEvents Label25 As DataDynamics.ActiveReports.Label
    Private WithEvents Line23 As DataDynamics.ActiveReports.Line
    Private WithEvents Line24 As DataDynamics.ActiveReports.Line
    Private WithEvents Line25 As DataDynamics.ActiveReports.Line
    Private WithEvents Label26 As DataDynamics.ActiveReports.Label
    Private WithEvents Label27 As DataDynamics.ActiveReports.Label
    Private WithEvents Label28 As DataDynamics.ActiveReports.Label
    Private WithEvents Line26 As DataDynamics.ActiveReports.Line
    Private WithEvents Line27 As DataDynamics.ActiveReports.Line
    Private WithEvents Line28 As DataDynamics.ActiveReports.Line
    Private WithEvents Line29 As DataDynamics.ActiveReports.Line
    Private WithEvents Label29 As DataDynamics.ActiveReports.Label
    Private WithEvents Label30 As DataDynamics.ActiveReports.Label
    Private WithEvents Line67 As DataDynamics.ActiveReports.Line
    Private WithEvents Label31 As DataDynamics.ActiveReports.Label
    Private WithEvents Label32 As DataDynamics.ActiveReports.Label
    Private WithEvents Label33 As DataDynamics.ActiveReports.Label
    Private WithEvents Line68 As DataDynamics.ActiveReports.Line
    Private WithEvents Line69 As DataDynamics.ActiveReports.Line
    Private WithEvents Line70 As DataDynamics.ActiveReports.Line
    Private WithEvents Line30 As DataDynamics.ActiveReports.Line
    Private WithEvents Line31 As DataDynamics.ActiveReports.Line
    Private WithEvents Line32 As DataDynamics.ActiveReports.Line
    Private WithEvents Line33 As DataDynamics.ActiveReports.Line
    Private WithEvents Line34 As DataDynamics.ActiveReports.Line
    Private WithEvents Line35 As DataDynamics.ActiveReports.Line
    Private WithEvents Line36 As DataDynamics.ActiveReports.Line
    Private WithEvents Line37 As DataDynamics.ActiveReports.Line
    Private WithEvents Line38 As DataDynamics.ActiveReports.Line
    Private WithEvents Line39 As DataDynamics.ActiveReports.Line
    Private WithEvents Line40 As DataDynamics.ActiveReports.Line
    Private WithEvents Line41 As DataDynamics.ActiveReports.Line
    Private WithEvents Line42 As DataDynamics.ActiveReports.Line
    Private WithEvents Line43 As DataDynamics.ActiveReports.Line
    Private WithEvents Line44 As DataDynamics.ActiveReports.Line
    Private WithEvents Line45 As DataDynamics.ActiveReports.Line
    Private WithEvents Line46 As DataDynamics.ActiveReports.Line
    Private WithEvents Line47 As DataDynamics.ActiveReports.Line
    Private WithEvents Line48 As DataDynamics.ActiveReports.Line
    Private WithEvents Line49 As DataDynamics.ActiveReports.Line
    Private WithEvents Line50 As DataDynamics.ActiveReports.Line
    Private WithEvents Line51 As DataDynamics.ActiveReports.Line
    Private WithEvents Line52 As DataDynamics.ActiveReports.Line
    Private WithEvents Line53 As DataDynamics.ActiveReports.Line
    Private WithEvents Line54 As DataDynamics.ActiveReports.Line
    Private WithEvents Line55 As DataDynamics.ActiveReports.Line
    Private WithEvents Line56 As DataDynamics.ActiveReports.Line
    Private WithEvents Line57 As DataDynamics.ActiveReports.Line
    Private WithEvents Line58 As DataDynamics.ActiveReports.Line
    Private WithEvents Line59 As DataDynamics.ActiveReports.Line
    Private WithEvents Line60 As DataDynamics.ActiveReports.Line
    Private WithEvents Line61 As DataDynamics.ActiveReports.Line
    Private WithEvents Line62 As DataDynamics.ActiveReports.Line
    Private WithEvents Line63 As DataDynamics.ActiveReports.Line
    Private WithEvents Line64 As DataDynamics.ActiveReports.Line
    Private WithEvents Line65 As DataDynamics.ActiveReports.Line
    Private WithEvents Line66 As DataDynamics.ActiveReports.Line
    Private WithEvents EnNumber As DataDynamics.ActiveReports.TextBox
    Private WithEvents Line71 As DataDynamics.ActiveReports.Line
    Private WithEvents Line72 As DataDynamics.ActiveReports.Line
    Private WithEvents Line73 As DataDynamics.ActiveReports.Line
    Private WithEvents Line74 As DataDynamics.ActiveReports.Line
    Private WithEvents LWarning As DataDynamics.ActiveReports.Label
    Private WithEvents LFacility As DataDynamics.ActiveReports.Label
    Private WithEvents LCopyright As DataDynamics.ActiveReports.Label
    Private WithEvents EnProvidedBy As DataDynamics.ActiveReports.TextBox
    Private WithEvents Label34 As DataDynamics.ActiveReports.Label
End Class
