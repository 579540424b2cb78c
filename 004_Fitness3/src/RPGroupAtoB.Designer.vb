<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class RPGroupAtoB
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
        Me.LHTest = New DataDynamics.ActiveReports.Label()
        Me.LHACount = New DataDynamics.ActiveReports.Label()
        Me.LHAAverage = New DataDynamics.ActiveReports.Label()
        Me.LHBCount = New DataDynamics.ActiveReports.Label()
        Me.LHBAverage = New DataDynamics.ActiveReports.Label()
        Me.LHChange = New DataDynamics.ActiveReports.Label()
        Me.LineHeader = New DataDynamics.ActiveReports.Line()
        Me.Detail1 = New DataDynamics.ActiveReports.Detail()
        Me.EnTest = New DataDynamics.ActiveReports.TextBox()
        Me.EnACount = New DataDynamics.ActiveReports.TextBox()
        Me.EnAAverage = New DataDynamics.ActiveReports.TextBox()
        Me.EnBCount = New DataDynamics.ActiveReports.TextBox()
        Me.EnBAverage = New DataDynamics.ActiveReports.TextBox()
        Me.EnChange = New DataDynamics.ActiveReports.TextBox()
        Me.PageFooter1 = New DataDynamics.ActiveReports.PageFooter()
        Me.Label12 = New DataDynamics.ActiveReports.Label()
        Me.EnProvidedBy = New DataDynamics.ActiveReports.TextBox()
        Me.Label11 = New DataDynamics.ActiveReports.Label()
        Me.LFacility = New DataDynamics.ActiveReports.Label()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'PageHeader1
        '
        Me.PageHeader1.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.LTitle, Me.ImLogo, Me.Label2, Me.EnPage, Me.Label3, Me.EnDate, Me.LHTest, Me.LHACount, Me.LHAAverage, Me.LHBCount, Me.LHBAverage, Me.LHChange, Me.LineHeader})
        Me.PageHeader1.Height = 1.3!
        Me.PageHeader1.Name = "PageHeader1"
        '
        'LTitle
        '
        Me.LTitle.Height = 0.594!
        Me.LTitle.Left = 1.989!
        Me.LTitle.Name = "LTitle"
        Me.LTitle.Style = "font-size: 15.75pt; font-weight: bold; text-align: center"
        Me.LTitle.Text = "Group A to Group B"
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
        'LHTest
        '
        Me.LHTest.Height = 0.2!
        Me.LHTest.Left = 0.0!
        Me.LHTest.Name = "LHTest"
        Me.LHTest.Style = "font-size: 9pt; font-weight: bold"
        Me.LHTest.Text = "Test"
        Me.LHTest.Top = 1.0!
        Me.LHTest.Width = 2.6!
        '
        'LHACount
        '
        Me.LHACount.Height = 0.2!
        Me.LHACount.Left = 2.65!
        Me.LHACount.Name = "LHACount"
        Me.LHACount.Style = "font-size: 9pt; font-weight: bold"
        Me.LHACount.Text = "Group A Clients"
        Me.LHACount.Top = 1.0!
        Me.LHACount.Width = 0.9!
        '
        'LHAAverage
        '
        Me.LHAAverage.Height = 0.2!
        Me.LHAAverage.Left = 3.6!
        Me.LHAAverage.Name = "LHAAverage"
        Me.LHAAverage.Style = "font-size: 9pt; font-weight: bold"
        Me.LHAAverage.Text = "Group A Average"
        Me.LHAAverage.Top = 1.0!
        Me.LHAAverage.Width = 1.1!
        '
        'LHBCount
        '
        Me.LHBCount.Height = 0.2!
        Me.LHBCount.Left = 4.75!
        Me.LHBCount.Name = "LHBCount"
        Me.LHBCount.Style = "font-size: 9pt; font-weight: bold"
        Me.LHBCount.Text = "Group B Clients"
        Me.LHBCount.Top = 1.0!
        Me.LHBCount.Width = 0.9!
        '
        'LHBAverage
        '
        Me.LHBAverage.Height = 0.2!
        Me.LHBAverage.Left = 5.7!
        Me.LHBAverage.Name = "LHBAverage"
        Me.LHBAverage.Style = "font-size: 9pt; font-weight: bold"
        Me.LHBAverage.Text = "Group B Average"
        Me.LHBAverage.Top = 1.0!
        Me.LHBAverage.Width = 1.1!
        '
        'LHChange
        '
        Me.LHChange.Height = 0.2!
        Me.LHChange.Left = 6.85!
        Me.LHChange.Name = "LHChange"
        Me.LHChange.Style = "font-size: 9pt; font-weight: bold"
        Me.LHChange.Text = "Change"
        Me.LHChange.Top = 1.0!
        Me.LHChange.Width = 1.15!
        '
        'LineHeader
        '
        Me.LineHeader.X1 = 0.0!
        Me.LineHeader.Y1 = 1.22!
        Me.LineHeader.X2 = 8.0!
        Me.LineHeader.Y2 = 1.22!
        Me.LineHeader.Name = "LineHeader"
        '
        'Detail1
        '
        Me.Detail1.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.EnTest, Me.EnACount, Me.EnAAverage, Me.EnBCount, Me.EnBAverage, Me.EnChange})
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
        'EnACount
        '
        Me.EnACount.Height = 0.2!
        Me.EnACount.Left = 2.65!
        Me.EnACount.Name = "EnACount"
        Me.EnACount.Top = 0.0!
        Me.EnACount.Width = 0.9!
        '
        'EnAAverage
        '
        Me.EnAAverage.Height = 0.2!
        Me.EnAAverage.Left = 3.6!
        Me.EnAAverage.Name = "EnAAverage"
        Me.EnAAverage.Top = 0.0!
        Me.EnAAverage.Width = 1.1!
        '
        'EnBCount
        '
        Me.EnBCount.Height = 0.2!
        Me.EnBCount.Left = 4.75!
        Me.EnBCount.Name = "EnBCount"
        Me.EnBCount.Top = 0.0!
        Me.EnBCount.Width = 0.9!
        '
        'EnBAverage
        '
        Me.EnBAverage.Height = 0.2!
        Me.EnBAverage.Left = 5.7!
        Me.EnBAverage.Name = "EnBAverage"
        Me.EnBAverage.Top = 0.0!
        Me.EnBAverage.Width = 1.1!
        '
        'EnChange
        '
        Me.EnChange.Height = 0.2!
        Me.EnChange.Left = 6.85!
        Me.EnChange.Name = "EnChange"
        Me.EnChange.Top = 0.0!
        Me.EnChange.Width = 1.15!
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
        'RPGroupAtoB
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
    Private WithEvents LHTest As DataDynamics.ActiveReports.Label
    Private WithEvents LHACount As DataDynamics.ActiveReports.Label
    Private WithEvents LHAAverage As DataDynamics.ActiveReports.Label
    Private WithEvents LHBCount As DataDynamics.ActiveReports.Label
    Private WithEvents LHBAverage As DataDynamics.ActiveReports.Label
    Private WithEvents LHChange As DataDynamics.ActiveReports.Label
    Private WithEvents LineHeader As DataDynamics.ActiveReports.Line
    Private WithEvents EnTest As DataDynamics.ActiveReports.TextBox
    Private WithEvents EnACount As DataDynamics.ActiveReports.TextBox
    Private WithEvents EnAAverage As DataDynamics.ActiveReports.TextBox
    Private WithEvents EnBCount As DataDynamics.ActiveReports.TextBox
    Private WithEvents EnBAverage As DataDynamics.ActiveReports.TextBox
    Private WithEvents EnChange As DataDynamics.ActiveReports.TextBox
    Private WithEvents Label12 As DataDynamics.ActiveReports.Label
    Private WithEvents EnProvidedBy As DataDynamics.ActiveReports.TextBox
    Private WithEvents Label11 As DataDynamics.ActiveReports.Label
    Private WithEvents LFacility As DataDynamics.ActiveReports.Label
End Class
