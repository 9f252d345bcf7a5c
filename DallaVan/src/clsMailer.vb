Imports System.Data.OleDb
Imports System.Security.Cryptography.X509Certificates
Imports System.Net.Security
Imports System.Net.Mail
Imports System.Net

'''----------------------------------------------------------------------------------------------------------------------
''' <summary>
'''     A class to send emails. 
''' </summary>
''' <remarks></remarks>
'''----------------------------------------------------------------------------------------------------------------------
Public Class clsMailer
    ''' <summary>
    ''' Public fields read on every SendMail call. Changing them affects the next send.
    ''' </summary>
    Public smtpServer As String
    Public userName As String
    Public password As String

    ''' ----------------------------------------------------------------------------------------------------------------
    ''' <summary>
    '''     Initializes a new instance of the <see cref="clsMailer"/> class.
    ''' </summary>
    ''' <param name="_smtpServer">Address of the SMTP server.</param>
    ''' <param name="_userName">Connection username.</param>
    ''' <param name="_password">Connectoin password.</param>
    ''' ----------------------------------------------------------------------------------------------------------------
    Public Sub New(ByVal _smtpServer As String, ByVal _userName As String, ByVal _password As String)
        Me.smtpServer = _smtpServer
        userName = _userName
        password = _password
    End Sub

    ''' ----------------------------------------------------------------------------------------------------------------
    ''' <summary>
    '''     Static method to check the certificate presented by the server when SSL is used.
    '''     Only certificates without errors are accepted.
    ''' </summary>
    ''' <param name="sender">Sender</param>
    ''' <param name="cert">Certificate presented by server.</param>
    ''' <param name="chain">Chain of certificates</param>
    ''' <param name="sslPolicyErrors">Certificate erros encountered.</param>
    ''' <returns>Boolean true if the certificate is okay.</returns>
    ''' ----------------------------------------------------------------------------------------------------------------
    Public Shared Function ServerCertificateValidationCallback(ByVal sender As Object, ByVal cert As X509Certificate, ByVal chain As X509Chain, ByVal sslPolicyErrors As SslPolicyErrors) As Boolean
        'Accept the certificate only when there are no errors.
        Return sslPolicyErrors = System.Net.Security.SslPolicyErrors.None
    End Function


    ''' ----------------------------------------------------------------------------------------------------------------
    ''' <summary>
    '''     Sends an email using the current SMTP client.
    ''' </summary>
    ''' <param name="fromAddress">Address sending the email.</param>
    ''' <param name="toAddress">Address email is being sent to.</param>
    ''' <param name="subject">Subject of email to be sent.</param>
    ''' <param name="body">Body of email to be sent.</param>
    ''' <param name="fromEmailName">Name of person from the email is being sent from.</param>
    ''' <param name="useSSL">Whether or not to use SSL to send the email.</param>
    ''' <returns>Boolean value, true if the mail was sent, false if not.</returns>
    ''' ----------------------------------------------------------------------------------------------------------------
    Public Function SendMail(ByVal fromAddress As String, ByVal toAddress As String, ByVal subject As String, ByVal body As String, Optional ByVal fromEmailName As String = "", Optional ByVal useSSL As Boolean = True, Optional ByRef errMsg As String = "") As Boolean
        ' Sends one HTML e-mail. It returns False and fills errMsg when anything inside the Try
        ' fails. errMsg is left untouched on success.
        ' Built before the Try, so a null, empty or malformed fromAddress throws to the caller
        ' instead of returning False.
        Dim addressFrom As New MailAddress(fromAddress, fromEmailName)
        Dim mail As New MailMessage()
        Dim client As New SmtpClient 'System.Net.Mail.SmtpClient
        Dim credentials As New Net.NetworkCredential()

        Try
            'Log on to the SMTP server with the username and password.
            credentials.UserName = userName
            credentials.Password = password

            'Set the complete email message which includes the email addresses
            'subject and body
            With mail
                ' Only one recipient. A malformed toAddress is caught and reported through errMsg.
                .To.Add(New MailAddress(toAddress))
                .From = addressFrom
                .Subject = subject
                .Body = body
                ' The body is treated as HTML, so plain-text line breaks will not show unless
                ' written as markup.
                .IsBodyHtml = True
            End With

            'Send the mail using the settings configured on the smtp client.
            With client
                .Host = smtpServer
                .EnableSsl = useSSL
                .Credentials = credentials
                ' The port is fixed whatever useSSL says. With EnableSsl, SmtpClient upgrades the
                ' connection through STARTTLS rather than connecting with TLS from the start.
                .Port = 587
                ' Synchronous: the calling thread waits until the server answers or the client
                ' times out.
                .Send(mail)
            End With
        Catch ex As Exception
            errMsg = ex.Message
            Return False
        Finally
            mail.Dispose()
            client.Dispose()
        End Try

        Return True
    End Function
End Class
