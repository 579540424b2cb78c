''' <summary>
''' Prints a worksheet of numbered questions read from the CustomMedical table, each with Yes and No
''' check boxes. The page header shows the page number, date, logo and title, and the footer shows
''' the facility and practitioner. ReportStart applies margins from rptSettings. FetchData then
''' opens or advances the DsQuestions recordset and keeps Counter aligned with the current row, and
''' Detail1_Format prints that row with its number. ReportEnd closes the recordset and resets
''' Counter, so the same instance can run again.
''' </summary>
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Public Class RPCustomWorksheet
    Inherits DataDynamics.ActiveReports.ActiveReport

    'Required designer variable.
    Private WithEvents PageHeader1 As DataDynamics.ActiveReports.PageHeader
    Private WithEvents Detail1 As DataDynamics.ActiveReports.Detail
    Private WithEvents PageFooter1 As DataDynamics.ActiveReports.PageFooter
    ''' <summary>
    ''' Supplies the printer margins at report start and the logo image for every page header.
    ''' </summary>
    Public rptSettings As CReport
    ''' <summary>
    ''' Nothing here means no fetch has run yet, which is how FetchData decides whether to open the
    ''' query or move to the next row.
    ''' </summary>
    Private DsQuestions As CADORecordset = Nothing
    ''' <summary>
    ''' As a Short, this would overflow on the increment past 32767 questions.
    ''' </summary>
    Private Counter As Short = 1

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Closes the recordset if it is still open when the report is disposed, because ReportEnd may
    ''' not have released it.
    ''' </summary>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If DsQuestions IsNot Nothing Then
                DsQuestions.Close()
                DsQuestions = Nothing
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'NOTE: The following procedure is required by the ActiveReports Designer
    'It can be modified using the ActiveReports Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(RPCustomWorksheet))
        Me.PageHeader1 = New DataDynamics.ActiveReports.PageHeader
        Me.Label3 = New DataDynamics.ActiveReports.Label
        Me.Label2 = New DataDynamics.ActiveReports.Label
        Me.LTitle = New DataDynamics.ActiveReports.Label
        Me.ImLogo = New DataDynamics.ActiveReports.Picture
        Me.EnPage = New DataDynamics.ActiveReports.TextBox
        Me.EnDate = New DataDynamics.ActiveReports.TextBox
        Me.Detail1 = New DataDynamics.ActiveReports.Detail
        Me.EnDescription = New DataDynamics.ActiveReports.TextBox
        Me.CBYes = New DataDynamics.ActiveReports.CheckBox
        Me.CBNo = New DataDynamics.ActiveReports.CheckBox
        Me.PageFooter1 = New DataDynamics.ActiveReports.PageFooter
        Me.EnProvidedBy = New DataDynamics.ActiveReports.TextBox
        Me.Label11 = New DataDynamics.ActiveReports.Label
        Me.LFacility = New DataDynamics.ActiveReports.Label
        Me.Label10 = New DataDynamics.ActiveReports.Label
        Me.Label12 = New DataDynamics.ActiveReports.Label
        CType(Me.Label3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LTitle, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImLogo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EnPage, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EnDate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EnDescription, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CBYes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CBNo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EnProvidedBy, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LFacility, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'PageHeader1
        '
        Me.PageHeader1.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.Label3, Me.Label2, Me.LTitle, Me.ImLogo, Me.EnPage, Me.EnDate})
        Me.PageHeader1.Height = 0.74!
        Me.PageHeader1.Name = "PageHeader1"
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
        'LTitle
        '
        Me.LTitle.Height = 0.594!
        Me.LTitle.HyperLink = Nothing
        Me.LTitle.Left = 1.989!
        Me.LTitle.Name = "LTitle"
        Me.LTitle.Style = "font-size: 15.75pt; font-weight: bold; text-align: center; text-justify: auto"
        Me.LTitle.Text = "Tests For Sample Client"
        Me.LTitle.Top = 0.011!
        Me.LTitle.Width = 4.0!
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
        Me.Detail1.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.EnDescription, Me.CBYes, Me.CBNo})
        Me.Detail1.Height = 0.25!
        Me.Detail1.Name = "Detail1"
        '
        'EnDescription
        '
        Me.EnDescription.Height = 0.2!
        Me.EnDescription.Left = 0!
        Me.EnDescription.Name = "EnDescription"
        Me.EnDescription.Style = "text-align: left"
        Me.EnDescription.Text = "TextBox1"
        Me.EnDescription.Top = 0!
        Me.EnDescription.Width = 6.052001!
        '
        'CBYes
        '
        Me.CBYes.Height = 0.2!
        Me.CBYes.Left = 6.281!
        Me.CBYes.Name = "CBYes"
        Me.CBYes.Style = ""
        Me.CBYes.Text = "Yes"
        Me.CBYes.Top = 0!
        Me.CBYes.Width = 0.5310001!
        '
        'CBNo
        '
        Me.CBNo.Height = 0.2!
        Me.CBNo.Left = 6.885!
        Me.CBNo.Name = "CBNo"
        Me.CBNo.Style = ""
        Me.CBNo.Text = "No"
        Me.CBNo.Top = 0!
        Me.CBNo.Width = 0.5210004!
        '
        'PageFooter1
        '
        Me.PageFooter1.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.EnProvidedBy, Me.Label11, Me.LFacility, Me.Label10, Me.Label12})
        Me.PageFooter1.Height = 0.4785!
        Me.PageFooter1.Name = "PageFooter1"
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
        'RPCustomWorksheet
        '
        Me.MasterReport = False
        Me.PageSettings.PaperHeight = 11.0!
        Me.PageSettings.PaperWidth = 8.5!
        Me.PrintWidth = 7.96875!
        Me.Sections.Add(Me.PageHeader1)
        Me.Sections.Add(Me.Detail1)
        Me.Sections.Add(Me.PageFooter1)
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: Arial; font-style: normal; text-decoration: none; font-weight: norma" & _
                    "l; font-size: 10pt; color: Black; ddo-char-set: 204", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 16pt; font-weight: bold", "Heading1", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: Times New Roman; font-size: 14pt; font-weight: bold; font-style: ita" & _
                    "lic", "Heading2", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 13pt; font-weight: bold", "Heading3", "Normal"))
        CType(Me.Label3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LTitle, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImLogo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EnPage, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EnDate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EnDescription, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CBYes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CBNo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EnProvidedBy, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LFacility, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
    Private WithEvents Label3 As DataDynamics.ActiveReports.Label
    Private WithEvents Label2 As DataDynamics.ActiveReports.Label
    Private WithEvents LTitle As DataDynamics.ActiveReports.Label
    Private WithEvents ImLogo As DataDynamics.ActiveReports.Picture
    Private WithEvents EnPage As DataDynamics.ActiveReports.TextBox
    Private WithEvents EnDate As DataDynamics.ActiveReports.TextBox
    Private WithEvents EnDescription As DataDynamics.ActiveReports.TextBox
    Private WithEvents CBYes As DataDynamics.ActiveReports.CheckBox
    Private WithEvents CBNo As DataDynamics.ActiveReports.CheckBox
    Private WithEvents EnProvidedBy As DataDynamics.ActiveReports.TextBox
    Private WithEvents Label11 As DataDynamics.ActiveReports.Label
    Private WithEvents LFacility As DataDynamics.ActiveReports.Label
    Private WithEvents Label10 As DataDynamics.ActiveReports.Label
    Private WithEvents Label12 As DataDynamics.ActiveReports.Label

    Private Sub RPCustomWorksheet_ReportStart(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.ReportStart
        ' rptSettings must be assigned before the report runs, since it is read here and in the
        ' header.
        rptSettings.GetMargins(Me.Document.Printer.PrinterSettings, Me.PageSettings)
    End Sub

    Private Sub RPCustomWorksheet_ReportEnd(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.ReportEnd
        If DsQuestions IsNot Nothing Then
            DsQuestions.Close()
            DsQuestions = Nothing
        End If
        ' Resetting Counter together with clearing DsQuestions means a later run reopens the query
        ' and numbers from 1 again.
        Counter = 1
    End Sub

    Private Sub RPCustomWorksheet_FetchData(ByVal sender As Object, ByVal eArgs As DataDynamics.ActiveReports.ActiveReport.FetchEventArgs) Handles Me.FetchData
        Dim strSQL As String
        ' The recordset opens only on the first fetch and later fetches advance it, so questions
        ' print in ListOrder order.
        If DsQuestions Is Nothing Then
            ' Only the Description column is read, and ListOrder fixes the printed sequence.
            strSQL = "Select Description from CustomMedical order by ListOrder"
            DsQuestions = New CADORecordset
            DsQuestions.Open(strSQL, DB)
        Else
            DsQuestions.MoveNext()
            ' Counter moves in step with the current row, so each printed number matches its
            ' question, starting at 1.
            Counter += 1
        End If
        ' An empty CustomMedical table ends the report at once with no detail rows.
        eArgs.EOF = DsQuestions.EOF()
    End Sub

    Private Sub PageHeader1_Format(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PageHeader1.Format
        Me.EnPage.Text = Me.PageNumber.ToString
        ' The "short date" named format follows the current culture's date pattern.
        EnDate.Text = Format(Now, "short date")
        ImLogo.Image = rptSettings.GetLogoImage
        ' This replaces the designer's placeholder title on every page.
        LTitle.Text = "Medical Questionnaire Worksheet"
    End Sub

    Private Sub Detail1_Format(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Detail1.Format
        ' This reads the row FetchData left current, so it depends on the fetch for the same
        ' record having run first.
        EnDescription.Text = Counter.ToString & ". " & DsQuestions.Fields("Description").value
    End Sub

    Private Sub PageFooter1_Format(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PageFooter1.Format
        LFacility.Text = GetReg("Facility", "")
        EnProvidedBy.Text = Security.Practitioner
    End Sub

End Class
