' Provides small helper types: a date range, a stored document that can be emailed or printed as a
' postcard, and a recordset field that renders its value as SQL text. CDocument reads its file
' from PicPath and sets up the mail server from registry settings. It then sends one message per
' comma-separated recipient. The print methods fill in a CReport, set a postcard layout flag, send
' the resulting report to the printer and show any failure in a message box. CFields picks the
' quoting for its value from the column's .NET type.
Imports System.IO
''' <summary>
''' Start and end are not checked against each other; if the end is before the start, Contains is
''' always False.
''' </summary>
Public Class CDateRange

    Private m_start As DateTime
    Private m_end As DateTime

    Public Sub New(ByVal StartDateTime As DateTime, ByVal EndDateTime As DateTime)
        Me.m_start = StartDateTime
        Me.m_end = EndDateTime
    End Sub
    Public Sub New()
    End Sub
    Public Property StartDateTime() As DateTime
        Get
            Return m_start
        End Get
        Set(ByVal value As DateTime)
            m_start = value
        End Set
    End Property

    Public Property EndDateTime() As DateTime
        Get
            Return m_end
        End Get
        Set(ByVal value As DateTime)
            m_end = value
        End Set
    End Property
    Public Function Contains(ByVal value As DateTime) As Boolean
        ' Both ends are inclusive, so a range from 09:00 to 10:00 contains 10:00 itself.
        If value >= m_start And value <= m_end Then
            Return True
        Else
            Return False
        End If

    End Function

    Public Overrides Function Equals(ByVal obj As Object) As Boolean

        If TypeOf obj Is CDateRange Then
            ' Hands off to the typed overload, so two ranges are equal only when their start and
            ' end match to the tick.
            Return Equals(CType(obj, CDateRange))
        Else
            Return False
        End If

    End Function

    Public Overloads Function Equals(ByVal other As CDateRange) As Boolean

        If Not m_start.Equals(other.m_start) OrElse Not m_end.Equals(other.m_end) Then
            Return False
        End If

        Return True

    End Function

End Class
Public Class CDocument
    Public DocId As Long
    Public DocName As String
    Public FileName As String
    Public DocType As String
    Public Sub New(ByVal DId As Long, ByVal DName As String, ByVal FName As String, ByVal DType As String)
        DocId = DId
        DocName = DName
        FileName = FName
        DocType = DType
    End Sub
    Public Overrides Function ToString() As String
        Dim Dt As String = DocName
        Return Dt
    End Function
    Public Function EmailDocument(ByVal ToAddress As String) As Boolean
        'send document to email address
        'get the body of the document
        MailBee.SmtpMail.Smtp.LicenseKey = "YOUR-MAILBEE-LICENSE-KEY"
        Dim Mail As New MailBee.SmtpMail.Smtp
        Dim Addr As MailBee.Mime.EmailAddress
        Dim Stream As FileStream

        'get rid of old addresses
        Mail.DnsServers.Clear()
        Mail.SmtpServers.Clear()

        Dim i As Integer = 0
        ' FileShare.ReadWrite allows the file to be opened even while another process has it open
        ' for writing.
        Stream = New FileStream(PicPath & FileName, FileMode.Open, FileAccess.Read, FileShare.ReadWrite)
        Dim Tt As New System.Text.StringBuilder
        Tt.Length = 0

        Dim sr As New System.IO.StreamReader(Stream)
        sr.BaseStream.Seek(0, SeekOrigin.Begin)
        ' Lines are joined with no separator, so the HTML body is the file's text with its line
        ' breaks removed.
        While sr.Peek() > -1
            Tt.Append(sr.ReadLine)
        End While
        sr.Close()


        Dim Us As MailBee.Mime.EmailAddressCollection
        ' A configured MailServer is used, and a login is supplied only when EmailPassword is set.
        ' Otherwise DNS servers are autodetected. If that fails, nothing is sent and the function
        ' returns its default False.
        If GetReg("MailServer") <> "" Then
            If GetReg("EmailPassword") <> "" Then
                Mail.SmtpServers.Add(GetReg("MailServer"), GetReg("EmailUserName"), GetReg("EmailPassword"), MailBee.AuthenticationMethods.Auto)
            Else
                Mail.SmtpServers.Add(GetReg("MailServer"))
            End If
        Else
            If Not Mail.DnsServers.Autodetect() Then
                MsgBox("Unable to specify a server for emailing.", , Manage.Security.Title)
                GoTo EndSendDOc
            End If
        End If

        ' Each pass sends a separate message to the address before the first comma, then drops
        ' that address and the comma. For example, "A, B" first sends to A. The remainder " B" is
        ' trimmed to "B", which has no comma, so the loop ends after sending to B.
        Do While ToAddress.Length >= 1
            Mail.From = New MailBee.Mime.EmailAddress(IIf(GetReg("EmailFrom") = "", "sender@mail.example", GetReg("EmailFrom")), GetReg("Facility"))
            Us = New MailBee.Mime.EmailAddressCollection
            If InStr(ToAddress, ",") = 0 Then
                Addr = New MailBee.Mime.EmailAddress(ToAddress)
            Else
                ' InStr is 1-based, so subtracting 1 gives the length of the text before the
                ' comma.
                Addr = New MailBee.Mime.EmailAddress(ToAddress.Substring(0, InStr(ToAddress, ",") - 1))
            End If
            Us.Add(Addr)
            Mail.To = Us
            Mail.Subject = DocName
            Mail.BodyHtmlText = Tt.ToString
            Try
                Mail.Send()
            Catch Ex As MailBee.MailBeeException
                If Mail.IsConnected Then
                    Mail.Disconnect()
                End If
                MsgBox("Error emailing, please check your email settings. " & Ex.Message, , )
                ' A failed send stops the whole loop and returns False. Any later recipients are
                ' skipped, even if earlier ones were already sent.
                EmailDocument = False
                GoTo EndSendDOc
            End Try
            EmailDocument = True
            If InStr(ToAddress, ",") = 0 Then
                GoTo Out
            End If
            ToAddress = ToAddress.Substring(InStr(ToAddress, ",")).TrimStart()
        Loop
Out:
        If Mail.IsConnected Then
            Mail.Disconnect()
        End If
EndSendDOc:
    End Function
    Public Sub PrintAddress(ByRef C As CClient)
        Dim Rpt As New CReport
        Rpt.Client = C
        Rpt.rptPostcard = True
        Dim Ac As DataDynamics.ActiveReports.ActiveReport3 = Rpt.GetReport()
        Try
            Ac.Document.Name = "Postcard"
            Ac.Document.Print(False, True)
        Catch Ex As System.Exception
            MsgBox("Unable to print: " & Ex.Message, , Manage.Security.Title)
        End Try
        Ac = Nothing
    End Sub
    Public Sub PrintDocument(ByVal Count As Integer)
        Dim Rpt As New CReport
        'get the postcard size chosen on Admin > Client Communications

        Rpt.FileName = FileName

        ' The 4 x 6 size picks the rptPostcard46 layout, 3 x 5 (the default) rptPostcard35.
        If GetReg("Postcard35", "True") = "False" Then
            Rpt.rptPostcard46 = True
        Else
            Rpt.rptPostcard35 = True
        End If
        Dim Ac As DataDynamics.ActiveReports.ActiveReport3 = Rpt.GetReport()
        Try
            Ac.Document.Name = "Postcard"
            ' The copy count is set on the underlying print document, so a single Print call
            ' produces Count copies.
            CType(Ac.Document.Printer, Drawing.Printing.PrintDocument).PrinterSettings.Copies = Count
            Ac.Document.Print(False, True)
        Catch Ex As System.Exception
            MsgBox("Unable to print: " & Ex.Message, , Manage.Security.Title)
        End Try
        Ac = Nothing
    End Sub

End Class
''' <summary>
''' Describes one column of a recordset row, giving its value, type, nullability and size so the
''' value can be written into SQL text.
''' </summary>
Public Class CFields
    Public Value As Object
    Public Count As Short
    Public Name As String
    Public FieldType As Type
    Public AllowDBNull As Boolean
    Public MaxLength As Int64
    ' Set by the linked recordset's Fields() (004_Fitness3's CADO.vb).
    Friend Recordset As CADORecordset
    Function Length() As Long
        ' A null value counts as length 0.
        If IsDBNull(Value) Then
            Return 0
        Else
            Return Value.Length
        End If
    End Function
    Function ValueType() As String
        ' Numbers and booleans are written bare, dates as #MM/dd/yyyy HH:mm:ss# literals, and
        ' everything else in single quotes with embedded quotes doubled. For example, it's becomes
        ' 'it''s'.
        Select Case FieldType.ToString
            Case "System.Double", "System.Int32", "System.Int16", "System.Boolean"
                If IsDBNull(Value) Then
                    Return "Null"
                Else
                    Return (Value)
                End If
            Case "System.DateTime"
                If IsDBNull(Value) Then
                    Return ("Null")
                Else
                    Return ("#" & Format(Value, "MM\/dd\/yyyy HH\:mm\:ss") & "#")
                End If
            Case Else
                ' When the column disallows nulls, a null or empty value becomes a quoted single
                ' space. When nulls are allowed, null becomes Null and an empty value becomes ''.
                If IsDBNull(Value) And Not AllowDBNull Then
                    Return "' '"
                ElseIf IsDBNull(Value) And AllowDBNull Then
                    Return "Null"
                Else
                    If Len(Value) = 0 And Not AllowDBNull Then
                        Return "' '"
                    Else
                        Return "'" & Replace(CStr(Value), "'", "''") & "'"
                    End If
                End If
        End Select
    End Function
End Class
