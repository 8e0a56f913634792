Imports TELLERA.Reservations

Public Class EmailSenderTests

    ''' <summary>Keeps the messages it is given in place of sending them.</summary>
    Private Class CapturingSender
        Inherits Email.EmailSender

        Public ReadOnly Sent As New List(Of EmailMessage)
        Public FailWith As Exception

        Public Sub New()
            MyBase.New("localhost", 25)
        End Sub

        Protected Overrides Sub SmtpSend(emailMessage As EmailMessage)
            If FailWith IsNot Nothing Then Throw FailWith
            Sent.Add(emailMessage)
        End Sub
    End Class

    Public Sub New()
        TestGlobals.SetUp()
    End Sub

    <Fact>
    Public Sub SendHandsTheMessageToTheServer()
        Dim objSender As New CapturingSender
        Dim objMessage As New EmailMessage
        objMessage.From = New Net.Mail.MailAddress("desk@example.com")
        objMessage.To.Add("ann@example.com")
        objMessage.Subject = "Confirmation"
        objMessage.Body = "Your booking is confirmed."

        Assert.True(objSender.Send(objMessage, Sub(ex) Throw ex))

        Dim objSent As EmailMessage = Assert.Single(objSender.Sent)
        Assert.Equal("ann@example.com", objSent.To(0).Address)
        Assert.Equal("Confirmation", objSent.Subject)
    End Sub

    <Fact>
    Public Sub AMessageWithNoRecipientIsNotSent()
        Dim objSender As New CapturingSender
        Dim objMessage As New EmailMessage
        objMessage.From = New Net.Mail.MailAddress("desk@example.com")

        Assert.True(objSender.Send(objMessage, Sub(ex) Throw ex))

        Assert.Empty(objSender.Sent)
    End Sub

    <Fact>
    Public Sub AServerErrorIsLoggedAndSendReturnsFalse()
        Dim objSender As New CapturingSender With {.FailWith = New Net.Mail.SmtpException(Net.Mail.SmtpStatusCode.MailboxUnavailable, "no such mailbox")}
        Dim objMessage As New EmailMessage
        objMessage.From = New Net.Mail.MailAddress("desk@example.com")
        objMessage.To.Add("nobody@example.com")
        Dim lstLogged As New List(Of Exception)

        Assert.False(objSender.Send(objMessage, Sub(ex) lstLogged.Add(ex)))

        Assert.NotEmpty(lstLogged)
    End Sub

End Class
