<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class RPPhysioSummary
    Inherits DataDynamics.ActiveReports.ActiveReport

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
        End If
        MyBase.Dispose(disposing)
    End Sub

    'NOTE: The following procedure is required by the ActiveReports Designer
    'It can be modified using the ActiveReports Designer.
    'Do not modify it using the code editor.
    Private WithEvents PageHeader1 As DataDynamics.ActiveReports.PageHeader
    Private WithEvents ReportHeader1 As DataDynamics.ActiveReports.ReportHeader
    Private WithEvents Detail1 As DataDynamics.ActiveReports.Detail
    Private WithEvents ReportFooter1 As DataDynamics.ActiveReports.ReportFooter
    Private WithEvents PageFooter1 As DataDynamics.ActiveReports.PageFooter
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.PageHeader1 = New DataDynamics.ActiveReports.PageHeader
        Me.ImLogo = New DataDynamics.ActiveReports.Picture
        Me.LTitle = New DataDynamics.ActiveReports.Label
        Me.Label2 = New DataDynamics.ActiveReports.Label
        Me.Label3 = New DataDynamics.ActiveReports.Label
        Me.EnPage = New DataDynamics.ActiveReports.TextBox
        Me.EnDate = New DataDynamics.ActiveReports.TextBox
        Me.ReportHeader1 = New DataDynamics.ActiveReports.ReportHeader
        Me.EnIntro = New DataDynamics.ActiveReports.TextBox
        Me.Label4 = New DataDynamics.ActiveReports.Label
        Me.Label5 = New DataDynamics.ActiveReports.Label
        Me.Label6 = New DataDynamics.ActiveReports.Label
        Me.LHNorm = New DataDynamics.ActiveReports.Label
        Me.LHRating = New DataDynamics.ActiveReports.Label
        Me.Line1 = New DataDynamics.ActiveReports.Line
        Me.Detail1 = New DataDynamics.ActiveReports.Detail
        Me.EnTest = New DataDynamics.ActiveReports.TextBox
        Me.EnDateDone = New DataDynamics.ActiveReports.TextBox
        Me.EnResult = New DataDynamics.ActiveReports.TextBox
        Me.EnNorm = New DataDynamics.ActiveReports.TextBox
        Me.EnRating = New DataDynamics.ActiveReports.TextBox
        Me.ReportFooter1 = New DataDynamics.ActiveReports.ReportFooter
        Me.EnSummary = New DataDynamics.ActiveReports.TextBox
        Me.PageFooter1 = New DataDynamics.ActiveReports.PageFooter
        Me.Label12 = New DataDynamics.ActiveReports.Label
        Me.EnProvidedBy = New DataDynamics.ActiveReports.TextBox
        Me.Label11 = New DataDynamics.ActiveReports.Label
        Me.LFacility = New DataDynamics.ActiveReports.Label
        CType(Me.ImLogo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LTitle, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EnPage, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EnDate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EnIntro, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LHNorm, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LHRating, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EnTest, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EnDateDone, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EnResult, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EnNorm, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EnRating, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EnSummary, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EnProvidedBy, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LFacility, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'PageHeader1
        '
        Me.PageHeader1.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.ImLogo, Me.LTitle, Me.Label2, Me.Label3, Me.EnPage, Me.EnDate})
        Me.PageHeader1.Height = 0.9!
        Me.PageHeader1.Name = "PageHeader1"
        '
        'ImLogo
        '
        Me.ImLogo.Height = 0.74!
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
        Me.LTitle.Style = "font-size: 15.75pt; font-weight: bold; text-align: center"
        Me.LTitle.Text = "Protocol Summary"
        Me.LTitle.Top = 0.011!
        Me.LTitle.Width = 4.411!
        '
        'Label2
        '
        Me.Label2.Height = 0.188!
        Me.Label2.HyperLink = Nothing
        Me.Label2.Left = 6.58!
        Me.Label2.Name = "Label2"
        Me.Label2.Style = "font-size: 9.75pt; font-weight: bold; text-align: right"
        Me.Label2.Text = "Page:"
        Me.Label2.Top = 0!
        Me.Label2.Width = 0.583!
        '
        'Label3
        '
        Me.Label3.Height = 0.188!
        Me.Label3.HyperLink = Nothing
        Me.Label3.Left = 6.58!
        Me.Label3.Name = "Label3"
        Me.Label3.Style = "font-size: 9.75pt; font-weight: bold; text-align: right"
        Me.Label3.Text = "Date:"
        Me.Label3.Top = 0.188!
        Me.Label3.Width = 0.583!
        '
        'EnPage
        '
        Me.EnPage.Height = 0.177!
        Me.EnPage.Left = 7.229!
        Me.EnPage.Name = "EnPage"
        Me.EnPage.Text = "1"
        Me.EnPage.Top = 0!
        Me.EnPage.Width = 0.771!
        '
        'EnDate
        '
        Me.EnDate.Height = 0.177!
        Me.EnDate.Left = 7.229!
        Me.EnDate.Name = "EnDate"
        Me.EnDate.Text = "12/31/2010"
        Me.EnDate.Top = 0.188!
        Me.EnDate.Width = 0.771!
        '
        'ReportHeader1
        '
        Me.ReportHeader1.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.EnIntro, Me.Label4, Me.Label5, Me.Label6, Me.LHNorm, Me.LHRating, Me.Line1})
        Me.ReportHeader1.Height = 0.6!
        Me.ReportHeader1.Name = "ReportHeader1"
        '
        'EnIntro
        '
        Me.EnIntro.Height = 0.2!
        Me.EnIntro.Left = 0!
        Me.EnIntro.Name = "EnIntro"
        Me.EnIntro.Text = ""
        Me.EnIntro.Top = 0.05!
        Me.EnIntro.Width = 8.0!
        '
        'Label4
        '
        Me.Label4.Height = 0.2!
        Me.Label4.HyperLink = Nothing
        Me.Label4.Left = 0!
        Me.Label4.Name = "Label4"
        Me.Label4.Style = "font-weight: bold"
        Me.Label4.Text = "Test"
        Me.Label4.Top = 0.35!
        Me.Label4.Width = 2.9!
        '
        'Label5
        '
        Me.Label5.Height = 0.2!
        Me.Label5.HyperLink = Nothing
        Me.Label5.Left = 2.95!
        Me.Label5.Name = "Label5"
        Me.Label5.Style = "font-weight: bold"
        Me.Label5.Text = "Date"
        Me.Label5.Top = 0.35!
        Me.Label5.Width = 0.9!
        '
        'Label6
        '
        Me.Label6.Height = 0.2!
        Me.Label6.HyperLink = Nothing
        Me.Label6.Left = 3.9!
        Me.Label6.Name = "Label6"
        Me.Label6.Style = "font-weight: bold"
        Me.Label6.Text = "Result"
        Me.Label6.Top = 0.35!
        Me.Label6.Width = 1.7!
        '
        'LHNorm
        '
        Me.LHNorm.Height = 0.2!
        Me.LHNorm.HyperLink = Nothing
        Me.LHNorm.Left = 5.65!
        Me.LHNorm.Name = "LHNorm"
        Me.LHNorm.Style = "font-weight: bold; text-align: right"
        Me.LHNorm.Text = "Norm (50%)"
        Me.LHNorm.Top = 0.35!
        Me.LHNorm.Width = 1.0!
        '
        'LHRating
        '
        Me.LHRating.Height = 0.2!
        Me.LHRating.HyperLink = Nothing
        Me.LHRating.Left = 6.75!
        Me.LHRating.Name = "LHRating"
        Me.LHRating.Style = "font-weight: bold; text-align: right"
        Me.LHRating.Text = "Percentile"
        Me.LHRating.Top = 0.35!
        Me.LHRating.Width = 1.25!
        '
        'Line1
        '
        Me.Line1.Height = 0!
        Me.Line1.Left = 0!
        Me.Line1.LineWeight = 1!
        Me.Line1.Name = "Line1"
        Me.Line1.Top = 0.56!
        Me.Line1.Width = 8.0!
        Me.Line1.X1 = 0!
        Me.Line1.X2 = 8.0!
        Me.Line1.Y1 = 0.56!
        Me.Line1.Y2 = 0.56!
        '
        'Detail1
        '
        Me.Detail1.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.EnTest, Me.EnDateDone, Me.EnResult, Me.EnNorm, Me.EnRating})
        Me.Detail1.ColumnSpacing = 0!
        Me.Detail1.Height = 0.22!
        Me.Detail1.Name = "Detail1"
        '
        'EnTest
        '
        Me.EnTest.Height = 0.2!
        Me.EnTest.Left = 0!
        Me.EnTest.Name = "EnTest"
        Me.EnTest.Text = "Test"
        Me.EnTest.Top = 0!
        Me.EnTest.Width = 2.9!
        '
        'EnDateDone
        '
        Me.EnDateDone.Height = 0.2!
        Me.EnDateDone.Left = 2.95!
        Me.EnDateDone.Name = "EnDateDone"
        Me.EnDateDone.Text = ""
        Me.EnDateDone.Top = 0!
        Me.EnDateDone.Width = 0.9!
        '
        'EnResult
        '
        Me.EnResult.Height = 0.2!
        Me.EnResult.Left = 3.9!
        Me.EnResult.Name = "EnResult"
        Me.EnResult.Text = ""
        Me.EnResult.Top = 0!
        Me.EnResult.Width = 1.7!
        '
        'EnNorm
        '
        Me.EnNorm.Height = 0.2!
        Me.EnNorm.Left = 5.65!
        Me.EnNorm.Name = "EnNorm"
        Me.EnNorm.Style = "text-align: right"
        Me.EnNorm.Text = ""
        Me.EnNorm.Top = 0!
        Me.EnNorm.Width = 1.0!
        '
        'EnRating
        '
        Me.EnRating.Height = 0.2!
        Me.EnRating.Left = 6.75!
        Me.EnRating.Name = "EnRating"
        Me.EnRating.Style = "text-align: right"
        Me.EnRating.Text = ""
        Me.EnRating.Top = 0!
        Me.EnRating.Width = 1.25!
        '
        'ReportFooter1
        '
        Me.ReportFooter1.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.EnSummary})
        Me.ReportFooter1.Height = 0.35!
        Me.ReportFooter1.Name = "ReportFooter1"
        '
        'EnSummary
        '
        Me.EnSummary.Height = 0.2!
        Me.EnSummary.Left = 0!
        Me.EnSummary.Name = "EnSummary"
        Me.EnSummary.Style = "font-style: italic"
        Me.EnSummary.Text = ""
        Me.EnSummary.Top = 0.1!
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
        Me.Label12.HyperLink = Nothing
        Me.Label12.Left = 0!
        Me.Label12.Name = "Label12"
        Me.Label12.Style = "font-size: 9.75pt; font-weight: bold"
        Me.Label12.Text = "Provided By:"
        Me.Label12.Top = 0!
        Me.Label12.Width = 0.896!
        '
        'EnProvidedBy
        '
        Me.EnProvidedBy.Height = 0.177!
        Me.EnProvidedBy.Left = 0.896!
        Me.EnProvidedBy.Name = "EnProvidedBy"
        Me.EnProvidedBy.Text = "Practitioner"
        Me.EnProvidedBy.Top = 0.011!
        Me.EnProvidedBy.Width = 5.219!
        '
        'Label11
        '
        Me.Label11.Height = 0.135!
        Me.Label11.HyperLink = Nothing
        Me.Label11.Left = 0!
        Me.Label11.Name = "Label11"
        Me.Label11.Style = "font-size: 7pt"
        Me.Label11.Text = "Consult a qualified health professional before starting any exercise and/or nutrition program."
        Me.Label11.Top = 0.188!
        Me.Label11.Width = 4.25!
        '
        'LFacility
        '
        Me.LFacility.Height = 0.135!
        Me.LFacility.HyperLink = Nothing
        Me.LFacility.Left = 0!
        Me.LFacility.Name = "LFacility"
        Me.LFacility.Style = "font-size: 7pt"
        Me.LFacility.Text = "Facility Info"
        Me.LFacility.Top = 0.323!
        Me.LFacility.Width = 4.521!
        '
        'RPPhysioSummary
        '
        Me.MasterReport = False
        Me.PageSettings.PaperHeight = 11.0!
        Me.PageSettings.PaperWidth = 8.5!
        Me.PrintWidth = 8.0!
        Me.Sections.Add(Me.PageHeader1)
        Me.Sections.Add(Me.ReportHeader1)
        Me.Sections.Add(Me.Detail1)
        Me.Sections.Add(Me.ReportFooter1)
        Me.Sections.Add(Me.PageFooter1)
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: Arial; font-style: normal; text-decoration: none; font-weight: norma" & _
                    "l; font-size: 10pt; color: Black", "Normal"))
        CType(Me.ImLogo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LTitle, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EnPage, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EnDate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EnIntro, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LHNorm, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LHRating, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EnTest, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EnDateDone, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EnResult, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EnNorm, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EnRating, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EnSummary, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EnProvidedBy, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LFacility, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
    Private WithEvents ImLogo As DataDynamics.ActiveReports.Picture
    Private WithEvents LTitle As DataDynamics.ActiveReports.Label
    Private WithEvents Label2 As DataDynamics.ActiveReports.Label
    Private WithEvents Label3 As DataDynamics.ActiveReports.Label
    Private WithEvents EnPage As DataDynamics.ActiveReports.TextBox
    Private WithEvents EnDate As DataDynamics.ActiveReports.TextBox
    Private WithEvents EnIntro As DataDynamics.ActiveReports.TextBox
    Private WithEvents Label4 As DataDynamics.ActiveReports.Label
    Private WithEvents Label5 As DataDynamics.ActiveReports.Label
    Private WithEvents Label6 As DataDynamics.ActiveReports.Label
    Private WithEvents LHNorm As DataDynamics.ActiveReports.Label
    Private WithEvents LHRating As DataDynamics.ActiveReports.Label
    Private WithEvents Line1 As DataDynamics.ActiveReports.Line
    Private WithEvents EnTest As DataDynamics.ActiveReports.TextBox
    Private WithEvents EnDateDone As DataDynamics.ActiveReports.TextBox
    Private WithEvents EnResult As DataDynamics.ActiveReports.TextBox
    Private WithEvents EnNorm As DataDynamics.ActiveReports.TextBox
    Private WithEvents EnRating As DataDynamics.ActiveReports.TextBox
    Private WithEvents EnSummary As DataDynamics.ActiveReports.TextBox
    Private WithEvents Label12 As DataDynamics.ActiveReports.Label
    Private WithEvents EnProvidedBy As DataDynamics.ActiveReports.TextBox
    Private WithEvents Label11 As DataDynamics.ActiveReports.Label
    Private WithEvents LFacility As DataDynamics.ActiveReports.Label
End Class
