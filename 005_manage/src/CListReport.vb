Imports AR = DataDynamics.ActiveReports

''' <summary>
''' The list reports CReport.GetReport runs: a page header with the default logo, the title, the
''' date, the page number and the column captions; a line per row of the table the report's
''' GetRows makes; a group line where GroupField changes, with subtotals of the columns marked as
''' totals, and grand totals at the end; the facility line at the foot of each page.
''' </summary>
Public MustInherit Class CListReport
    Inherits AR.ActiveReport3

    Public RptSettings As CReport
    Protected Title As String = ""
    Protected GroupField As String = ""
    ''' <summary>Room in the page header below the title for a report's own lines (AddSections puts
    ''' them in PH from 0.8 inch down); the captions move down by as much.</summary>
    Protected HeaderSpace As Single = 0
    Protected ReadOnly PH As New AR.PageHeader

    Private Class Column
        Public Field, Format As String
        Public Total As Boolean
        Public GroupSum, ReportSum As Double
        Public GroupBox, ReportBox As AR.TextBox
    End Class
    Private ReadOnly Columns As New List(Of Column)
    Private ReadOnly Captions As New List(Of AR.ARControl)
    Private ReadOnly DetailBoxes As New List(Of AR.ARControl)
    Private X As Single = 0
    Private LPage As AR.Label

    ''' <summary>
    ''' The report's rows, sorted by GroupField where there is one; also sets Title and the columns.
    ''' </summary>
    Protected MustOverride Function GetRows() As DataTable

    ''' <summary>
    ''' The next column to the right: Field of the rows, printed through Format (a VB format such as
    ''' "Currency" or "Short Date"); Total adds it up per group and for the report.
    ''' </summary>
    Protected Sub AddColumn(ByVal Caption As String, ByVal Field As String, ByVal Width As Single, Optional ByVal Format As String = "", Optional ByVal Total As Boolean = False)
        Dim Right As Boolean = Format <> "" And Format <> "Short Date" And Format <> "Short Time"
        Captions.Add(New AR.Label With {.Text = Caption, .Location = New PointF(X, 0.85!), .Size = New SizeF(Width - 0.05!, 0.2!), .Font = New Font("Arial", 9, FontStyle.Bold), .Alignment = IIf(Right, AR.TextAlignment.Right, AR.TextAlignment.Left)})
        DetailBoxes.Add(New AR.TextBox With {.DataField = Field, .OutputFormat = Format, .Location = New PointF(X, 0), .Size = New SizeF(Width - 0.05!, 0.19!), .Font = New Font("Arial", 9), .Alignment = IIf(Right, AR.TextAlignment.Right, AR.TextAlignment.Left)})
        Columns.Add(New Column With {.Field = Field, .Format = Format, .Total = Total, _
            .GroupBox = New AR.TextBox With {.Location = New PointF(X, 0.05!), .Size = New SizeF(Width - 0.05!, 0.19!), .Font = New Font("Arial", 9, FontStyle.Bold), .Alignment = AR.TextAlignment.Right}, _
            .ReportBox = New AR.TextBox With {.Location = New PointF(X, 0.1!), .Size = New SizeF(Width - 0.05!, 0.19!), .Font = New Font("Arial", 9, FontStyle.Bold), .Alignment = AR.TextAlignment.Right}})
        X += Width
    End Sub

    ''' <summary>
    ''' Dates from RptSettings' start to the end of its end day, for a query's ? marks.
    ''' </summary>
    Protected Function FromDate() As Date
        Return RptSettings.StartDate.Date
    End Function
    Protected Function ToDate() As Date
        Return RptSettings.EndDate.Date.AddDays(1).AddSeconds(-1)
    End Function

    Protected Function Period() As String
        Return Format(RptSettings.StartDate, "short date") & " through " & Format(RptSettings.EndDate, "short date")
    End Function

    ''' <summary>
    ''' Where a report adds sections of its own (a report footer) or lines to PH.
    ''' </summary>
    Protected Overridable Sub AddSections()
    End Sub

    ''' <summary>
    ''' The schedule's appointments from SDate to EDate in time order, none removed; with
    ''' FirstStaffOnly one copy of an appointment shared by several staff.
    ''' </summary>
    Protected Function Sessions(ByVal SDate As Date, ByVal EDate As Date, Optional ByVal FirstStaffOnly As Boolean = True) As List(Of CAppointment)
        Dim L As New List(Of CAppointment), CA As CAppointment
        For Each App As Infragistics.Win.UltraWinSchedule.Appointment In FMain.DInfo.GetAppointmentsInRange(SDate, EDate)
            If Not App.IsRemoved Then
                CA = New CAppointment(App, DialogStatus.UNKNOWN)
                If CA.IsFirstStaff Or Not FirstStaffOnly Then L.Add(CA)
            End If
        Next
        L.Sort(Function(A As CAppointment, B As CAppointment) A.StartDateTime.CompareTo(B.StartDateTime))
        Return L
    End Function

    ''' <summary>
    ''' A table with these columns (name and type, in pairs).
    ''' </summary>
    Protected Shared Function NewTable(ByVal ParamArray NamesAndTypes() As Object) As DataTable
        Dim T As New DataTable
        For I As Integer = 0 To NamesAndTypes.Length - 1 Step 2
            T.Columns.Add(NamesAndTypes(I), NamesAndTypes(I + 1))
        Next
        Return T
    End Function

    Private Sub CListReport_ReportStart(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ReportStart
        Dim Rows As DataTable
        Dim Detail As New AR.Detail, PF As New AR.PageFooter
        Dim Logo As New AR.Picture With {.Location = New PointF(0, 0), .Size = New SizeF(1.8125!, 0.75!), .SizeMode = AR.SizeModes.Zoom, .PictureAlignment = AR.PictureAlignment.TopLeft}
        Dim HasTotal As Boolean

        RptSettings.GetMargins(Me.Document.Printer.PrinterSettings, Me.PageSettings, 0.25!)
        PrintWidth = 7.5!
        Try
            Logo.Image = Image.FromFile(PicPath & RptSettings.Logo)
        Catch ex As Exception
        End Try

        Rows = GetRows()

        PH.Height = 1.15! + HeaderSpace
        For Each C As AR.ARControl In Captions
            C.Top += HeaderSpace
        Next
        LPage = New AR.Label With {.Location = New PointF(5.6!, 0.2!), .Size = New SizeF(1.9!, 0.2!), .Alignment = AR.TextAlignment.Right}
        PH.Controls.AddRange(New AR.ARControl() {Logo, LPage, _
            New AR.Label With {.Text = Title, .Location = New PointF(1.9!, 0), .Size = New SizeF(3.6!, 0.75!), .Font = New Font("Arial", 14, FontStyle.Bold)}, _
            New AR.Label With {.Text = "Date: " & Format(Date.Now, "short date"), .Location = New PointF(5.6!, 0), .Size = New SizeF(1.9!, 0.2!), .Alignment = AR.TextAlignment.Right}, _
            New AR.Line With {.X1 = 0, .Y1 = 1.1! + HeaderSpace, .X2 = PrintWidth, .Y2 = 1.1! + HeaderSpace}})
        PH.Controls.AddRange(Captions.ToArray)
        AddHandler PH.Format, Sub() LPage.Text = "Page " & Me.PageNumber.ToString
        Sections.Add(PH)

        For Each C As Column In Columns
            HasTotal = HasTotal Or C.Total
        Next
        If GroupField <> "" Then
            Dim GH As New AR.GroupHeader With {.DataField = GroupField, .Height = 0.3!}
            GH.Controls.Add(New AR.TextBox With {.DataField = GroupField, .Location = New PointF(0, 0.08!), .Size = New SizeF(PrintWidth, 0.2!), .Font = New Font("Arial", 10, FontStyle.Bold)})
            Sections.Add(GH)
        End If

        Detail.Height = 0.2!
        Detail.Controls.AddRange(DetailBoxes.ToArray)
        AddHandler Detail.Format, AddressOf Detail_Format
        Sections.Add(Detail)

        If GroupField <> "" And HasTotal Then
            Dim GF As New AR.GroupFooter With {.Height = 0.35!}
            For Each C As Column In Columns
                If C.Total Then GF.Controls.Add(C.GroupBox)
            Next
            AddHandler GF.Format, AddressOf GroupFooter_Format
            Sections.Add(GF)
        End If
        If HasTotal Then
            Dim RF As New AR.ReportFooter With {.Height = 0.4!}
            RF.Controls.Add(New AR.Label With {.Text = "Total:", .Location = New PointF(0, 0.1!), .Size = New SizeF(1, 0.2!), .Font = New Font("Arial", 9, FontStyle.Bold)})
            RF.Controls.Add(New AR.Line With {.X1 = 0, .Y1 = 0.05!, .X2 = PrintWidth, .Y2 = 0.05!})
            For Each C As Column In Columns
                If C.Total Then RF.Controls.Add(C.ReportBox)
            Next
            AddHandler RF.Format, AddressOf ReportFooter_Format
            Sections.Add(RF)
        End If

        AddSections()

        PF.Height = 0.25!
        PF.Controls.Add(New AR.Label With {.Text = GetReg("FacilityInfo", ""), .Location = New PointF(0, 0.03!), .Size = New SizeF(PrintWidth, 0.19!)})
        Sections.Add(PF)

        DataSource = Rows
    End Sub

    Private Sub Detail_Format(ByVal sender As Object, ByVal e As System.EventArgs)
        For Each C As Column In Columns
            If C.Total AndAlso Fields.Contains(C.Field) AndAlso Not IsDBNull(Fields(C.Field).Value) Then
                C.GroupSum += Fields(C.Field).Value
                C.ReportSum += Fields(C.Field).Value
            End If
        Next
    End Sub

    Private Sub GroupFooter_Format(ByVal sender As Object, ByVal e As System.EventArgs)
        For Each C As Column In Columns
            C.GroupBox.Text = Format(C.GroupSum, C.Format)
            C.GroupSum = 0
        Next
    End Sub

    Private Sub ReportFooter_Format(ByVal sender As Object, ByVal e As System.EventArgs)
        For Each C As Column In Columns
            C.ReportBox.Text = Format(C.ReportSum, C.Format)
        Next
    End Sub

End Class
