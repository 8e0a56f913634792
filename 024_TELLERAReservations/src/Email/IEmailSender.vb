' Contract for a disposable sender that sends one EmailMessage, reports exceptions through a
' caller-supplied callback, returns a Boolean and exposes credential and SSL settings.
Imports System.Net

Namespace Email
    Public Interface IEmailSender
        Inherits IDisposable
        Function Send(emailMessage As EmailMessage, logException As Action(Of Exception)) As Boolean
        Property Credentials() As ICredentialsByHost
        Property EnableSsl() As Boolean
        Property UseDefaultCredentials() As Boolean
    End Interface
End Namespace
