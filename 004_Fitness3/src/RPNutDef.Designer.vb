<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class RPNutDef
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
        Me.Label4 = New DataDynamics.ActiveReports.Label()
        Me.EnClient = New DataDynamics.ActiveReports.TextBox()
        Me.Label5 = New DataDynamics.ActiveReports.Label()
        Me.EnId = New DataDynamics.ActiveReports.TextBox()
        Me.LHNutrient = New DataDynamics.ActiveReports.Label()
        Me.LHAmount = New DataDynamics.ActiveReports.Label()
        Me.LHTarget = New DataDynamics.ActiveReports.Label()
        Me.LHStatus = New DataDynamics.ActiveReports.Label()
        Me.LineHeader = New DataDynamics.ActiveReports.Line()
        Me.Detail1 = New DataDynamics.ActiveReports.Detail()
        Me.EnNutrient = New DataDynamics.ActiveReports.TextBox()
        Me.EnAmount = New DataDynamics.ActiveReports.TextBox()
        Me.EnTarget = New DataDynamics.ActiveReports.TextBox()
        Me.EnStatus = New DataDynamics.ActiveReports.TextBox()
        Me.EnExplanation = New DataDynamics.ActiveReports.TextBox()
        Me.PageFooter1 = New DataDynamics.ActiveReports.PageFooter()
        Me.Label12 = New DataDynamics.ActiveReports.Label()
        Me.EnProvidedBy = New DataDynamics.ActiveReports.TextBox()
        Me.Label11 = New DataDynamics.ActiveReports.Label()
        Me.LFacility = New DataDynamics.ActiveReports.Label()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'PageHeader1
        '
        Me.PageHeader1.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.LTitle, Me.ImLogo, Me.Label2, Me.EnPage, Me.Label3, Me.EnDate, Me.Label4, Me.EnClient, Me.Label5, Me.EnId, Me.LHNutrient, Me.LHAmount, Me.LHTarget, Me.LHStatus, Me.LineHeader})
        Me.PageHeader1.Height = 1.5!
        Me.PageHeader1.Name = "PageHeader1"
        '
        'LTitle
        '
        Me.LTitle.Height = 0.594!
        Me.LTitle.Left = 1.989!
        Me.LTitle.Name = "LTitle"
        Me.LTitle.Style = "font-size: 15.75pt; font-weight: bold; text-align: center"
        Me.LTitle.Text = "Nutrients"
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
        'LHNutrient
        '
        Me.LHNutrient.Height = 0.2!
        Me.LHNutrient.Left = 0.0!
        Me.LHNutrient.Name = "LHNutrient"
        Me.LHNutrient.Style = "font-size: 9pt; font-weight: bold"
        Me.LHNutrient.Text = "Nutrient"
        Me.LHNutrient.Top = 1.2!
        Me.LHNutrient.Width = 2.6!
        '
        'LHAmount
        '
        Me.LHAmount.Height = 0.2!
        Me.LHAmount.Left = 2.65!
        Me.LHAmount.Name = "LHAmount"
        Me.LHAmount.Style = "font-size: 9pt; font-weight: bold"
        Me.LHAmount.Text = "Daily Average"
        Me.LHAmount.Top = 1.2!
        Me.LHAmount.Width = 1.4!
        '
        'LHTarget
        '
        Me.LHTarget.Height = 0.2!
        Me.LHTarget.Left = 4.1!
        Me.LHTarget.Name = "LHTarget"
        Me.LHTarget.Style = "font-size: 9pt; font-weight: bold"
        Me.LHTarget.Text = "Target"
        Me.LHTarget.Top = 1.2!
        Me.LHTarget.Width = 1.6!
        '
        'LHStatus
        '
        Me.LHStatus.Height = 0.2!
        Me.LHStatus.Left = 5.75!
        Me.LHStatus.Name = "LHStatus"
        Me.LHStatus.Style = "font-size: 9pt; font-weight: bold"
        Me.LHStatus.Text = ""
        Me.LHStatus.Top = 1.2!
        Me.LHStatus.Width = 2.25!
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
        Me.Detail1.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.EnNutrient, Me.EnAmount, Me.EnTarget, Me.EnStatus, Me.EnExplanation})
        Me.Detail1.Height = 0.44!
        Me.Detail1.Name = "Detail1"
        Me.Detail1.ColumnSpacing = 0.0!
        '
        'EnNutrient
        '
        Me.EnNutrient.Height = 0.2!
        Me.EnNutrient.Left = 0.0!
        Me.EnNutrient.Name = "EnNutrient"
        Me.EnNutrient.Top = 0.0!
        Me.EnNutrient.Width = 2.6!
        '
        'EnAmount
        '
        Me.EnAmount.Height = 0.2!
        Me.EnAmount.Left = 2.65!
        Me.EnAmount.Name = "EnAmount"
        Me.EnAmount.Top = 0.0!
        Me.EnAmount.Width = 1.4!
        '
        'EnTarget
        '
        Me.EnTarget.Height = 0.2!
        Me.EnTarget.Left = 4.1!
        Me.EnTarget.Name = "EnTarget"
        Me.EnTarget.Top = 0.0!
        Me.EnTarget.Width = 1.6!
        '
        'EnStatus
        '
        Me.EnStatus.Height = 0.2!
        Me.EnStatus.Left = 5.75!
        Me.EnStatus.Name = "EnStatus"
        Me.EnStatus.Top = 0.0!
        Me.EnStatus.Width = 2.25!
        '
        'EnExplanation
        '
        Me.EnExplanation.Height = 0.2!
        Me.EnExplanation.Left = 0.25!
        Me.EnExplanation.Name = "EnExplanation"
        Me.EnExplanation.Style = "font-size: 8pt"
        Me.EnExplanation.Top = 0.22!
        Me.EnExplanation.Width = 7.75!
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
        'RPNutDef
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
    Private WithEvents LHNutrient As DataDynamics.ActiveReports.Label
    Private WithEvents LHAmount As DataDynamics.ActiveReports.Label
    Private WithEvents LHTarget As DataDynamics.ActiveReports.Label
    Private WithEvents LHStatus As DataDynamics.ActiveReports.Label
    Private WithEvents LineHeader As DataDynamics.ActiveReports.Line
    Private WithEvents EnNutrient As DataDynamics.ActiveReports.TextBox
    Private WithEvents EnAmount As DataDynamics.ActiveReports.TextBox
    Private WithEvents EnTarget As DataDynamics.ActiveReports.TextBox
    Private WithEvents EnStatus As DataDynamics.ActiveReports.TextBox
    Private WithEvents EnExplanation As DataDynamics.ActiveReports.TextBox
    Private WithEvents Label12 As DataDynamics.ActiveReports.Label
    Private WithEvents EnProvidedBy As DataDynamics.ActiveReports.TextBox
    Private WithEvents Label11 As DataDynamics.ActiveReports.Label
    Private WithEvents LFacility As DataDynamics.ActiveReports.Label
End Class
