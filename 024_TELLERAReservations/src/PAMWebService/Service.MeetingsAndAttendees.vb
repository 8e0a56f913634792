' Wraps one group of operations of a SOAP room-booking service as client-side proxy methods: room
' lists per web user, rooms to add as favourites, calendar availability, meeting creation and
' sync, and attendee lookup and sync. Each operation comes in three forms. A blocking method calls
' Invoke and casts the first result. A pair of Async overloads calls InvokeAsync with a completion
' delegate that is created on first use and kept in a per-operation field. A private handler turns
' the library's InvokeCompletedEventArgs into the operation's own Completed event. The Async
' overloads and the handlers share only those delegate fields and the events' handler lists.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace PAMWebService
    
    Partial Public Class Service
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' The first argument is the SOAPAction header sent with the request. Wrapped style puts
        ''' the parameters inside an element named after the operation in the request namespace.
        ''' Literal use serializes them by their XML schema types rather than SOAP encoding. The
        ''' base64Binary setting on the return type makes the response element's base64 text decode
        ''' straight into a Byte array.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.roombooking.example/OutlookGetWebUserRoomsBin", RequestNamespace:="http://www.roombooking.example/", ResponseNamespace:="http://www.roombooking.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function OutlookGetWebUserRoomsBin(ByVal webUserId As Integer) As <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> Byte()
            ' Invoke finds the proxy method's metadata by this name, so the string must match the
            ' public method name exactly. The object array must list the arguments in the same
            ' order as the method's parameters. The call blocks until the response arrives, and a
            ' SOAP fault or transport error is thrown here.
            Dim results() As Object = Me.Invoke("OutlookGetWebUserRoomsBin", New Object() {webUserId})
            ' The response carries a single return value, which is the first element of the
            ' results array. CType to a reference type yields Nothing when the server sends no
            ' value.
            Return CType(results(0),Byte())
        End Function
        
        ''' <summary>
        ''' Convenience overload that starts the same call with no caller state; the completion
        ''' event then reports Nothing as UserState.
        ''' </summary>
        Public Overloads Sub OutlookGetWebUserRoomsBinAsync(ByVal webUserId As Integer)
            Me.OutlookGetWebUserRoomsBinAsync(webUserId, Nothing)
        End Sub
        
        ''' <summary>
        ''' Starts the request without blocking. The result arrives later through the
        ''' OutlookGetWebUserRoomsBinCompleted event, with userState handed back so the caller can
        ''' tell concurrent calls apart.
        ''' </summary>
        Public Overloads Sub OutlookGetWebUserRoomsBinAsync(ByVal webUserId As Integer, ByVal userState As Object)
            ' The completion delegate is created on the first asynchronous call and stored in the
            ' field. Later calls reuse the same delegate instead of building a new one each time.
            If (Me.OutlookGetWebUserRoomsBinOperationCompleted Is Nothing) Then
                Me.OutlookGetWebUserRoomsBinOperationCompleted = AddressOf Me.OnOutlookGetWebUserRoomsBinOperationCompleted
            End If
            ' InvokeAsync returns at once. When the response, fault or cancellation comes in, it
            ' calls the stored delegate through the synchronization context captured when the call
            ' started.
            Me.InvokeAsync("OutlookGetWebUserRoomsBin", New Object() {webUserId}, Me.OutlookGetWebUserRoomsBinOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion callback for the asynchronous call. The library passes it an
        ''' InvokeCompletedEventArgs boxed as Object.
        ''' </summary>
        Private Sub OnOutlookGetWebUserRoomsBinOperationCompleted(ByVal arg As Object)
            ' In Visual Basic, the hidden field with the Event suffix holds the event's handler
            ' list. When no handler is attached it is Nothing, and the result is dropped without
            ' raising anything.
            If (Not (Me.OutlookGetWebUserRoomsBinCompletedEvent) Is Nothing) Then
                ' The cast succeeds because InvokeAsync always hands this callback an
                ' InvokeCompletedEventArgs.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Repackages the raw results array together with the error, cancelled flag and
                ' caller state into the operation's typed event arguments, so handlers can read
                ' the outcome.
                RaiseEvent OutlookGetWebUserRoomsBinCompleted(Me, New OutlookGetWebUserRoomsBinCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same request as the binary variant, sending only the web user id. The response comes
        ''' back as a plain string element with no base64 decoding.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.roombooking.example/OutlookGetWebUserRoomsJson", RequestNamespace:="http://www.roombooking.example/", ResponseNamespace:="http://www.roombooking.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function OutlookGetWebUserRoomsJson(ByVal webUserId As Integer) As String
            ' Same name-matching rule as the other calls: the string must equal the method name,
            ' and the one argument goes in the object array.
            Dim results() As Object = Me.Invoke("OutlookGetWebUserRoomsJson", New Object() {webUserId})
            ' Nothing comes back if the response element is absent or nil.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub OutlookGetWebUserRoomsJsonAsync(ByVal webUserId As Integer)
            Me.OutlookGetWebUserRoomsJsonAsync(webUserId, Nothing)
        End Sub
        
        ''' <summary>
        ''' Follows the same lazy-delegate pattern as the binary variant, with its own delegate
        ''' field and event.
        ''' </summary>
        Public Overloads Sub OutlookGetWebUserRoomsJsonAsync(ByVal webUserId As Integer, ByVal userState As Object)
            If (Me.OutlookGetWebUserRoomsJsonOperationCompleted Is Nothing) Then
                Me.OutlookGetWebUserRoomsJsonOperationCompleted = AddressOf Me.OnOutlookGetWebUserRoomsJsonOperationCompleted
            End If
            Me.InvokeAsync("OutlookGetWebUserRoomsJson", New Object() {webUserId}, Me.OutlookGetWebUserRoomsJsonOperationCompleted, userState)
        End Sub
        
        Private Sub OnOutlookGetWebUserRoomsJsonOperationCompleted(ByVal arg As Object)
            ' Without a handler on OutlookGetWebUserRoomsJsonCompleted, the finished call is
            ' silently discarded.
            If (Not (Me.OutlookGetWebUserRoomsJsonCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results still holds the untyped array here; the typed event arguments wrap it
                ' for the handler.
                RaiseEvent OutlookGetWebUserRoomsJsonCompleted(Me, New OutlookGetWebUserRoomsJsonCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes four integers and returns a DataSet, which XmlSerializer rebuilds from the schema
        ''' and data carried in the response element.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.roombooking.example/OutlookGetRoomsToAddToFavorite", RequestNamespace:="http://www.roombooking.example/", ResponseNamespace:="http://www.roombooking.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function OutlookGetRoomsToAddToFavorite(ByVal webUserId As Integer, ByVal buildingId As Integer, ByVal type As Integer, ByVal roomTypeId As Integer) As System.Data.DataSet
            ' The four integers are positional, so webUserId, buildingId, type and roomTypeId must
            ' stay in this order to match the method signature. With wrapped literal style, each
            ' parameter name also becomes its XML element name, so renaming a parameter changes
            ' the request sent.
            Dim results() As Object = Me.Invoke("OutlookGetRoomsToAddToFavorite", New Object() {webUserId, buildingId, type, roomTypeId})
            ' The cast expects the deserialized DataSet and yields Nothing when the response holds
            ' none.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Forwards with Nothing as caller state, keeping the argument order of the full overload.
        ''' </summary>
        Public Overloads Sub OutlookGetRoomsToAddToFavoriteAsync(ByVal webUserId As Integer, ByVal buildingId As Integer, ByVal type As Integer, ByVal roomTypeId As Integer)
            Me.OutlookGetRoomsToAddToFavoriteAsync(webUserId, buildingId, type, roomTypeId, Nothing)
        End Sub
        
        ''' <summary>
        ''' Non-blocking form of the favourite-rooms query. The DataSet arrives later through
        ''' OutlookGetRoomsToAddToFavoriteCompleted.
        ''' </summary>
        Public Overloads Sub OutlookGetRoomsToAddToFavoriteAsync(ByVal webUserId As Integer, ByVal buildingId As Integer, ByVal type As Integer, ByVal roomTypeId As Integer, ByVal userState As Object)
            If (Me.OutlookGetRoomsToAddToFavoriteOperationCompleted Is Nothing) Then
                Me.OutlookGetRoomsToAddToFavoriteOperationCompleted = AddressOf Me.OnOutlookGetRoomsToAddToFavoriteOperationCompleted
            End If
            Me.InvokeAsync("OutlookGetRoomsToAddToFavorite", New Object() {webUserId, buildingId, type, roomTypeId}, Me.OutlookGetRoomsToAddToFavoriteOperationCompleted, userState)
        End Sub
        
        Private Sub OnOutlookGetRoomsToAddToFavoriteOperationCompleted(ByVal arg As Object)
            ' Checks the event's hidden handler list; with no subscriber the finished call is
            ' dropped.
            If (Not (Me.OutlookGetRoomsToAddToFavoriteCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Passes results, error, cancellation and user state into the operation-specific
                ' event arguments.
                RaiseEvent OutlookGetRoomsToAddToFavoriteCompleted(Me, New OutlookGetRoomsToAddToFavoriteCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends the same four integers as OutlookGetRoomsToAddToFavorite but asks for the Bin
        ''' operation. Its response is decoded from base64 into a Byte array instead of a DataSet.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.roombooking.example/OutlookGetRoomsToAddToFavoriteBin", RequestNamespace:="http://www.roombooking.example/", ResponseNamespace:="http://www.roombooking.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function OutlookGetRoomsToAddToFavoriteBin(ByVal webUserId As Integer, ByVal buildingId As Integer, ByVal type As Integer, ByVal roomTypeId As Integer) As <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> Byte()
            ' Argument order and the method-name string follow the same rules as the DataSet
            ' variant; only the operation name differs.
            Dim results() As Object = Me.Invoke("OutlookGetRoomsToAddToFavoriteBin", New Object() {webUserId, buildingId, type, roomTypeId})
            ' Takes the single decoded byte array from the results, or Nothing if the response
            ' holds none.
            Return CType(results(0),Byte())
        End Function
        
        Public Overloads Sub OutlookGetRoomsToAddToFavoriteBinAsync(ByVal webUserId As Integer, ByVal buildingId As Integer, ByVal type As Integer, ByVal roomTypeId As Integer)
            Me.OutlookGetRoomsToAddToFavoriteBinAsync(webUserId, buildingId, type, roomTypeId, Nothing)
        End Sub
        
        ''' <summary>
        ''' Asynchronous form with its own delegate field, so it never shares completion routing
        ''' with the DataSet variant.
        ''' </summary>
        Public Overloads Sub OutlookGetRoomsToAddToFavoriteBinAsync(ByVal webUserId As Integer, ByVal buildingId As Integer, ByVal type As Integer, ByVal roomTypeId As Integer, ByVal userState As Object)
            If (Me.OutlookGetRoomsToAddToFavoriteBinOperationCompleted Is Nothing) Then
                Me.OutlookGetRoomsToAddToFavoriteBinOperationCompleted = AddressOf Me.OnOutlookGetRoomsToAddToFavoriteBinOperationCompleted
            End If
            Me.InvokeAsync("OutlookGetRoomsToAddToFavoriteBin", New Object() {webUserId, buildingId, type, roomTypeId}, Me.OutlookGetRoomsToAddToFavoriteBinOperationCompleted, userState)
        End Sub
        
        Private Sub OnOutlookGetRoomsToAddToFavoriteBinOperationCompleted(ByVal arg As Object)
            ' Raises OutlookGetRoomsToAddToFavoriteBinCompleted only when something is subscribed.
            If (Not (Me.OutlookGetRoomsToAddToFavoriteBinCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent OutlookGetRoomsToAddToFavoriteBinCompleted(Me, New OutlookGetRoomsToAddToFavoriteBinCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends sixteen values: credentials, the requesting user's email, a calendar override,
        ''' address and display-name arrays, a start and end time, a minute increment, bias and
        ''' standard/daylight date fields, a resolve-error flag, and a time zone id. The response is
        ''' returned as a raw XmlNode rather than a typed object.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.roombooking.example/GetAvailability", RequestNamespace:="http://www.roombooking.example/", ResponseNamespace:="http://www.roombooking.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetAvailability(ByVal userName As String, ByVal password As String, ByVal emailOfUserMakingRequest As String, ByVal customCalendarOverride As String, ByVal emailAddresses() As String, ByVal start As Date, ByVal [end] As Date, ByVal minuteIncrement As Integer, ByVal bias As Integer, ByVal standardTimeStartDate As Date, ByVal standardBias As Integer, ByVal daylightStartDate As Date, ByVal daylightBias As Integer, ByVal throwOnResolveError As Boolean, ByVal displayNames() As String, ByVal timeZoneId As String) As System.Xml.XmlNode
            ' [end] is bracketed because End is a Visual Basic keyword. The brackets do not change
            ' the parameter name, so its XML element is still named end. All sixteen values must
            ' stay in declaration order, since Invoke matches them to parameters by position. Date
            ' values are written as xsd:dateTime by XmlSerializer.
            Dim results() As Object = Me.Invoke("GetAvailability", New Object() {userName, password, emailOfUserMakingRequest, customCalendarOverride, emailAddresses, start, [end], minuteIncrement, bias, standardTimeStartDate, standardBias, daylightStartDate, daylightBias, throwOnResolveError, displayNames, timeZoneId})
            ' The caller gets the response XML untouched and must read it itself. Nothing is
            ' returned when the element is absent.
            Return CType(results(0),System.Xml.XmlNode)
        End Function
        
        ''' <summary>
        ''' Forwards all sixteen arguments unchanged and adds Nothing as caller state.
        ''' </summary>
        Public Overloads Sub GetAvailabilityAsync(ByVal userName As String, ByVal password As String, ByVal emailOfUserMakingRequest As String, ByVal customCalendarOverride As String, ByVal emailAddresses() As String, ByVal start As Date, ByVal [end] As Date, ByVal minuteIncrement As Integer, ByVal bias As Integer, ByVal standardTimeStartDate As Date, ByVal standardBias As Integer, ByVal daylightStartDate As Date, ByVal daylightBias As Integer, ByVal throwOnResolveError As Boolean, ByVal displayNames() As String, ByVal timeZoneId As String)
            Me.GetAvailabilityAsync(userName, password, emailOfUserMakingRequest, customCalendarOverride, emailAddresses, start, [end], minuteIncrement, bias, standardTimeStartDate, standardBias, daylightStartDate, daylightBias, throwOnResolveError, displayNames, timeZoneId, Nothing)
        End Sub
        
        ''' <summary>
        ''' Starts the availability request without blocking. Arguments are listed in the same order
        ''' as the blocking GetAvailability.
        ''' </summary>
        Public Overloads Sub GetAvailabilityAsync(ByVal userName As String, ByVal password As String, ByVal emailOfUserMakingRequest As String, ByVal customCalendarOverride As String, ByVal emailAddresses() As String, ByVal start As Date, ByVal [end] As Date, ByVal minuteIncrement As Integer, ByVal bias As Integer, ByVal standardTimeStartDate As Date, ByVal standardBias As Integer, ByVal daylightStartDate As Date, ByVal daylightBias As Integer, ByVal throwOnResolveError As Boolean, ByVal displayNames() As String, ByVal timeZoneId As String, ByVal userState As Object)
            If (Me.GetAvailabilityOperationCompleted Is Nothing) Then
                Me.GetAvailabilityOperationCompleted = AddressOf Me.OnGetAvailabilityOperationCompleted
            End If
            ' The array built here must match the one in GetAvailability, because both are matched
            ' to that method's parameter list by position.
            Me.InvokeAsync("GetAvailability", New Object() {userName, password, emailOfUserMakingRequest, customCalendarOverride, emailAddresses, start, [end], minuteIncrement, bias, standardTimeStartDate, standardBias, daylightStartDate, daylightBias, throwOnResolveError, displayNames, timeZoneId}, Me.GetAvailabilityOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetAvailabilityOperationCompleted(ByVal arg As Object)
            ' With no handler on GetAvailabilityCompleted, the XmlNode result is discarded.
            If (Not (Me.GetAvailabilityCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The XmlNode stays inside the Results array until the typed event arguments
                ' expose it to the handler.
                RaiseEvent GetAvailabilityCompleted(Me, New GetAvailabilityCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Declared as a Sub, so the operation returns no value. Its thirty-seven parameters cover
        ''' credentials, attendees, meeting times and text, reminder and busy status, time zone
        ''' fields, recurrence settings, an attachment sent as a base64 string, per-occurrence start
        ''' and end arrays, the reservation id and a privacy flag.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.roombooking.example/CreateMeetingAndSendInvitations", RequestNamespace:="http://www.roombooking.example/", ResponseNamespace:="http://www.roombooking.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Sub CreateMeetingAndSendInvitations(ByVal userName As String, ByVal password As String, ByVal emailOfUserMakingRequest As String, ByVal customCalendarOverride As String, ByVal attendeeEmailAddresses() As String, ByVal startTime As Date, ByVal endTime As Date, ByVal location As String, ByVal subject As String, ByVal messageBody As String, ByVal reminderMinutesBeforeStart As Integer, ByVal busyStatus As String, ByVal timezoneName As String, ByVal bias As Integer, ByVal standardTimeStartDate As Date, ByVal standardBias As Integer, ByVal daylightStartDate As Date, ByVal daylightBias As Integer, ByVal recurrenceType As Integer, ByVal recurrenceInterval As Integer, ByVal weeklyDaysOfWeek As String, ByVal dayOfWeekIndex As Integer, ByVal monthlyDayOfWeek As Integer, ByVal dayOfMonth As Integer, ByVal rangeType As Integer, ByVal rangeStartDate As Date, ByVal rangeEndDate As Date, ByVal numberOfOccurencces As Integer, ByVal datesFromRecurrence() As Date, ByVal recurrenceRule As String, ByVal attachmentName As String, ByVal base64AttachmentData As String, ByVal attachmentContentType As String, ByVal gmtStarts() As Date, ByVal gmtEnds() As Date, ByVal reservationId As Integer, ByVal markPrivate As Boolean)
            ' The result array is ignored because there is no return value. Invoke still blocks
            ' until the server answers, and any SOAP fault surfaces here as an exception. The
            ' thirty-seven values are positional and must keep the signature's order. Each
            ' parameter name, numberOfOccurencces included, is also the element name on the wire.
            Me.Invoke("CreateMeetingAndSendInvitations", New Object() {userName, password, emailOfUserMakingRequest, customCalendarOverride, attendeeEmailAddresses, startTime, endTime, location, subject, messageBody, reminderMinutesBeforeStart, busyStatus, timezoneName, bias, standardTimeStartDate, standardBias, daylightStartDate, daylightBias, recurrenceType, recurrenceInterval, weeklyDaysOfWeek, dayOfWeekIndex, monthlyDayOfWeek, dayOfMonth, rangeType, rangeStartDate, rangeEndDate, numberOfOccurencces, datesFromRecurrence, recurrenceRule, attachmentName, base64AttachmentData, attachmentContentType, gmtStarts, gmtEnds, reservationId, markPrivate})
        End Sub
        
        Public Overloads Sub CreateMeetingAndSendInvitationsAsync(ByVal userName As String, ByVal password As String, ByVal emailOfUserMakingRequest As String, ByVal customCalendarOverride As String, ByVal attendeeEmailAddresses() As String, ByVal startTime As Date, ByVal endTime As Date, ByVal location As String, ByVal subject As String, ByVal messageBody As String, ByVal reminderMinutesBeforeStart As Integer, ByVal busyStatus As String, ByVal timezoneName As String, ByVal bias As Integer, ByVal standardTimeStartDate As Date, ByVal standardBias As Integer, ByVal daylightStartDate As Date, ByVal daylightBias As Integer, ByVal recurrenceType As Integer, ByVal recurrenceInterval As Integer, ByVal weeklyDaysOfWeek As String, ByVal dayOfWeekIndex As Integer, ByVal monthlyDayOfWeek As Integer, ByVal dayOfMonth As Integer, ByVal rangeType As Integer, ByVal rangeStartDate As Date, ByVal rangeEndDate As Date, ByVal numberOfOccurencces As Integer, ByVal datesFromRecurrence() As Date, ByVal recurrenceRule As String, ByVal attachmentName As String, ByVal base64AttachmentData As String, ByVal attachmentContentType As String, ByVal gmtStarts() As Date, ByVal gmtEnds() As Date, ByVal reservationId As Integer, ByVal markPrivate As Boolean)
            ' Passes every argument straight through and adds Nothing as caller state; any change
            ' to the parameter list has to be mirrored in all three forms.
            Me.CreateMeetingAndSendInvitationsAsync(userName, password, emailOfUserMakingRequest, customCalendarOverride, attendeeEmailAddresses, startTime, endTime, location, subject, messageBody, reminderMinutesBeforeStart, busyStatus, timezoneName, bias, standardTimeStartDate, standardBias, daylightStartDate, daylightBias, recurrenceType, recurrenceInterval, weeklyDaysOfWeek, dayOfWeekIndex, monthlyDayOfWeek, dayOfMonth, rangeType, rangeStartDate, rangeEndDate, numberOfOccurencces, datesFromRecurrence, recurrenceRule, attachmentName, base64AttachmentData, attachmentContentType, gmtStarts, gmtEnds, reservationId, markPrivate, Nothing)
        End Sub
        
        ''' <summary>
        ''' Non-blocking meeting creation. Completion is reported through
        ''' CreateMeetingAndSendInvitationsCompleted.
        ''' </summary>
        Public Overloads Sub CreateMeetingAndSendInvitationsAsync(ByVal userName As String, ByVal password As String, ByVal emailOfUserMakingRequest As String, ByVal customCalendarOverride As String, ByVal attendeeEmailAddresses() As String, ByVal startTime As Date, ByVal endTime As Date, ByVal location As String, ByVal subject As String, ByVal messageBody As String, ByVal reminderMinutesBeforeStart As Integer, ByVal busyStatus As String, ByVal timezoneName As String, ByVal bias As Integer, ByVal standardTimeStartDate As Date, ByVal standardBias As Integer, ByVal daylightStartDate As Date, ByVal daylightBias As Integer, ByVal recurrenceType As Integer, ByVal recurrenceInterval As Integer, ByVal weeklyDaysOfWeek As String, ByVal dayOfWeekIndex As Integer, ByVal monthlyDayOfWeek As Integer, ByVal dayOfMonth As Integer, ByVal rangeType As Integer, ByVal rangeStartDate As Date, ByVal rangeEndDate As Date, ByVal numberOfOccurencces As Integer, ByVal datesFromRecurrence() As Date, ByVal recurrenceRule As String, ByVal attachmentName As String, ByVal base64AttachmentData As String, ByVal attachmentContentType As String, ByVal gmtStarts() As Date, ByVal gmtEnds() As Date, ByVal reservationId As Integer, ByVal markPrivate As Boolean, ByVal userState As Object)
            If (Me.CreateMeetingAndSendInvitationsOperationCompleted Is Nothing) Then
                Me.CreateMeetingAndSendInvitationsOperationCompleted = AddressOf Me.OnCreateMeetingAndSendInvitationsOperationCompleted
            End If
            ' The object array repeats the exact order used by the blocking call, because
            ' InvokeAsync maps it to CreateMeetingAndSendInvitations by position.
            Me.InvokeAsync("CreateMeetingAndSendInvitations", New Object() {userName, password, emailOfUserMakingRequest, customCalendarOverride, attendeeEmailAddresses, startTime, endTime, location, subject, messageBody, reminderMinutesBeforeStart, busyStatus, timezoneName, bias, standardTimeStartDate, standardBias, daylightStartDate, daylightBias, recurrenceType, recurrenceInterval, weeklyDaysOfWeek, dayOfWeekIndex, monthlyDayOfWeek, dayOfMonth, rangeType, rangeStartDate, rangeEndDate, numberOfOccurencces, datesFromRecurrence, recurrenceRule, attachmentName, base64AttachmentData, attachmentContentType, gmtStarts, gmtEnds, reservationId, markPrivate}, Me.CreateMeetingAndSendInvitationsOperationCompleted, userState)
        End Sub
        
        Private Sub OnCreateMeetingAndSendInvitationsOperationCompleted(ByVal arg As Object)
            If (Not (Me.CreateMeetingAndSendInvitationsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Uses the plain AsyncCompletedEventArgs with no Results, since the operation
                ' returns nothing. Handlers can only learn whether it failed or was cancelled, and
                ' which userState it carried.
                RaiseEvent CreateMeetingAndSendInvitationsCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends a reservation id and one GMT start time, and returns nothing.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.roombooking.example/SyncMeetingAndSendInvitations", RequestNamespace:="http://www.roombooking.example/", ResponseNamespace:="http://www.roombooking.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Sub SyncMeetingAndSendInvitations(ByVal reservationId As Integer, ByVal gmtStart As Date)
            ' No value is read back; success means Invoke returned without throwing.
            Me.Invoke("SyncMeetingAndSendInvitations", New Object() {reservationId, gmtStart})
        End Sub
        
        Public Overloads Sub SyncMeetingAndSendInvitationsAsync(ByVal reservationId As Integer, ByVal gmtStart As Date)
            Me.SyncMeetingAndSendInvitationsAsync(reservationId, gmtStart, Nothing)
        End Sub
        
        ''' <summary>
        ''' Asynchronous form. Its handler gets only error, cancellation and user state.
        ''' </summary>
        Public Overloads Sub SyncMeetingAndSendInvitationsAsync(ByVal reservationId As Integer, ByVal gmtStart As Date, ByVal userState As Object)
            If (Me.SyncMeetingAndSendInvitationsOperationCompleted Is Nothing) Then
                Me.SyncMeetingAndSendInvitationsOperationCompleted = AddressOf Me.OnSyncMeetingAndSendInvitationsOperationCompleted
            End If
            Me.InvokeAsync("SyncMeetingAndSendInvitations", New Object() {reservationId, gmtStart}, Me.SyncMeetingAndSendInvitationsOperationCompleted, userState)
        End Sub
        
        Private Sub OnSyncMeetingAndSendInvitationsOperationCompleted(ByVal arg As Object)
            If (Not (Me.SyncMeetingAndSendInvitationsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raised with AsyncCompletedEventArgs because there is no result to carry.
                RaiseEvent SyncMeetingAndSendInvitationsCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes an array of GMT start dates instead of a single date, so several occurrences of
        ''' one reservation go in a single request.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.roombooking.example/SyncMeetingDatesAndSendInvitations", RequestNamespace:="http://www.roombooking.example/", ResponseNamespace:="http://www.roombooking.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Sub SyncMeetingDatesAndSendInvitations(ByVal reservationId As Integer, ByVal gmtStarts() As Date)
            ' The dates array is serialized as one element holding the list. An empty array still
            ' sends the reservation id.
            Me.Invoke("SyncMeetingDatesAndSendInvitations", New Object() {reservationId, gmtStarts})
        End Sub
        
        Public Overloads Sub SyncMeetingDatesAndSendInvitationsAsync(ByVal reservationId As Integer, ByVal gmtStarts() As Date)
            Me.SyncMeetingDatesAndSendInvitationsAsync(reservationId, gmtStarts, Nothing)
        End Sub
        
        ''' <summary>
        ''' Same lazy-delegate setup as the other operations, with a field specific to this
        ''' operation.
        ''' </summary>
        Public Overloads Sub SyncMeetingDatesAndSendInvitationsAsync(ByVal reservationId As Integer, ByVal gmtStarts() As Date, ByVal userState As Object)
            If (Me.SyncMeetingDatesAndSendInvitationsOperationCompleted Is Nothing) Then
                Me.SyncMeetingDatesAndSendInvitationsOperationCompleted = AddressOf Me.OnSyncMeetingDatesAndSendInvitationsOperationCompleted
            End If
            Me.InvokeAsync("SyncMeetingDatesAndSendInvitations", New Object() {reservationId, gmtStarts}, Me.SyncMeetingDatesAndSendInvitationsOperationCompleted, userState)
        End Sub
        
        Private Sub OnSyncMeetingDatesAndSendInvitationsOperationCompleted(ByVal arg As Object)
            ' Does nothing when SyncMeetingDatesAndSendInvitationsCompleted has no subscriber.
            If (Not (Me.SyncMeetingDatesAndSendInvitationsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent SyncMeetingDatesAndSendInvitationsCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends the same reservation id and GMT start pair as SyncMeetingAndSendInvitations, but
        ''' reads back a Boolean.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.roombooking.example/ExistsInExchange", RequestNamespace:="http://www.roombooking.example/", ResponseNamespace:="http://www.roombooking.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ExistsInExchange(ByVal reservationId As Integer, ByVal gmtStart As Date) As Boolean
            Dim results() As Object = Me.Invoke("ExistsInExchange", New Object() {reservationId, gmtStart})
            ' CType on Nothing to Boolean gives False in Visual Basic. So a response with no value
            ' reads as False instead of raising an error.
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub ExistsInExchangeAsync(ByVal reservationId As Integer, ByVal gmtStart As Date)
            Me.ExistsInExchangeAsync(reservationId, gmtStart, Nothing)
        End Sub
        
        ''' <summary>
        ''' Asynchronous form. The Boolean is delivered through ExistsInExchangeCompleted.
        ''' </summary>
        Public Overloads Sub ExistsInExchangeAsync(ByVal reservationId As Integer, ByVal gmtStart As Date, ByVal userState As Object)
            If (Me.ExistsInExchangeOperationCompleted Is Nothing) Then
                Me.ExistsInExchangeOperationCompleted = AddressOf Me.OnExistsInExchangeOperationCompleted
            End If
            Me.InvokeAsync("ExistsInExchange", New Object() {reservationId, gmtStart}, Me.ExistsInExchangeOperationCompleted, userState)
        End Sub
        
        Private Sub OnExistsInExchangeOperationCompleted(ByVal arg As Object)
            If (Not (Me.ExistsInExchangeCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The typed event arguments receive the Results array that holds the Boolean.
                RaiseEvent ExistsInExchangeCompleted(Me, New ExistsInExchangeCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends a reservation id, a GMT start and the current attendee list, and gets back one
        ''' AttendeesByDate object.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.roombooking.example/GetSyncAttendees", RequestNamespace:="http://www.roombooking.example/", ResponseNamespace:="http://www.roombooking.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetSyncAttendees(ByVal reservationId As Integer, ByVal gmtStart As Date, ByVal currentAttendees() As String) As AttendeesByDate
            ' The attendee array travels as a single positional argument after the date.
            Dim results() As Object = Me.Invoke("GetSyncAttendees", New Object() {reservationId, gmtStart, currentAttendees})
            ' Nothing is returned if the response carries no AttendeesByDate.
            Return CType(results(0),AttendeesByDate)
        End Function
        
        Public Overloads Sub GetSyncAttendeesAsync(ByVal reservationId As Integer, ByVal gmtStart As Date, ByVal currentAttendees() As String)
            Me.GetSyncAttendeesAsync(reservationId, gmtStart, currentAttendees, Nothing)
        End Sub
        
        ''' <summary>
        ''' Non-blocking form. Its result reaches handlers of GetSyncAttendeesCompleted.
        ''' </summary>
        Public Overloads Sub GetSyncAttendeesAsync(ByVal reservationId As Integer, ByVal gmtStart As Date, ByVal currentAttendees() As String, ByVal userState As Object)
            If (Me.GetSyncAttendeesOperationCompleted Is Nothing) Then
                Me.GetSyncAttendeesOperationCompleted = AddressOf Me.OnGetSyncAttendeesOperationCompleted
            End If
            Me.InvokeAsync("GetSyncAttendees", New Object() {reservationId, gmtStart, currentAttendees}, Me.GetSyncAttendeesOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetSyncAttendeesOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetSyncAttendeesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Passes the raw results into GetSyncAttendeesCompletedEventArgs for typed access.
                RaiseEvent GetSyncAttendeesCompleted(Me, New GetSyncAttendeesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Accepts an array of AttendeesByDate as exceptions, the same type GetSyncAttendees
        ''' returns. Values from that call can therefore be gathered into this array, next to the
        ''' master attendee list. The reply is a single SyncAttendees object.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.roombooking.example/GetSyncAttendeesWithExceptions", RequestNamespace:="http://www.roombooking.example/", ResponseNamespace:="http://www.roombooking.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetSyncAttendeesWithExceptions(ByVal reservationId As Integer, ByVal masterAttendees() As String, ByVal exceptions() As AttendeesByDate) As SyncAttendees
            ' Order is reservationId, masterAttendees, then exceptions; swapping the two arrays
            ' would misplace them on the wire.
            Dim results() As Object = Me.Invoke("GetSyncAttendeesWithExceptions", New Object() {reservationId, masterAttendees, exceptions})
            ' The cast yields Nothing if the response holds no SyncAttendees.
            Return CType(results(0),SyncAttendees)
        End Function
        
        Public Overloads Sub GetSyncAttendeesWithExceptionsAsync(ByVal reservationId As Integer, ByVal masterAttendees() As String, ByVal exceptions() As AttendeesByDate)
            Me.GetSyncAttendeesWithExceptionsAsync(reservationId, masterAttendees, exceptions, Nothing)
        End Sub
        
        ''' <summary>
        ''' Asynchronous counterpart, with its own completion delegate field.
        ''' </summary>
        Public Overloads Sub GetSyncAttendeesWithExceptionsAsync(ByVal reservationId As Integer, ByVal masterAttendees() As String, ByVal exceptions() As AttendeesByDate, ByVal userState As Object)
            If (Me.GetSyncAttendeesWithExceptionsOperationCompleted Is Nothing) Then
                Me.GetSyncAttendeesWithExceptionsOperationCompleted = AddressOf Me.OnGetSyncAttendeesWithExceptionsOperationCompleted
            End If
            Me.InvokeAsync("GetSyncAttendeesWithExceptions", New Object() {reservationId, masterAttendees, exceptions}, Me.GetSyncAttendeesWithExceptionsOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetSyncAttendeesWithExceptionsOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetSyncAttendeesWithExceptionsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raised only when a handler is attached, wrapping the results in
                ' operation-specific arguments.
                RaiseEvent GetSyncAttendeesWithExceptionsCompleted(Me, New GetSyncAttendeesWithExceptionsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes the same four identity strings as GetAvailability plus a search text, and returns
        ''' matches as a DataTable deserialized from the response.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.roombooking.example/LookupAttendee", RequestNamespace:="http://www.roombooking.example/", ResponseNamespace:="http://www.roombooking.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function LookupAttendee(ByVal userName As String, ByVal password As String, ByVal emailOfUserMakingRequest As String, ByVal customCalendarOverride As String, ByVal searchText As String) As System.Data.DataTable
            ' The five strings are positional, with searchText last, matching the signature order.
            Dim results() As Object = Me.Invoke("LookupAttendee", New Object() {userName, password, emailOfUserMakingRequest, customCalendarOverride, searchText})
            ' The cast expects a DataTable and gives Nothing when the response is empty.
            Return CType(results(0),System.Data.DataTable)
        End Function
        
        Public Overloads Sub LookupAttendeeAsync(ByVal userName As String, ByVal password As String, ByVal emailOfUserMakingRequest As String, ByVal customCalendarOverride As String, ByVal searchText As String)
            Me.LookupAttendeeAsync(userName, password, emailOfUserMakingRequest, customCalendarOverride, searchText, Nothing)
        End Sub
        
        ''' <summary>
        ''' Starts the lookup without blocking. The table arrives later through
        ''' LookupAttendeeCompleted.
        ''' </summary>
        Public Overloads Sub LookupAttendeeAsync(ByVal userName As String, ByVal password As String, ByVal emailOfUserMakingRequest As String, ByVal customCalendarOverride As String, ByVal searchText As String, ByVal userState As Object)
            If (Me.LookupAttendeeOperationCompleted Is Nothing) Then
                Me.LookupAttendeeOperationCompleted = AddressOf Me.OnLookupAttendeeOperationCompleted
            End If
            Me.InvokeAsync("LookupAttendee", New Object() {userName, password, emailOfUserMakingRequest, customCalendarOverride, searchText}, Me.LookupAttendeeOperationCompleted, userState)
        End Sub
        
        Private Sub OnLookupAttendeeOperationCompleted(ByVal arg As Object)
            ' Skips raising when no handler is subscribed, so the lookup result is then lost.
            If (Not (Me.LookupAttendeeCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Hands the results array, error, cancelled flag and user state to
                ' LookupAttendeeCompletedEventArgs.
                RaiseEvent LookupAttendeeCompleted(Me, New LookupAttendeeCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
    End Class
    
End Namespace
