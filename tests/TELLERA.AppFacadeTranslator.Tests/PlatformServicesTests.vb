' Tests the REST client pieces. ResponseExtensions' chained OnSuccess and OnError treat a response
' as failed only when its ErrorResponse carries a msgId. RestClient.EditCalendaringEvent hands
' back a failed request as an error response instead of throwing. AuthenticationToken derives its
' Expiration from exp, and SafeTypeConverter converts with fallbacks to defaults.
Imports System.Net
Imports TELLERA.AppFacadeTranslator.PlatformServices
Imports TELLERA.AppFacadeTranslator.PlatformServices.Contracts

Public Class PlatformServicesTests

    <Fact>
    Public Sub ResponseExtensions_OnlyAMsgIdCountsAsAnError()
        Dim calls As New List(Of String)
        ' This one has a message but no msgId, so it still counts as a success.
        Dim withMessage As New RestResponse(Of String)("ok", New ErrorResponse With {.message = "No Data Returned."})
        Dim withMsgId As New RestResponse(Of String)(Nothing, New ErrorResponse With {.msgId = "ConnectFailure"})

        ' OnSuccess returns something OnError can chain on, and for each response only one of the
        ' two handlers runs, as the calls list shows.
        withMessage.OnSuccess(Sub(r) calls.Add("success " & r)).OnError(Sub(e) calls.Add("error"))
        withMsgId.OnSuccess(Sub(r) calls.Add("success")).OnError(Sub(e) calls.Add("error " & e.msgId))

        Assert.Equal({"success ok", "error ConnectFailure"}, calls.ToArray())
        Assert.True(withMessage.Success)
        Assert.False(withMsgId.Success)
    End Sub

    <Fact>
    Public Sub ResponseExtensions_NoResponseCountsAsSuccessWithADefaultResult()
        Dim received As Integer = -1
        Dim errored As Boolean

        ' Called on Nothing, OnSuccess still runs, with Integer's default 0, and the chained
        ' OnError does not.
        ResponseExtensions.OnSuccess(Of Integer)(Nothing, Sub(r) received = r).OnError(Sub(e) errored = True)

        Assert.Equal(0, received)
        Assert.False(errored)
    End Sub

    <Fact>
    Public Sub EditCalendaringEvent_AFailedFetchOfTheEventComesBackAsTheError()
        ' PAMUpdate edits the calendar entry through this call; here no service answers on the port.
        Dim tcp As New Sockets.TcpListener(IPAddress.Loopback, 0)
        tcp.Start()
        Dim strUrl As String = "http://localhost:" & CType(tcp.LocalEndpoint, IPEndPoint).Port
        tcp.Stop()

        Dim response = New RestClient(strUrl, "key").EditCalendaringEvent(5, "user@example.com", "ev1", Date.UtcNow, Date.UtcNow.AddHours(1), Date.UtcNow, False)

        Assert.Null(response.Result)
        Assert.False(response.Success)
        ' The error records the request URL, which holds the event ID passed in.
        Assert.Contains("calendaring/events/ev1", response.ErrorResponse.RequestUrl)
    End Sub

    <Fact>
    Public Sub AuthenticationToken_ExpirationIsTheExpSecondsInLocalTime()
        ' exp counts seconds from the Unix epoch: 86400 + 3600 = 90000 s, which is one day and one
        ' hour after it, given back in local time.
        Dim token As New AuthenticationToken With {.exp = 86400 + 3600}

        Assert.Equal(New DateTime(1970, 1, 2, 1, 0, 0, DateTimeKind.Utc).ToLocalTime(), token.Expiration)
        Assert.Equal(DateTimeKind.Local, token.Expiration.Kind)
    End Sub

    <Fact>
    Public Sub SafeTypeConverter_ToTypeConvertsOrFallsBackToTheDefault()
        Assert.Equal(42, SafeTypeConverter.ToType("42", GetType(Integer)))
        ' "4.2" is not an Integer, so the result is the type's default 0.
        Assert.Equal(0, SafeTypeConverter.ToType("4.2", GetType(Integer)))
        ' "1" is not read as True, while "TRUE" is, regardless of case.
        Assert.Equal(False, SafeTypeConverter.ToType("1", GetType(Boolean)))
        Assert.Equal(True, SafeTypeConverter.ToType("TRUE", GetType(Boolean)))
        Assert.Equal(DateTime.MinValue, SafeTypeConverter.ToType("not a date", GetType(DateTime)))
        ' An enum target gives the value back as text, and Nothing aimed at Guid gives an empty
        ' string, not Guid.Empty.
        Assert.Equal("7", SafeTypeConverter.ToType(7, GetType(DayOfWeek)))
        Assert.Equal("", SafeTypeConverter.ToType(Nothing, GetType(Guid)))
    End Sub

End Class
