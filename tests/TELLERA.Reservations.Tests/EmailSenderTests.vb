' Checks EmailSender.Send through a subclass that overrides SmtpSend to record each message or
' throw a chosen exception, then drives two forms whose runs send mail to a loopback port that
' refuses connections. Send takes an error callback: tests that expect no error pass one that
' rethrows, and the failure test passes one that collects the exceptions. For the form tests,
' AppFacadeHost answers the booking requests, and each test then checks that no message is saved
' as sent.
Imports TELLERA.Reservations

Public Class EmailSenderTests

    ''' <summary>Keeps the messages it is given in place of sending them.</summary>
    Private Class CapturingSender
        Inherits Email.EmailSender

        ''' <summary>
        ''' Sent collects each message handed to SmtpSend; when FailWith is set, it is thrown
        ''' instead and Sent stays empty.
        ''' </summary>
        Public ReadOnly Sent As New List(Of EmailMessage)
        Public FailWith As Exception

        Public Sub New()
            ' The overridden SmtpSend never connects, so it does not use these host and port
            ' values.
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

        ' The callback rethrows, so any error that Send reported would fail the test rather than
        ' be hidden.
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

        ' Send still returns True when there is no recipient, yet SmtpSend is never reached, as
        ' the empty Sent list shows.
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

        ' The SmtpException must reach the callback and make Send return False rather than escape
        ' the call.
        Assert.False(objSender.Send(objMessage, Sub(ex) lstLogged.Add(ex)))

        Assert.NotEmpty(lstLogged)
    End Sub

    ''' <summary>Points the server at a loopback port that refuses connections; returns one booking (Acme, Gala) to mail.</summary>
    Private Shared Function BookingsForARefusingServer() As String
        ' Port 0 lets the system choose a free loopback port. The listener is stopped at once, so
        ' connections to that port are refused while nothing else binds it.
        Dim tcp As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
        tcp.Start()
        Common.Globals.Variables.TELLERASettings.SMTPServerPort = CType(tcp.LocalEndpoint, Net.IPEndPoint).Port
        tcp.Stop()
        ' The user's SMTP server becomes the loopback address, which pairs it with the port taken
        ' above.
        Common.Globals.Variables.TELLERAUser.SMTPServer = "127.0.0.1"
        ' One booking row, reservation 1042, in which the contact e-mail is the only non-empty
        ' address column.
        Return AppFacadeHost.Table({"ReservationID:System.Int32", "GroupName:System.String", "EventName:System.String", "BookingDate:System.DateTime", "BuildingCode:System.String", "RoomCode:System.String", "Location:System.String", "EmailAddress:System.String", "AltEmailAddress:System.String", "GroupEmailAddress:System.String", "WebUserEmailAddress:System.String"},
                                   "{""ReservationID"":1042,""GroupName"":""Acme"",""EventName"":""Gala"",""BookingDate"":""2024-03-09T00:00:00"",""BuildingCode"":""A"",""RoomCode"":""101"",""Location"":"""",""EmailAddress"":""ann@example.com"",""AltEmailAddress"":"""",""GroupEmailAddress"":"""",""WebUserEmailAddress"":""""}")
    End Function

    ''' <summary>Email Bookings: a server that refuses the connection stops the run; nothing is saved as sent.</summary>
    <Fact>
    Public Sub EmailBookingsReportsARefusedServerAndSavesNothing()
        Dim strBookings As String = BookingsForARefusingServer()
        ' Only the EmailBookings request receives the booking table; every other request is
        ' answered with Nothing.
        Using host As New AppFacadeHost(Function(r) If(r.Contains("tellera_RES_EmailBookings"), strBookings, Nothing)), watcher As New MessageWatcher()
            Dim frm As New frmEmailBookings With {.BookingIDs = New List(Of Integer) From {5}}
            Invoke(frm, "FillForm")
            Find(Of TextBox)(frm, "txtFrom").Text = "desk@example.com"
            ' To Contact is the only recipient choice that matches the booking's filled address
            ' column.
            Find(Of CheckBox)(frm, "chkToContact").Checked = True

            ' EmailBookings is called by name, so the SmtpException from the refused connection
            ' arrives wrapped in a TargetInvocationException.
            Dim ex As Exception = Assert.Throws(Of Reflection.TargetInvocationException)(Sub() Invoke(frm, "EmailBookings"))
            Assert.IsType(Of Net.Mail.SmtpException)(ex.InnerException)

            ' After the failure, no EmailMessage_Edit request may be made, so no message is
            ' recorded as sent.
            Assert.DoesNotContain(host.Requests, Function(r) r.Contains("tellera_RES_EmailMessage_Edit"))
            Assert.DoesNotContain("Messages have been sent.", watcher.Messages)
        End Using
    End Sub

    ''' <summary>No Show: a server that refuses the connection stops the run; nothing is saved as sent.</summary>
    <Fact>
    Public Sub NoShowReportsARefusedServerAndSavesNothing()
        Dim strBookings As String = BookingsForARefusingServer()
        Dim strList As String = AppFacadeHost.Table({"ID:System.Int32", "Description:System.String", "Active:System.Boolean", "StatusTypeID:System.Int32", "ReconfirmDate:System.Boolean", "Sequence:System.Int32"})
        ' Every request other than the no-show bookings receives an empty list table rather than
        ' Nothing.
        Using host As New AppFacadeHost(Function(r) If(r.Contains("tellera_RES_NoShow_Bookings"), strBookings, strList)), watcher As New MessageWatcher()
            Dim frm As New frmNoShowWizard
            frm.Show()
            Find(Of TextBox)(frm, "txtFrom").Text = "desk@example.com"
            Find(Of CheckBox)(frm, "chkToContact").Checked = True
            ' The wizard is moved to its second panel by hand, so MoveNext starts from that step.
            Find(Of Panel)(frm, "pnlWizard1").Visible = False
            Find(Of Panel)(frm, "pnlWizard2").Visible = True

            Invoke(frm, "MoveNext")

            Assert.DoesNotContain(host.Requests, Function(r) r.Contains("tellera_RES_EmailMessage_Edit"))
            Assert.DoesNotContain("Messages have been sent.", watcher.Messages)
            ' Unlike EmailBookings, MoveNext must not throw here: the failure has to surface as at
            ' least one collected message.
            Assert.NotEmpty(watcher.Messages)
        End Using
    End Sub

End Class
