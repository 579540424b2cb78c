<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class RPHealthRisk
    Inherits DataDynamics.ActiveReports.ActiveReport

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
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
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(RPHealthRisk))
        Me.PageHeader1 = New DataDynamics.ActiveReports.PageHeader()
        Me.ImLogo = New DataDynamics.ActiveReports.Picture()
        Me.LTitle = New DataDynamics.ActiveReports.Label()
        Me.Label2 = New DataDynamics.ActiveReports.Label()
        Me.Label3 = New DataDynamics.ActiveReports.Label()
        Me.EnPage = New DataDynamics.ActiveReports.TextBox()
        Me.EnDate = New DataDynamics.ActiveReports.TextBox()
        Me.Detail1 = New DataDynamics.ActiveReports.Detail()
        Me.Label1 = New DataDynamics.ActiveReports.Label()
        Me.Label4 = New DataDynamics.ActiveReports.Label()
        Me.Label7 = New DataDynamics.ActiveReports.Label()
        Me.Label8 = New DataDynamics.ActiveReports.Label()
        Me.Label9 = New DataDynamics.ActiveReports.Label()
        Me.Label10 = New DataDynamics.ActiveReports.Label()
        Me.Label11 = New DataDynamics.ActiveReports.Label()
        Me.Label12 = New DataDynamics.ActiveReports.Label()
        Me.EnPARQ = New DataDynamics.ActiveReports.TextBox()
        Me.EnHRQ = New DataDynamics.ActiveReports.TextBox()
        Me.EnWarning = New DataDynamics.ActiveReports.TextBox()
        Me.EnParqQ = New DataDynamics.ActiveReports.TextBox()
        Me.EnHrqQ = New DataDynamics.ActiveReports.TextBox()
        Me.EnMedications = New DataDynamics.ActiveReports.TextBox()
        Me.EnAilments = New DataDynamics.ActiveReports.TextBox()
        Me.EnSurgeries = New DataDynamics.ActiveReports.TextBox()
        Me.EnNotes = New DataDynamics.ActiveReports.TextBox()
        Me.LCustom = New DataDynamics.ActiveReports.Label()
        Me.EnCustom = New DataDynamics.ActiveReports.TextBox()
        Me.LCustom2 = New DataDynamics.ActiveReports.Label()
        Me.EnCustomQ = New DataDynamics.ActiveReports.TextBox()
        Me.Label13 = New DataDynamics.ActiveReports.Label()
        Me.EnAllergies = New DataDynamics.ActiveReports.TextBox()
        Me.PageFooter1 = New DataDynamics.ActiveReports.PageFooter()
        Me.Label5 = New DataDynamics.ActiveReports.Label()
        Me.EnProvidedBy = New DataDynamics.ActiveReports.TextBox()
        Me.Label6 = New DataDynamics.ActiveReports.Label()
        Me.Label14 = New DataDynamics.ActiveReports.Label()
        Me.LFacility = New DataDynamics.ActiveReports.Label()
        CType(Me.ImLogo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LTitle, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EnPage, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EnDate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EnPARQ, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EnHRQ, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EnWarning, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EnParqQ, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EnHrqQ, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EnMedications, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EnAilments, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EnSurgeries, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EnNotes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LCustom, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EnCustom, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LCustom2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EnCustomQ, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EnAllergies, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EnProvidedBy, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LFacility, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'PageHeader1
        '
        Me.PageHeader1.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.ImLogo, Me.LTitle, Me.Label2, Me.Label3, Me.EnPage, Me.EnDate})
        Me.PageHeader1.Height = 0.7708334!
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
        Me.LTitle.Height = 0.531!
        Me.LTitle.HyperLink = Nothing
        Me.LTitle.Left = 1.989!
        Me.LTitle.Name = "LTitle"
        Me.LTitle.Style = "font-size: 15.75pt; font-weight: bold; text-align: center; text-justify: auto"
        Me.LTitle.Text = "Health Risk Report for Sample Long Name Client"
        Me.LTitle.Top = 0.011!
        Me.LTitle.Width = 4.292!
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
        'Detail1
        '
        Me.Detail1.ColumnSpacing = 0!
        Me.Detail1.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.Label1, Me.Label4, Me.Label7, Me.Label8, Me.Label9, Me.Label10, Me.Label11, Me.Label12, Me.EnPARQ, Me.EnHRQ, Me.EnWarning, Me.EnParqQ, Me.EnHrqQ, Me.EnMedications, Me.EnAilments, Me.EnSurgeries, Me.EnNotes, Me.LCustom, Me.EnCustom, Me.LCustom2, Me.EnCustomQ, Me.Label13, Me.EnAllergies})
        Me.Detail1.Height = 3.552484!
        Me.Detail1.Name = "Detail1"
        '
        'Label1
        '
        Me.Label1.Height = 0.1666667!
        Me.Label1.HyperLink = Nothing
        Me.Label1.Left = 2.677!
        Me.Label1.Name = "Label1"
        Me.Label1.Style = "color: Blue; text-align: right"
        Me.Label1.Text = "PAR-Q:"
        Me.Label1.Top = 0!
        Me.Label1.Width = 0.84375!
        '
        'Label4
        '
        Me.Label4.Height = 0.1666667!
        Me.Label4.HyperLink = Nothing
        Me.Label4.Left = 2.677!
        Me.Label4.Name = "Label4"
        Me.Label4.Style = "color: Blue; text-align: right"
        Me.Label4.Text = "HRQ:"
        Me.Label4.Top = 0.271!
        Me.Label4.Width = 0.84375!
        '
        'Label7
        '
        Me.Label7.Height = 0.2082003!
        Me.Label7.HyperLink = Nothing
        Me.Label7.Left = 0!
        Me.Label7.Name = "Label7"
        Me.Label7.Style = "color: Blue; text-align: right"
        Me.Label7.Text = "Affirmative PAR-Q Questions:"
        Me.Label7.Top = 1.3652!
        Me.Label7.Width = 2.197!
        '
        'Label8
        '
        Me.Label8.Height = 0.2082003!
        Me.Label8.HyperLink = Nothing
        Me.Label8.Left = 0!
        Me.Label8.Name = "Label8"
        Me.Label8.Style = "color: Blue; text-align: right"
        Me.Label8.Text = "Affirmative HRQ Questions:"
        Me.Label8.Top = 1.640486!
        Me.Label8.Width = 2.197!
        '
        'Label9
        '
        Me.Label9.Height = 0.2082003!
        Me.Label9.HyperLink = Nothing
        Me.Label9.Left = 0!
        Me.Label9.Name = "Label9"
        Me.Label9.Style = "color: Blue; text-align: right"
        Me.Label9.Text = "Medications & Diet Supplements:"
        Me.Label9.Top = 2.191057!
        Me.Label9.Width = 2.197!
        '
        'Label10
        '
        Me.Label10.Height = 0.2082003!
        Me.Label10.HyperLink = Nothing
        Me.Label10.Left = 0!
        Me.Label10.Name = "Label10"
        Me.Label10.Style = "color: Blue; text-align: right"
        Me.Label10.Text = "Major Conditions:"
        Me.Label10.Top = 2.466343!
        Me.Label10.Width = 2.197!
        '
        'Label11
        '
        Me.Label11.Height = 0.2082003!
        Me.Label11.HyperLink = Nothing
        Me.Label11.Left = 0!
        Me.Label11.Name = "Label11"
        Me.Label11.Style = "color: Blue; text-align: right"
        Me.Label11.Text = "Surgeries:"
        Me.Label11.Top = 2.741629!
        Me.Label11.Width = 2.197!
        '
        'Label12
        '
        Me.Label12.Height = 0.2082003!
        Me.Label12.HyperLink = Nothing
        Me.Label12.Left = 2.384186E-07!
        Me.Label12.Name = "Label12"
        Me.Label12.Style = "color: Blue; text-align: right"
        Me.Label12.Text = "Other Notes:"
        Me.Label12.Top = 3.292201!
        Me.Label12.Width = 2.197!
        '
        'EnPARQ
        '
        Me.EnPARQ.Height = 0.2083333!
        Me.EnPARQ.Left = 3.521!
        Me.EnPARQ.Name = "EnPARQ"
        Me.EnPARQ.Text = Nothing
        Me.EnPARQ.Top = 0!
        Me.EnPARQ.Width = 2.010417!
        '
        'EnHRQ
        '
        Me.EnHRQ.Height = 0.2083333!
        Me.EnHRQ.Left = 3.521!
        Me.EnHRQ.Name = "EnHRQ"
        Me.EnHRQ.Text = Nothing
        Me.EnHRQ.Top = 0.271!
        Me.EnHRQ.Width = 2.010417!
        '
        'EnWarning
        '
        Me.EnWarning.Height = 0.417!
        Me.EnWarning.Left = 0.5!
        Me.EnWarning.Name = "EnWarning"
        Me.EnWarning.Text = Nothing
        Me.EnWarning.Top = 0.844!
        Me.EnWarning.Width = 6.999001!
        '
        'EnParqQ
        '
        Me.EnParqQ.Height = 0.2083333!
        Me.EnParqQ.Left = 2.271!
        Me.EnParqQ.Name = "EnParqQ"
        Me.EnParqQ.Text = Nothing
        Me.EnParqQ.Top = 1.365!
        Me.EnParqQ.Width = 5.729!
        '
        'EnHrqQ
        '
        Me.EnHrqQ.Height = 0.2083333!
        Me.EnHrqQ.Left = 2.271!
        Me.EnHrqQ.Name = "EnHrqQ"
        Me.EnHrqQ.Text = Nothing
        Me.EnHrqQ.Top = 1.64!
        Me.EnHrqQ.Width = 5.729!
        '
        'EnMedications
        '
        Me.EnMedications.Height = 0.2083333!
        Me.EnMedications.Left = 2.271!
        Me.EnMedications.Name = "EnMedications"
        Me.EnMedications.Text = Nothing
        Me.EnMedications.Top = 2.191!
        Me.EnMedications.Width = 5.729!
        '
        'EnAilments
        '
        Me.EnAilments.Height = 0.2083333!
        Me.EnAilments.Left = 2.271!
        Me.EnAilments.Name = "EnAilments"
        Me.EnAilments.Text = Nothing
        Me.EnAilments.Top = 2.466!
        Me.EnAilments.Width = 5.729!
        '
        'EnSurgeries
        '
        Me.EnSurgeries.Height = 0.2083333!
        Me.EnSurgeries.Left = 2.271!
        Me.EnSurgeries.Name = "EnSurgeries"
        Me.EnSurgeries.Text = Nothing
        Me.EnSurgeries.Top = 2.741!
        Me.EnSurgeries.Width = 5.729!
        '
        'EnNotes
        '
        Me.EnNotes.Height = 0.2083333!
        Me.EnNotes.Left = 2.271!
        Me.EnNotes.Name = "EnNotes"
        Me.EnNotes.Text = Nothing
        Me.EnNotes.Top = 3.292!
        Me.EnNotes.Width = 5.729!
        '
        'LCustom
        '
        Me.LCustom.Height = 0.1666667!
        Me.LCustom.HyperLink = Nothing
        Me.LCustom.Left = 2.677!
        Me.LCustom.Name = "LCustom"
        Me.LCustom.Style = "color: Blue; text-align: right"
        Me.LCustom.Text = "Custom:"
        Me.LCustom.Top = 0.552!
        Me.LCustom.Width = 0.84375!
        '
        'EnCustom
        '
        Me.EnCustom.Height = 0.2083333!
        Me.EnCustom.Left = 3.521!
        Me.EnCustom.Name = "EnCustom"
        Me.EnCustom.Text = Nothing
        Me.EnCustom.Top = 0.552!
        Me.EnCustom.Width = 2.010417!
        '
        'LCustom2
        '
        Me.LCustom2.Height = 0.2082003!
        Me.LCustom2.HyperLink = Nothing
        Me.LCustom2.Left = 0!
        Me.LCustom2.Name = "LCustom2"
        Me.LCustom2.Style = "color: Blue; text-align: right"
        Me.LCustom2.Text = "Affirmative Custom Questions:"
        Me.LCustom2.Top = 1.915772!
        Me.LCustom2.Width = 2.197!
        '
        'EnCustomQ
        '
        Me.EnCustomQ.Height = 0.2083333!
        Me.EnCustomQ.Left = 2.271!
        Me.EnCustomQ.Name = "EnCustomQ"
        Me.EnCustomQ.Text = Nothing
        Me.EnCustomQ.Top = 1.916!
        Me.EnCustomQ.Width = 5.729!
        '
        'Label13
        '
        Me.Label13.Height = 0.2082003!
        Me.Label13.HyperLink = Nothing
        Me.Label13.Left = 0!
        Me.Label13.Name = "Label13"
        Me.Label13.Style = "color: Blue; text-align: right"
        Me.Label13.Text = "Food Allergies:"
        Me.Label13.Top = 3.016915!
        Me.Label13.Width = 2.197!
        '
        'EnAllergies
        '
        Me.EnAllergies.Height = 0.2083333!
        Me.EnAllergies.Left = 2.271!
        Me.EnAllergies.Name = "EnAllergies"
        Me.EnAllergies.Text = Nothing
        Me.EnAllergies.Top = 3.017!
        Me.EnAllergies.Width = 5.729!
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
        Me.Label5.Left = 0!
        Me.Label5.Name = "Label5"
        Me.Label5.Style = "font-size: 9.75pt; font-weight: bold; text-align: left"
        Me.Label5.Text = "Provided By:"
        Me.Label5.Top = 0!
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
        Me.Label6.Text = "Consult a qualified health professional before starting any exercise and/or nutrit" & _
            "ion program."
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
        'RPHealthRisk
        '
        Me.MasterReport = False
        Me.PageSettings.PaperHeight = 11.0!
        Me.PageSettings.PaperWidth = 8.5!
        Me.PrintWidth = 8.0!
        Me.Sections.Add(Me.PageHeader1)
        Me.Sections.Add(Me.Detail1)
        Me.Sections.Add(Me.PageFooter1)
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: Arial; font-style: normal; text-decoration: none; font-weight: norma" & _
                    "l; font-size: 10pt; color: Black; ddo-char-set: 204", "Normal"))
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
        CType(Me.Label1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EnPARQ, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EnHRQ, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EnWarning, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EnParqQ, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EnHrqQ, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EnMedications, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EnAilments, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EnSurgeries, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EnNotes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LCustom, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EnCustom, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LCustom2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EnCustomQ, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EnAllergies, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EnProvidedBy, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LFacility, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
    Private WithEvents ImLogo As DataDynamics.ActiveReports.Picture
    Private WithEvents LTitle As DataDynamics.ActiveReports.Label
    Private WithEvents Label2 As DataDynamics.ActiveReports.Label
    Private WithEvents Label3 As DataDynamics.ActiveReports.Label
    Private WithEvents EnPage As DataDynamics.ActiveReports.TextBox
    Private WithEvents EnDate As DataDynamics.ActiveReports.TextBox
    Private WithEvents Label1 As DataDynamics.ActiveReports.Label
    Private WithEvents Label4 As DataDynamics.ActiveReports.Label
    Private WithEvents Label7 As DataDynamics.ActiveReports.Label
    Private WithEvents Label8 As DataDynamics.ActiveReports.Label
    Private WithEvents Label9 As DataDynamics.ActiveReports.Label
    Private WithEvents Label10 As DataDynamics.ActiveReports.Label
    Private WithEvents Label11 As DataDynamics.ActiveReports.Label
    Private WithEvents Label12 As DataDynamics.ActiveReports.Label
    Private WithEvents EnPARQ As DataDynamics.ActiveReports.TextBox
    Private WithEvents EnHRQ As DataDynamics.ActiveReports.TextBox
    Private WithEvents EnWarning As DataDynamics.ActiveReports.TextBox
    Private WithEvents EnParqQ As DataDynamics.ActiveReports.TextBox
    Private WithEvents EnHrqQ As DataDynamics.ActiveReports.TextBox
    Private WithEvents EnMedications As DataDynamics.ActiveReports.TextBox
    Private WithEvents EnAilments As DataDynamics.ActiveReports.TextBox
    Private WithEvents EnSurgeries As DataDynamics.ActiveReports.TextBox
    Private WithEvents EnNotes As DataDynamics.ActiveReports.TextBox
    Private WithEvents LCustom As DataDynamics.ActiveReports.Label
    Private WithEvents EnCustom As DataDynamics.ActiveReports.TextBox
    Private WithEvents LCustom2 As DataDynamics.ActiveReports.Label
    Private WithEvents EnCustomQ As DataDynamics.ActiveReports.TextBox
    Private WithEvents Label13 As DataDynamics.ActiveReports.Label
    Private WithEvents EnAllergies As DataDynamics.ActiveReports.TextBox
    Private WithEvents Label5 As DataDynamics.ActiveReports.Label
    Private WithEvents EnProvidedBy As DataDynamics.ActiveReports.TextBox
    Private WithEvents Label6 As DataDynamics.ActiveReports.Label
    Private WithEvents Label14 As DataDynamics.ActiveReports.Label
    Private WithEvents LFacility As DataDynamics.ActiveReports.Label
End Class
