' Sends one HTML email over SMTP using settings held in plain string properties. The caller fills
' in the host, sender address, password, recipients, subject and body, then calls Send. Send
' builds a client and a message from these values, sends, and disposes of both whether or not
' sending succeeded.
Imports System
Imports System.Net.Mail
Imports System.Net

Public Class SendEmail

#Region "Checking Class"
    Private _MyEmailHostServer As String = ""
    Private _MyEmailAddress As String = ""
    Private _MyEmailPassword As String = ""
    Private _SendTo As String = ""
    Private _Subject As String = ""
    Private _Body As String = ""
#End Region

    Public Property MyEmailHostServer() As String
        Get
            Return _MyEmailHostServer
        End Get
        Set(ByVal Value As String)
            _MyEmailHostServer = Value
        End Set
    End Property

    Public Property MyEmailAddress() As String
        Get
            Return _MyEmailAddress
        End Get
        Set(ByVal Value As String)
            _MyEmailAddress = Value
        End Set
    End Property

    Public Property MyEmailPassword() As String
        Get
            Return _MyEmailPassword
        End Get
        Set(ByVal Value As String)
            _MyEmailPassword = Value
        End Set
    End Property

    Public Property SendTo() As String
        Get
            Return _SendTo
        End Get
        Set(ByVal Value As String)
            _SendTo = Value
        End Set
    End Property

    Public Property Subject() As String
        Get
            Return _Subject
        End Get
        Set(ByVal Value As String)
            _Subject = Value
        End Set
    End Property

    Public Property Body() As String
        Get
            Return _Body
        End Get
        Set(ByVal Value As String)
            _Body = Value
        End Set
    End Property

    Public Function Send() As Boolean
        Dim MySmtpClient As SmtpClient = Nothing
        Dim MyMailMessage As MailMessage = Nothing
        Dim SendToTmp As String = ""

        Try
            MySmtpClient = New SmtpClient()
            MyMailMessage = New MailMessage()

            ' The sender address doubles as the login name; port and SSL are not set here, so
            ' SmtpClient falls back on its defaults or the application configuration.
            MySmtpClient.Credentials = New NetworkCredential(MyEmailAddress, MyEmailPassword)
            MySmtpClient.Host = MyEmailHostServer

            MyMailMessage.From = New System.Net.Mail.MailAddress(MyEmailAddress)

            ' MailAddressCollection.Add takes a comma-separated list, so semicolon separators
            ' become commas; the result is written back to SendTo, which keeps the comma form
            ' after sending.
            SendTo = Replace(SendTo, ";", ",")
            MyMailMessage.To.Add(SendTo)
            MyMailMessage.Subject = Subject
            MyMailMessage.Body = Body
            MyMailMessage.IsBodyHtml = True

            MySmtpClient.Send(MyMailMessage)

            ' Any failure is rethrown, so this function never returns False.
            Return True
        Catch ex As Exception
            Throw ex
        Finally
            If MyMailMessage IsNot Nothing Then MyMailMessage.Dispose()
            If MySmtpClient IsNot Nothing Then MySmtpClient.Dispose()
        End Try
    End Function

End Class
