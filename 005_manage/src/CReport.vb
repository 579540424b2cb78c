' Builds printable ActiveReports output from public flags and parameters: callers set the rpt
' flags and fields such as dates, client or invoice number, then call GetReport. Each selected
' report object receives this instance as its settings and is run. Its pages are then copied, in a
' fixed order, into one combined document, except envelope and postcard reports, which are
' returned on their own. Construction loads the default logo path, GetLogoImage reads that file,
' and GetMargins and PrintWatermark adjust page layout for printing.
Imports System.Data.SqlClient
Imports System.Data.SqlTypes
Imports system.drawing
Imports System.drawing.imaging
Imports System.drawing.drawing2d
Imports System.drawing.printing
Imports mailbee
Imports VB = Microsoft.VisualBasic
Imports DataDynamics.ActiveReports
Imports DataDynamics.ActiveReports.Document
Public Class CReport
    Public Logo As String
    Public InvoiceNumber As Long
    Public Client As CClient
    Public InactiveClients As Boolean = False
    Public StartDate As Date
    Public EndDate As Date
    Public StartDate2 As Date
    Public EndDate2 As Date
    Public Paid As Boolean = False
    Public SaveAndPrint As Boolean = False
    Public Tendered As Double = -1
    Public PaymentCode As String = ""
    Public CheckNumber As String = ""
    Public IssuedBy As String = ""
    Public IssuedByEmail As String = ""
    Public FileName As String = ""
    Public A As CAppointment = Nothing
    Public rptInvoice As Boolean = False
    Public rptCover As Boolean = False
    Public rptEnvelope As Boolean = False
    Public rptActiveClientList As Boolean = False
    Public rptInactiveClientList As Boolean = False
    Public rptClientMailingList As Boolean = False
    Public rptUnscheduledClients As Boolean = False
    Public rptUnpurchased As Boolean = False
    Public rptCanceledClass As Boolean = False
    Public rptSessionStatus As Boolean = False
    Public rptSalesDate As Boolean = False
    Public rptSalesItem As Boolean = False
    Public rptSalesTrainer As Boolean = False
    Public rptSalesCompare As Boolean = False
    Public rptPriceList As Boolean = False
    Public rptClientInfo As Boolean = False
    Public rptPayments As Boolean = False
    Public rptPostcard As Boolean = False
    Public rptPostcard35 As Boolean = False
    Public rptPostcard46 As Boolean = False
    Public rptSessionsByTrainer As Boolean = False
    Public rptClassRoster As Boolean = False
    Public rptClientPurchases As Boolean = False
    Public rptMembership As Boolean = False
    Public rptSessionsByClient As Boolean = False
    ''' <summary>
    ''' Ors all 25 rpt flags, so the result is True when at least one report is selected.
    ''' </summary>
    Public Function HasReport() As Boolean
        If rptInvoice Or rptCover Or rptEnvelope Or rptActiveClientList Or Me.rptInactiveClientList Or Me.rptClientMailingList Or Me.rptUnscheduledClients Or Me.rptUnpurchased Or Me.rptCanceledClass Or Me.rptSalesDate Or Me.rptSalesItem Or Me.rptPriceList Or Me.rptClientInfo Or Me.rptPayments Or Me.rptPostcard Or Me.rptPostcard35 Or Me.rptPostcard46 Or Me.rptSalesCompare Or Me.rptSalesTrainer Or Me.rptSessionStatus Or Me.rptSessionsByTrainer Or Me.rptClassRoster Or Me.rptClientPurchases Or Me.rptMembership Or Me.rptSessionsByClient Then
            HasReport = True
        Else
            HasReport = False
        End If
    End Function
    Public Sub New()
        GetDefaultLogo()
    End Sub

    ''' <summary>
    ''' Runs the report and inserts its pages starting at Page, advancing Page by reference so the
    ''' next report's pages follow; a report whose Run throws adds nothing and leaves Page
    ''' unchanged. Example: a 1-page cover then a 2-page invoice move Page from 0 to 1 to 3.
    ''' </summary>
    Private Sub InsertPages(ByRef Page As Short, ByRef rptCombined As ActiveReport3, ByRef rpt As Object)
        Try
            rpt.Run(False)
        Catch ex As Exception
            Exit Sub
        End Try
        Dim i As Integer
        For i = 0 To rpt.Document.Pages.Count - 1
            rptCombined.Document.Pages.Insert(Page, rpt.Document.Pages(i))
            Page += 1
        Next
    End Sub
    ''' <summary>
    ''' Reports are added in the order of the If blocks below, not the order the flags were set; Rc
    ''' only collects pages and is returned without being run itself.
    ''' </summary>
    Function GetReport() As ActiveReport3
        Dim PSlot As Short = 0
        Dim RPt As Object
        Dim Rc As New ActiveReport3
        If rptCover Then
            RPt = New RPCover
            RPt.RptSettings = Me
            InsertPages(PSlot, RC, RPt)
        End If
        If rptInvoice Then
            RPt = New RPInvoice
            RPt.RptSettings = Me
            InsertPages(Pslot, RC, RPt)
        End If
        ' Envelope and postcard reports are mutually exclusive and returned alone as the run
        ' report; once one is chosen, pages already placed in Rc and all later flags are not part
        ' of the result.
        If rptEnvelope Then
            RPt = New RPEnvelope
            RPt.RptSettings = Me
            RPt.run(False)
            Return RPt
        ElseIf rptPostcard Then
            RPt = New RPPostcard
            RPt.rptsettings = Me
            RPt.Run(False)
            Return RPt
        ElseIf rptPostcard35 Then
            RPt = New RPPostcard35
            RPt.rptsettings = Me
            RPt.Run(False)
            Return RPt
        ElseIf rptPostcard46 Then
            RPt = New RPPostcard46
            RPt.rptsettings = Me
            RPt.Run(False)
            Return RPt
        End If
        If rptActiveClientList Then
            RPt = New RPClientList
            ' Both client list flags use the same report class, so the only difference between the
            ' two runs is InactiveClients, set just before each one.
            Me.InactiveClients = False
            RPt.rptsettings = Me
            InsertPages(PSlot, RC, RPt)
        End If
        If rptInactiveClientList Then
            RPt = New RPClientList
            Me.InactiveClients = True
            RPt.rptsettings = Me
            InsertPages(PSlot, RC, RPt)
        End If
        If rptClientMailingList Then
            ' This report is run without RptSettings being assigned.
            RPt = New RPMailingList
            InsertPages(PSlot, RC, RPt)
        End If
        If rptUnscheduledClients Then
            RPt = New RPUnscheduledClients
            RPt.rptsettings = Me
            InsertPages(PSlot, RC, RPt)
        End If
        If rptUnpurchased Then
            RPt = New RPUnpurchased
            RPt.rptsettings = Me
            InsertPages(PSlot, RC, RPt)
        End If
        If rptCanceledClass Then
            RPt = New RPCanceledClass
            RPt.rptsettings = Me
            InsertPages(PSlot, RC, RPt)
        End If
        If rptSessionStatus Then
            RPt = New RPSessionStatus
            RPt.rptsettings = Me
            InsertPages(PSlot, RC, RPt)
        End If
        If rptSessionsByTrainer Then
            RPt = New RPSessionsByTrainer
            RPt.rptsettings = Me
            InsertPages(PSlot, RC, RPt)
        End If
        If rptClassRoster Then
            RPt = New RPClassRoster
            RPt.rptsettings = Me
            InsertPages(PSlot, RC, RPt)
        End If
        If rptSalesDate Then
            RPt = New RPSalesDate
            RPt.rptsettings = Me
            InsertPages(PSlot, RC, RPt)
        End If
        If rptSalesItem Then
            ' The item sales report reuses the date sales report class with byitem set to True.
            RPt = New RPSalesDate
            RPt.rptsettings = Me
            RPt.byitem = True
            InsertPages(PSlot, RC, RPt)
        End If
        If rptSalesTrainer Then
            RPt = New RPSalesTrainer
            RPt.rptsettings = Me
            InsertPages(PSlot, RC, RPt)
        End If
        If rptSalesCompare Then
            ' The comparison report first shows a modal dialog given this instance; when the
            ' dialog's CancelFlag is set, the report is skipped.
            Dim RC2 As New FmReportCompare
            RC2.Rpt = Me
            RC2.ShowDialog()
            If Not RC2.CancelFlag Then
                RPt = New RPSalesCompare
                RPt.rptsettings = Me
                InsertPages(PSlot, RC, RPt)
            End If
        End If
        If rptPriceList Then
            RPt = New RPPriceList
            RPt.rptsettings = Me
            InsertPages(PSlot, RC, RPt)
        End If
        If rptClientInfo Then
            RPt = New RPClientInfo
            RPt.rptsettings = Me
            InsertPages(PSlot, RC, RPt)
        End If
        If rptPayments Then
            RPt = New RPPayments
            RPt.rptsettings = Me
            InsertPages(PSlot, RC, RPt)
        End If
        If rptClientPurchases Then
            RPt = New RPPurchasesByTrainer
            RPt.rptsettings = Me
            InsertPages(PSlot, RC, RPt)
        End If
        If rptMembership Then
            RPt = New RPMembership
            RPt.rptsettings = Me
            InsertPages(PSlot, RC, RPt)
        End If
        If Me.rptSessionsByClient Then
            RPt = New RPSessionsByClient
            RPt.rptsettings = Me
            InsertPages(PSlot, RC, RPt)
        End If
        GetReport = RC
    End Function
    Public Sub GetDefaultLogo()
        Dim DR As New CADORecordset
        Dim SQL As String
        Dim L As String
        ' The default logo is the ListCode 30 row marked Default; its Description holds
        ' pipe-separated parts, and the second part is the file path. A path without a dot gets
        ' ".cmp" appended, so "Main|logo" yields "logo.cmp", while "Main|logo.png" is kept as is.
        SQL = "Select Description from ListCode where ListCode = 30 and Default = True"
        DR.Open(SQL, DB)
        ' With no default row, Logo is empty and GetLogoImage returns Nothing.
        If DR.EOF Then
            Logo = ""
        Else
            L = DR.Fields("Description").Value
            Logo = L.Split("|")(1)
            If Not Logo.Contains(".") Then Logo &= ".cmp"
        End If
        DR.Close()
    End Sub
    Public Sub GetLogo(ByVal S As String)
        Dim DR As New CADORecordset
        Dim SQL As String
        Dim L As String
        ' Matches the first ListCode 30 row whose Description starts with S; single quotes in S
        ' are doubled to keep the SQL literal intact.
        SQL = "Select Description from ListCode where ListCode = 30 and Description like '"
        SQL = SQL & Replace(S, "'", "''") & "%'"
        DR.Open(SQL, DB)
        If DR.EOF Then
            Logo = ""
        Else
            L = DR.Fields("Description").Value
            ' FmLogos stores the name without its extension and saves the picture as .cmp.
            Logo = L.Split("|")(1) & ".cmp"
        End If
        DR.Close()
    End Sub
    Public Function GetLogoImage() As Image
        Dim FS As System.IO.FileStream
        ' Returns Nothing for an empty Logo, or whenever the file cannot be opened or decoded.
        If Logo = "" Then Return Nothing
        Try
            FS = New System.IO.FileStream(Logo, System.IO.FileMode.Open, IO.FileAccess.Read)
            GetLogoImage = image.FromStream(FS)
            FS.Close()
        Catch
            If FS IsNot Nothing Then FS.Close()
            Return Nothing
        End Try
    End Function
    ''' <summary>
    ''' Sets each report margin to at least M, widening any side where the printer cannot print that
    ''' close to the edge.
    ''' </summary>
    Public Sub GetMargins(ByRef P As PrinterSettings, ByRef PS As DataDynamics.ActiveReports.PageSettings, ByVal M As Single)
        Dim HDC As IntPtr
        Dim LeftM, TopM, RightM, BottomM As Single
        Try
            ' Hard margins come from a device context for the named printer; if creating it or
            ' reading the margins throws, all four margins fall back to 0.25 and M is ignored.
            HDC = Pic.CreateDC("WINSPOOL", P.PrinterName, vbNullString, System.IntPtr.Zero)
            Pic.GetHardMargins(HDC, LeftM, TopM, RightM, BottomM)
            Pic.DeleteDC(HDC)
        Catch ex As Exception
            PS.Margins.Top = 0.25
            PS.Margins.Bottom = 0.25
            PS.Margins.Left = 0.25
            PS.Margins.Right = 0.25
            Exit Sub
        End Try

        PS.Margins.Top = VB.IIf(TopM > M, TopM, M)
        ' Bottom and right are paper size minus the returned value, so BottomM and RightM are read
        ' as the far edges of the printable area. Example: PaperHeight 11, BottomM 10.8 and M 0.5
        ' give 0.2, which is less than M, so the bottom margin becomes 0.5.
        PS.Margins.Bottom = VB.IIf(PS.PaperHeight - BottomM > M, PS.PaperHeight - BottomM, M)
        PS.Margins.Left = VB.IIf(LeftM > M, LeftM, M)
        PS.Margins.Right = VB.IIf(PS.PaperWidth - RightM > M, PS.PaperWidth - RightM, M)
    End Sub
    ''' <summary>
    ''' Draws the word "Void" as a gray outline onto a transparent bitmap sized at 100 pixels per
    ''' page unit of an 8.5 by 11 page, then stretches the bitmap over the whole page.
    ''' </summary>
    Sub PrintWatermark(ByRef CP As Page)
        Dim G As Graphics
        Dim B As Bitmap
        Dim I As Integer
        Dim GP As New GraphicsPath
        ' The loop runs once, placing the text at (1, 250) with an em size of 200.
        For I = 0 To 0
            GP.AddString("Void", _
                New FontFamily("Arial"), 0, 200, _
                New Point(1, (I + 1) * 250), StringFormat.GenericTypographic)
        Next
        If CP.Orientation = DataDynamics.ActiveReports.Document.PageOrientation.Landscape Then
            B = New Bitmap(1100, 850)
            B.MakeTransparent()
            G = graphics.FromImage(b)
            G.TranslateTransform(-150, 250)
        Else
            B = New Bitmap(850, 1100)
            B.MakeTransparent()
            G = graphics.FromImage(b)
            G.TranslateTransform(200, -200)
        End If
        G.SmoothingMode = Drawing2D.SmoothingMode.HighQuality
        G.DrawPath(New Pen(Color.Gray, 1), GP)
        If CP.Orientation = DataDynamics.ActiveReports.Document.PageOrientation.Landscape Then
            ' The bitmap covers 11 by 8.5 page units in landscape and 8.5 by 11 in portrait,
            ' matching its pixel aspect ratio.
            CP.DrawImage(B, 0, 0, 11, 8.5)
        Else
            CP.DrawImage(B, 0, 0, 8.5, 11)
        End If
    End Sub
End Class
