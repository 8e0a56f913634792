' Holds one SmtpClient built from a server and port, exposes its credential and SSL settings, and
' sends messages through it. Send runs SendInternal inside TELLERA.Common.Globals.Retry.Do. On
' failure, Send passes the exception to the caller's logger and returns False instead of throwing.
' SmtpSend is the only place that calls the client, and both send steps are overridable. Dispose
' releases the client and clears the field, so no member can be used after it.
Imports System.Net.Mail
Imports TELLERA.Common.Globals
Imports TELLERA.Common.DataAccess
Namespace Email
Public Class EmailSender
    Implements IEmailSender

    Public Sub New(smtpServer As String, smtpPort As Integer)
        _smtpClient = New SmtpClient(smtpServer, smtpPort)
    End Sub

    ''' <summary>
    ''' Because the field is cleared, any later property access or Send raises a
    ''' NullReferenceException instead of reaching a disposed client.
    ''' </summary>
    Public Sub Dispose() Implements IEmailSender.Dispose
        _smtpClient.Dispose()
        _smtpClient = Nothing
    End Sub

    Public Property Credentials As System.Net.ICredentialsByHost Implements IEmailSender.Credentials
        Get
            Return _smtpClient.Credentials
        End Get
        Set(value As System.Net.ICredentialsByHost)
            _smtpClient.Credentials = value
        End Set
    End Property

    Public Property EnableSsl As Boolean Implements IEmailSender.EnableSsl
        Get
            Return _smtpClient.EnableSsl
        End Get
        Set(value As Boolean)
            _smtpClient.EnableSsl = value
        End Set
    End Property

    Public Property UseDefaultCredentials As Boolean Implements IEmailSender.UseDefaultCredentials
        Get
            Return _smtpClient.UseDefaultCredentials
        End Get
        Set(value As Boolean)
            _smtpClient.UseDefaultCredentials = value
        End Set
    End Property

    Private _smtpClient As SmtpClient

    ''' <summary>
    ''' Returns True as soon as Retry.Do returns without throwing, whatever Boolean SendInternal
    ''' produced, so a skipped send also counts as success here.
    ''' </summary>
    Public Function Send(emailMessage As EmailMessage, logException As Action(Of Exception)) As Boolean Implements IEmailSender.Send
        Try
            TELLERA.Common.Globals.Retry.Do(Function() SendInternal(emailMessage),
                                    TimeSpan.FromMilliseconds(100), 5, 1000)
            Return True
        Catch ex As Exception
            logException(ex)
            Return False
        End Try
    End Function


    Protected Overridable Function SendInternal(emailMessage As EmailMessage)

        Dim emailSent As Boolean

        Try
            ' Nothing is sent when OBBEVODomain is set or there are no To recipients.
            If Not Common.DataAccessComponent.OBBEVODomain AndAlso emailMessage.To.Count <> 0 Then
                SmtpSend(emailMessage)
                emailSent = True
            End If
        Catch ex As System.Net.Mail.SmtpException
            ' An InsufficientStorage reply gets exactly one immediate resend; if that resend
            ' throws too, the exception escapes to Retry.Do.
            If ex.StatusCode = SmtpStatusCode.InsufficientStorage Then
                'non-permance troubleshooting
                SmtpSend(emailMessage)
                emailSent = True
            Else
                Throw
            End If
        End Try

        Return emailSent
    End Function

    Protected Overridable Sub SmtpSend(emailMessage As EmailMessage)
        _smtpClient.Send(emailMessage)
    End Sub
End Class

End Namespace
