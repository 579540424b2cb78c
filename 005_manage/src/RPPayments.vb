''' <summary>
''' Produces a payments report listing each payment's date, client name, amount and payment type,
''' followed by a total. ReportStart sets the margins and loads a logo. FetchData opens the
''' recordset on its first call and advances it on each later call, selecting either a date range or
''' one client. Each detail row adds its amount to the shared Total, which the group footer then
''' prints.
''' </summary>
Public Class RPPayments
    Public RptSettings As CReport
    Private DsPayments As CADORecordset
    ''' <summary>
    ''' Running sum of the unrounded amounts from every detail row; it is set to zero only when the
    ''' report object is created.
    ''' </summary>
    Dim Total As Double = 0
    Dim I As Image


    Private Sub RPPayments_ReportStart(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.ReportStart
        RptSettings.GetMargins(Me.Document.Printer.PrinterSettings, Me.PageSettings, 0.25!)
        Try
            ' If the logo file cannot be loaded, the exception is swallowed and the report prints
            ' without a logo.
            I = Image.FromFile(PicPath & RptSettings.Logo)
            ImLogo.Image = I
        Catch ex As Exception
        End Try

    End Sub

    Private Sub RPPayments_FetchData(ByVal sender As Object, ByVal eArgs As DataDynamics.ActiveReports.ActiveReport3.FetchEventArgs) Handles MyBase.FetchData
        ' A recordset that is still Nothing marks the first fetch, so the query runs only once.
        If DsPayments Is Nothing Then
            DsPayments = New CADORecordset
            Dim SQL As String

            If RptSettings.Client Is Nothing Then
                SQL = "Select PaymentId, PaymentDate, Amount, PaymentCode, CheckNumber, Client.ClientId, Name "
                SQL &= "from Payments, Client where Payments.ClientId = Client.ClientId and "
                SQL &= "PaymentDate >= " & Format(RptSettings.StartDate.Date, "\#MM\/dd\/yyyy\#") & " and PaymentDate <= "
                ' The end bound is the end date at 23:59:59, so payments made at any time on that
                ' day are included.
                SQL &= Format(RptSettings.EndDate.Date, "\#MM\/dd\/yyyy") & " 23:59:59# order by PaymentDate "
            Else
                SQL = "Select PaymentId, PaymentDate, Amount, PaymentCode, CheckNumber, Client.ClientId, Name "
                SQL &= "from Payments, Client where Payments.ClientId = Client.ClientId and "
                ' When a client is set, the date range is not applied and all of that client's
                ' payments are listed.
                SQL &= "Client.ClientId = " & RptSettings.Client.ClientId.ToString & " order by PaymentDate"
            End If

            DsPayments.Open(SQL, DB)
        Else
            DsPayments.MoveNext()
        End If

        ' Setting EOF tells the report engine that no rows remain.
        If DsPayments.EOF Then
            eArgs.EOF = True
        Else
            eArgs.EOF = False
        End If
    End Sub

    Private Sub PageHeader1_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageHeader1.Format
        If RptSettings.Client Is Nothing Then
            LTitle.Text = "Payments from " & Format(RptSettings.StartDate, "short date") & " through " & Format(RptSettings.EndDate, "short date")
        Else
            LTitle.Text = "Payments for " & RptSettings.Client.Name
        End If

        LDate.Text = "Date: " & Format(Date.Now, "short date")
        LPage.Text = "Page " & Me.PageNumber.ToString
    End Sub

    Private Sub Detail1_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles Detail1.Format
        EnDate.Text = Format(DsPayments.Fields("PaymentDate").value, "short date")
        EnName.Text = DsPayments.Fields("Name").value

        EnAmount.Text = Format(Math.Round(DsPayments.Fields("Amount").value, 2), "currency")

        Dim S As String

        ' Each one-letter code maps to a label, and any code that is not listed here shows as
        ' "Other".
        Select Case DsPayments.Fields("PaymentCode").value.ToString
            Case "C"
                S = "Cash"
            Case "H"
                S = "Check # " & DsPayments.Fields("CheckNumber").value
            Case "A"
                S = "American Express"
            Case "V"
                S = "Visa"
            Case "M"
                S = "MasterCard"
            Case "D"
                S = "Discover"
            Case Else
                S = "Other"
        End Select

        EnType.Text = S

        ' Raw amounts are added here and rounded only when the footer prints, so rounding errors
        ' per row do not accumulate.
        Total = Total + DsPayments.Fields("Amount").value
    End Sub

    Private Sub PageFooter1_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageFooter1.Format
        ' Facility text comes from a stored setting and is empty if that setting is absent.
        LFacility.Text = GetReg("FacilityInfo", "")
    End Sub

    Private Sub GroupFooter1_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles GroupFooter1.Format
        EnTotal.Text = Format(Math.Round(Total, 2), "currency")
    End Sub
End Class
