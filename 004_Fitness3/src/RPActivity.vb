Imports DataDynamics.ActiveReports
Imports DataDynamics.ActiveReports.Document

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Public Class RPActivity
    Inherits DataDynamics.ActiveReports.ActiveReport

    ''' <summary>
    ''' The caller must set this before running the report. ReportStart, FetchData and the header
    ''' all read it.
    ''' </summary>
    Public rptSettings As CReport
    ''' <summary>
    ''' Stays Nothing until the first FetchData, which is how that handler tells its first call from
    ''' later ones; Detail1_Format reads it, so FetchData must run before any detail is formatted.
    ''' </summary>
    Private DsActivity As CADORecordset

    Public Sub New()
        MyBase.New()

        'This call is required by the Active Reports Designer
        InitializeComponent()
    End Sub
    'ActiveReports overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
        End If
        MyBase.Dispose(disposing)
    End Sub
    'Required by the Active Reports Designer
    Private WithEvents PageHeader1 As DataDynamics.ActiveReports.PageHeader
    'NOTE: The following procedure is required by the Active Reports Designer
    'It can be modified using the Active Reports Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(RPActivity))
        Me.PageHeader1 = New DataDynamics.ActiveReports.PageHeader
        Me.ImLogo = New DataDynamics.ActiveReports.Picture
        Me.LTitle = New DataDynamics.ActiveReports.Label
        Me.Label2 = New DataDynamics.ActiveReports.Label
        Me.Label3 = New DataDynamics.ActiveReports.Label
        Me.EnDate = New DataDynamics.ActiveReports.TextBox
        Me.EnPage = New DataDynamics.ActiveReports.TextBox
        Me.Detail1 = New DataDynamics.ActiveReports.Detail
        Me.EnActivity = New DataDynamics.ActiveReports.TextBox
        Me.PageFooter1 = New DataDynamics.ActiveReports.PageFooter
        Me.LFacility = New DataDynamics.ActiveReports.Label
        Me.Label10 = New DataDynamics.ActiveReports.Label
        Me.Label1 = New DataDynamics.ActiveReports.Label
        Me.EnProvidedBy = New DataDynamics.ActiveReports.TextBox
        CType(Me.ImLogo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LTitle, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EnDate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EnPage, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EnActivity, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LFacility, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EnProvidedBy, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'PageHeader1
        '
        Me.PageHeader1.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.ImLogo, Me.LTitle, Me.Label2, Me.Label3, Me.EnDate, Me.EnPage})
        Me.PageHeader1.Height = 0.74!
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
        Me.LTitle.Height = 0.729!
        Me.LTitle.HyperLink = Nothing
        Me.LTitle.Left = 1.989!
        Me.LTitle.Name = "LTitle"
        Me.LTitle.Style = "font-size: 15.75pt; font-weight: bold; text-align: center; text-justify: auto"
        Me.LTitle.Text = "Activity Log Report"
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
        Me.Detail1.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.EnActivity})
        Me.Detail1.Height = 0.2083333!
        Me.Detail1.Name = "Detail1"
        '
        'EnActivity
        '
        Me.EnActivity.Height = 0.2!
        Me.EnActivity.Left = 0!
        Me.EnActivity.Name = "EnActivity"
        Me.EnActivity.Text = "TextBox1"
        Me.EnActivity.Top = 0!
        Me.EnActivity.Width = 8.0!
        '
        'PageFooter1
        '
        Me.PageFooter1.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.LFacility, Me.Label10, Me.Label1, Me.EnProvidedBy})
        Me.PageFooter1.Height = 0.3125!
        Me.PageFooter1.Name = "PageFooter1"
        '
        'LFacility
        '
        Me.LFacility.Height = 0.1351667!
        Me.LFacility.HyperLink = Nothing
        Me.LFacility.Left = 4.768372E-07!
        Me.LFacility.Name = "LFacility"
        Me.LFacility.Style = "font-size: 7pt; ddo-char-set: 1"
        Me.LFacility.Text = "Facility Info"
        Me.LFacility.Top = 0.188!
        Me.LFacility.Width = 4.521!
        '
        'Label10
        '
        Me.Label10.Height = 0.1351667!
        Me.Label10.HyperLink = Nothing
        Me.Label10.Left = 4.521!
        Me.Label10.Name = "Label10"
        Me.Label10.Style = "font-size: 7pt; ddo-char-set: 1"
        Me.Label10.Text = "Except as to user supplied materials, Copyright 1995-2019 ElteTo Systems, Inc."
        Me.Label10.Top = 0.188!
        Me.Label10.Width = 3.479!
        '
        'Label1
        '
        Me.Label1.Height = 0.1879167!
        Me.Label1.HyperLink = Nothing
        Me.Label1.Left = 0!
        Me.Label1.Name = "Label1"
        Me.Label1.Style = "font-size: 9.75pt; font-weight: bold; text-align: left"
        Me.Label1.Text = "Provided By:"
        Me.Label1.Top = 0.0!
        Me.Label1.Width = 0.896!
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
        'RPActivity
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
        CType(Me.EnDate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EnPage, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EnActivity, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LFacility, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EnProvidedBy, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
    Private WithEvents Detail1 As DataDynamics.ActiveReports.Detail
    Private WithEvents PageFooter1 As DataDynamics.ActiveReports.PageFooter
    Private WithEvents ImLogo As DataDynamics.ActiveReports.Picture
    Private WithEvents LTitle As DataDynamics.ActiveReports.Label
    Private WithEvents Label2 As DataDynamics.ActiveReports.Label
    Private WithEvents Label3 As DataDynamics.ActiveReports.Label
    Private WithEvents EnDate As DataDynamics.ActiveReports.TextBox
    Private WithEvents EnPage As DataDynamics.ActiveReports.TextBox
    Private WithEvents EnActivity As DataDynamics.ActiveReports.TextBox
    Private WithEvents LFacility As DataDynamics.ActiveReports.Label
    Private WithEvents Label10 As DataDynamics.ActiveReports.Label
    Private WithEvents Label1 As DataDynamics.ActiveReports.Label
    Private WithEvents EnProvidedBy As DataDynamics.ActiveReports.TextBox

    Private Sub RPActivity_ReportStart(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.ReportStart
        ' Runs once before any fetch, passing the printer's settings and this report's page
        ' settings to rptSettings.GetMargins.
        rptSettings.GetMargins(Document.Printer.PrinterSettings, Me.PageSettings)
    End Sub

    Private Sub RPActivity_FetchData(ByVal sender As Object, ByVal eArgs As DataDynamics.ActiveReports.ActiveReport.FetchEventArgs) Handles MyBase.FetchData
        Dim strSelect As String
        ' The first fetch only opens the recordset and stays on the first row. Later fetches move
        ' forward before testing EOF, so no row is skipped.
        If DsActivity Is Nothing Then
            ' Dates go into #-delimited literals in invariant MM/dd/yyyy form, so the query text
            ' is the same under any machine culture.
            strSelect = "Select UserId, CreateDate, Description from ClientHistory "
            strSelect = strSelect & "where CreateDate >= #" & rptSettings.StartDate.Date.ToString("MM/dd/yyyy", System.Globalization.CultureInfo.InvariantCulture) & "# and CreateDate <= #"
            ' The end date gets 23:59:59 so the whole last day is included. For example, 3/1 to
            ' 3/5 selects 3/1 00:00:00 through 3/5 23:59:59.
            strSelect = strSelect & rptSettings.EndDate.Date.ToString("MM/dd/yyyy", System.Globalization.CultureInfo.InvariantCulture) & " 23:59:59# "
            ' Newest entries print first.
            strSelect = strSelect & "order by CreateDate DESC "
            DsActivity = New CADORecordset
            DsActivity.Open(strSelect, DB)
            ' EOF is reported False even when the range has no rows, so one detail section is
            ' always formatted. For an empty range, the next fetch skips MoveNext, sees EOF and
            ' ends the report after that single message row.
            eArgs.EOF = False

        Else
            ' Guarding MoveNext keeps a recordset already at EOF from being moved past its end.
            If Not DsActivity.EOF Then DsActivity.MoveNext()
            ' A True EOF here stops the report; otherwise the current row is formatted next by
            ' Detail1_Format.
            If DsActivity.EOF Then
                eArgs.EOF = True
            Else
                eArgs.EOF = False
            End If
        End If

    End Sub

    Private Sub PageHeader1_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageHeader1.Format
        ' This shows the print date, not the selected range.
        EnDate.Text = Format(Now, "short date")
        ' PageNumber is the report's running page count, so each header shows its own page.
        EnPage.Text = PageNumber.ToString()
        ' The logo is fetched again from rptSettings each time a page header is formatted.
        ImLogo.Image = rptSettings.GetLogoImage()
    End Sub

    Private Sub Detail1_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles Detail1.Format
        ' When the range has no rows, the recordset is at EOF here, so this message stands in for
        ' a row.
        If DsActivity.EOF Then
            EnActivity.Text = "No Activity Found for Date Range"
        Else
            ' Each row prints as "UserId - CreateDate - Description", with the field values joined
            ' by string concatenation.
            EnActivity.Text = DsActivity.Fields("UserId").Value & " - " & DsActivity.Fields("CreateDate").Value & _
                " - " & DsActivity.Fields("Description").Value
        End If
    End Sub

    Private Sub PageFooter1_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageFooter1.Format
        ' The footer reads the "Facility" key through GetReg, passing an empty string as its
        ' second argument, and fills the provided-by line from Security.Practitioner on every
        ' page.
        LFacility.Text = GetReg("Facility", "")
        EnProvidedBy.Text = Security.Practitioner
    End Sub

End Class
