' Stand-in for the MailBee.NET SMTP component (namespaces MailBee, MailBee.SmtpMail, MailBee.Mime):
' an HTML message sent through System.Net.Mail to the SMTP servers added (a server may be given
' as "host:port"). Delivery straight to the recipients' mail exchangers, which the original does
' when only DNS servers are set, is not done here: Send then fails.
Imports System.Net
Imports System.Net.Mail

Namespace MailBee

    Public Enum AuthenticationMethods
        None = 0
        Auto = -1
    End Enum

    Public Class MailBeeException
        Inherits Exception

        Public Sub New(ByVal message As String, Optional ByVal inner As Exception = Nothing)
            MyBase.New(message, inner)
        End Sub
    End Class

End Namespace

Namespace MailBee.Mime

    Public Class EmailAddress
        Public Property Email As String
        Public Property DisplayName As String

        Public Sub New(ByVal email As String, Optional ByVal displayName As String = "")
            Me.Email = email.Trim()
            Me.DisplayName = displayName
        End Sub
    End Class

    Public Class EmailAddressCollection
        Inherits ObjectModel.Collection(Of EmailAddress)
    End Class

End Namespace

Namespace MailBee.SmtpMail

    Public Class SmtpServer
        Public Property Name As String
        Public Property Port As Integer = 25
        Public Property AccountName As String
        Public Property Password As String
        Public Property AuthMethods As AuthenticationMethods
    End Class

    Public Class SmtpServerCollection
        Inherits ObjectModel.Collection(Of SmtpServer)

        Public Overloads Sub Add(ByVal serverName As String)
            Add(serverName, Nothing, Nothing, AuthenticationMethods.None)
        End Sub

        Public Overloads Sub Add(ByVal serverName As String, ByVal accountName As String, ByVal password As String, ByVal authMethods As AuthenticationMethods)
            Dim S As New SmtpServer With {.Name = serverName, .AccountName = accountName, .Password = password, .AuthMethods = authMethods}
            Dim Colon As Integer = serverName.LastIndexOf(":"c)
            Dim Port As Integer
            If Colon > 0 AndAlso Integer.TryParse(serverName.Substring(Colon + 1), Port) Then S.Name = serverName.Substring(0, Colon) : S.Port = Port
            Add(S)
        End Sub
    End Class

    Public Class DnsServerCollection
        Inherits ObjectModel.Collection(Of String)

        ''' <summary>Takes the DNS servers this machine uses; False when there are none.</summary>
        Public Function Autodetect() As Boolean
            Try
                For Each N In NetworkInformation.NetworkInterface.GetAllNetworkInterfaces()
                    For Each A In N.GetIPProperties().DnsAddresses
                        If Not Contains(A.ToString()) Then Add(A.ToString())
                    Next
                Next
            Catch
            End Try
            Return Count > 0
        End Function
    End Class

    Public Class Smtp
        ''' <summary>
        ''' The key is stored but never checked here, unlike MailBee.NET, which refuses to work
        ''' without a valid license key.
        ''' </summary>
        Public Shared Property LicenseKey As String

        Public ReadOnly Property SmtpServers As New SmtpServerCollection
        Public ReadOnly Property DnsServers As New DnsServerCollection
        Public Property From As Mime.EmailAddress
        Public Property [To] As New Mime.EmailAddressCollection
        Public Property Subject As String = ""
        Public Property BodyHtmlText As String = ""

        ''' <summary>Each send opens and closes its own connection.</summary>
        Public ReadOnly Property IsConnected As Boolean
            Get
                Return False
            End Get
        End Property

        Public Sub Disconnect()
        End Sub

        ''' <summary>Sends through the first server that takes the message; throws MailBeeException when none does.</summary>
        Public Function Send() As Boolean
            If SmtpServers.Count = 0 Then Throw New MailBeeException("No SMTP server is set; direct delivery through DNS is not available.")
            Dim Last As Exception = Nothing
            For Each S As SmtpServer In SmtpServers
                Try
                    Using Msg As New MailMessage, Client As New SmtpClient(S.Name, S.Port)
                        Msg.From = New MailAddress(From.Email, From.DisplayName)
                        For Each A As Mime.EmailAddress In [To]
                            Msg.To.Add(New MailAddress(A.Email, A.DisplayName))
                        Next
                        Msg.Subject = Subject
                        Msg.Body = BodyHtmlText
                        Msg.IsBodyHtml = True
                        ' Credentials are sent whenever an account name is set, even with
                        ' AuthMethods None, unlike MailBee.NET, where None means no SMTP
                        ' authentication.
                        If Not String.IsNullOrEmpty(S.AccountName) Then Client.Credentials = New NetworkCredential(S.AccountName, S.Password)
                        Client.Send(Msg)
                        Return True
                    End Using
                Catch Ex As Exception
                    Last = Ex
                End Try
            Next
            Throw New MailBeeException(If(Last.InnerException, Last).Message, Last)
        End Function
    End Class

End Namespace
