' Client-side SOAP calls to a booking service cover favourites, pricing, notification
' subscription, cancellation, room changes, recurring edits, conflict checks and booking-grid
' data. Each remote operation has three entry points: a blocking method, a pair of asynchronous
' overloads, and a private completion callback that turns the library's result into that
' operation's completed event. The blocking path passes the operation name and an ordered argument
' array to the inherited Invoke. Invoke serializes them as a document/literal wrapped SOAP request
' and returns the response values. The asynchronous path uses InvokeAsync with one callback
' delegate per operation. That delegate is created on first use and then shared by every later
' call of the same operation.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace PAMWebService
    
    Partial Public Class Service
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.obbevo.com/OutlookGetRoomsToAddToFavoriteJson", RequestNamespace:="http://www.obbevo.com/", ResponseNamespace:="http://www.obbevo.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function OutlookGetRoomsToAddToFavoriteJson(ByVal webUserId As Integer, ByVal buildingId As Integer, ByVal type As Integer, ByVal roomTypeId As Integer) As String
            ' Invoke finds the SOAP metadata by looking up the method whose name is passed, so
            ' this string must match the method's own name. The array is matched to that method's
            ' parameters by position, so reordering either side sends values under the wrong
            ' element names. A SOAP fault comes back as a thrown exception, not as a return value.
            Dim results() As Object = Me.Invoke("OutlookGetRoomsToAddToFavoriteJson", New Object() {webUserId, buildingId, type, roomTypeId})
            ' Element zero of the response array is the deserialized return element; any later
            ' elements would be out parameters, and this operation has none.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub OutlookGetRoomsToAddToFavoriteJsonAsync(ByVal webUserId As Integer, ByVal buildingId As Integer, ByVal type As Integer, ByVal roomTypeId As Integer)
            ' This overload passes Nothing as the user state, so the completed event reports a
            ' null UserState. Callers that run several of these calls at once must use the other
            ' overload to tell the replies apart.
            Me.OutlookGetRoomsToAddToFavoriteJsonAsync(webUserId, buildingId, type, roomTypeId, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub OutlookGetRoomsToAddToFavoriteJsonAsync(ByVal webUserId As Integer, ByVal buildingId As Integer, ByVal type As Integer, ByVal roomTypeId As Integer, ByVal userState As Object)
            ' The callback delegate is built only on the first asynchronous call. Later calls
            ' reuse the same instance instead of allocating a new one each time.
            If (Me.OutlookGetRoomsToAddToFavoriteJsonOperationCompleted Is Nothing) Then
                Me.OutlookGetRoomsToAddToFavoriteJsonOperationCompleted = AddressOf Me.OnOutlookGetRoomsToAddToFavoriteJsonOperationCompleted
            End If
            ' InvokeAsync returns at once. The callback runs later through an AsyncOperation
            ' created for this call, posted to the synchronization context that was current here,
            ' so handlers registered from a UI thread run on that thread.
            Me.InvokeAsync("OutlookGetRoomsToAddToFavoriteJson", New Object() {webUserId, buildingId, type, roomTypeId}, Me.OutlookGetRoomsToAddToFavoriteJsonOperationCompleted, userState)
        End Sub
        
        Private Sub OnOutlookGetRoomsToAddToFavoriteJsonOperationCompleted(ByVal arg As Object)
            ' Because VB's Not binds more loosely than Is, this means "the event's backing field
            ' is not Nothing". With no subscribers, the reply, including any error it carries, is
            ' dropped without notice.
            If (Not (Me.OutlookGetRoomsToAddToFavoriteJsonCompletedEvent) Is Nothing) Then
                ' The cast holds because InvokeAsync always hands its callback an
                ' InvokeCompletedEventArgs.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The whole Results array goes to the operation-specific argument type, together
                ' with Error, Cancelled and the caller's UserState.
                RaiseEvent OutlookGetRoomsToAddToFavoriteJsonCompleted(Me, New OutlookGetRoomsToAddToFavoriteJsonCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.obbevo.com/OutlookSaveFavorites", RequestNamespace:="http://www.obbevo.com/", ResponseNamespace:="http://www.obbevo.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Sub OutlookSaveFavorites(ByVal webUserId As Integer, ByVal viewName As String, ByVal roomsXml As String, ByVal auditName As String)
            ' The reply carries no return value, so the response array is ignored and only an
            ' exception signals failure. Strings such as roomsXml are sent as escaped character
            ' data rather than as child elements, and a Nothing string is left out of the request.
            Me.Invoke("OutlookSaveFavorites", New Object() {webUserId, viewName, roomsXml, auditName})
        End Sub
        
        '''<remarks/>
        Public Overloads Sub OutlookSaveFavoritesAsync(ByVal webUserId As Integer, ByVal viewName As String, ByVal roomsXml As String, ByVal auditName As String)
            ' This delegates to the full overload with a null user state, like the other short
            ' asynchronous overloads.
            Me.OutlookSaveFavoritesAsync(webUserId, viewName, roomsXml, auditName, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub OutlookSaveFavoritesAsync(ByVal webUserId As Integer, ByVal viewName As String, ByVal roomsXml As String, ByVal auditName As String, ByVal userState As Object)
            ' The callback is created lazily once per proxy instance, as in the other operations.
            If (Me.OutlookSaveFavoritesOperationCompleted Is Nothing) Then
                Me.OutlookSaveFavoritesOperationCompleted = AddressOf Me.OnOutlookSaveFavoritesOperationCompleted
            End If
            ' The argument array must list values in the same order as the blocking
            ' OutlookSaveFavorites. InvokeAsync reads the serialization rules from that method by
            ' name, not from this overload.
            Me.InvokeAsync("OutlookSaveFavorites", New Object() {webUserId, viewName, roomsXml, auditName}, Me.OutlookSaveFavoritesOperationCompleted, userState)
        End Sub
        
        Private Sub OnOutlookSaveFavoritesOperationCompleted(ByVal arg As Object)
            ' Without a subscriber the outcome of the save is never observed, and that includes
            ' any server error.
            If (Not (Me.OutlookSaveFavoritesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Plain AsyncCompletedEventArgs are used because there is no result to pass on.
                ' Failure and cancellation reach the handler only through Error and Cancelled.
                RaiseEvent OutlookSaveFavoritesCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.obbevo.com/OutlookGetPriceOfResources", RequestNamespace:="http://www.obbevo.com/", ResponseNamespace:="http://www.obbevo.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function OutlookGetPriceOfResources(ByVal resourceXml As String, ByVal processTemplateId As Integer, ByVal ratePlanId As Integer, ByVal timeBookingStart As Date, ByVal timeBookingEnd As Date, ByVal timeEventStart As Date, ByVal timeEventEnd As Date, ByVal soStart As Date, ByVal soEnd As Date) As Decimal
            ' Nine values go out in this fixed order: the resource XML, two identifiers, then
            ' three start/end date pairs. Nothing here checks that any start precedes its end, so
            ' the service receives whatever order the caller gives.
            Dim results() As Object = Me.Invoke("OutlookGetPriceOfResources", New Object() {resourceXml, processTemplateId, ratePlanId, timeBookingStart, timeBookingEnd, timeEventStart, timeEventEnd, soStart, soEnd})
            ' The result is converted to Decimal with CType. A missing value would convert to 0,
            ' which cannot be told apart from a real price of zero.
            Return CType(results(0),Decimal)
        End Function
        
        '''<remarks/>
        Public Overloads Sub OutlookGetPriceOfResourcesAsync(ByVal resourceXml As String, ByVal processTemplateId As Integer, ByVal ratePlanId As Integer, ByVal timeBookingStart As Date, ByVal timeBookingEnd As Date, ByVal timeEventStart As Date, ByVal timeEventEnd As Date, ByVal soStart As Date, ByVal soEnd As Date)
            ' The short overload adds a null user state and otherwise forwards all nine arguments
            ' unchanged.
            Me.OutlookGetPriceOfResourcesAsync(resourceXml, processTemplateId, ratePlanId, timeBookingStart, timeBookingEnd, timeEventStart, timeEventEnd, soStart, soEnd, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub OutlookGetPriceOfResourcesAsync(ByVal resourceXml As String, ByVal processTemplateId As Integer, ByVal ratePlanId As Integer, ByVal timeBookingStart As Date, ByVal timeBookingEnd As Date, ByVal timeEventStart As Date, ByVal timeEventEnd As Date, ByVal soStart As Date, ByVal soEnd As Date, ByVal userState As Object)
            ' The callback field is assigned once and then reused, so the per-call cost is only
            ' the InvokeAsync request itself.
            If (Me.OutlookGetPriceOfResourcesOperationCompleted Is Nothing) Then
                Me.OutlookGetPriceOfResourcesOperationCompleted = AddressOf Me.OnOutlookGetPriceOfResourcesOperationCompleted
            End If
            Me.InvokeAsync("OutlookGetPriceOfResources", New Object() {resourceXml, processTemplateId, ratePlanId, timeBookingStart, timeBookingEnd, timeEventStart, timeEventEnd, soStart, soEnd}, Me.OutlookGetPriceOfResourcesOperationCompleted, userState)
        End Sub
        
        Private Sub OnOutlookGetPriceOfResourcesOperationCompleted(ByVal arg As Object)
            ' The callback only raises the event when at least one handler is attached.
            If (Not (Me.OutlookGetPriceOfResourcesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The price travels inside the Results array. The argument type built here
                ' receives that array together with any error, so a handler should check Error
                ' before reading the price.
                RaiseEvent OutlookGetPriceOfResourcesCompleted(Me, New OutlookGetPriceOfResourcesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.obbevo.com/OulookSubscribeToNotifications", RequestNamespace:="http://www.obbevo.com/", ResponseNamespace:="http://www.obbevo.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Sub OulookSubscribeToNotifications(ByVal webUserId As Integer, ByVal primarySmtpAddress As String, ByVal watermark As String)
            ' Three values are sent: an integer id, then the two strings in order. A Nothing
            ' string is omitted from the request rather than sent as empty.
            Me.Invoke("OulookSubscribeToNotifications", New Object() {webUserId, primarySmtpAddress, watermark})
        End Sub
        
        '''<remarks/>
        Public Overloads Sub OulookSubscribeToNotificationsAsync(ByVal webUserId As Integer, ByVal primarySmtpAddress As String, ByVal watermark As String)
            ' The short overload supplies Nothing as user state, as in the other short
            ' asynchronous overloads.
            Me.OulookSubscribeToNotificationsAsync(webUserId, primarySmtpAddress, watermark, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub OulookSubscribeToNotificationsAsync(ByVal webUserId As Integer, ByVal primarySmtpAddress As String, ByVal watermark As String, ByVal userState As Object)
            ' The completion delegate is created on first use and then kept for every later
            ' subscription call.
            If (Me.OulookSubscribeToNotificationsOperationCompleted Is Nothing) Then
                Me.OulookSubscribeToNotificationsOperationCompleted = AddressOf Me.OnOulookSubscribeToNotificationsOperationCompleted
            End If
            ' The operation name passed here must be the same as the blocking method's name, or
            ' the library cannot find the SOAP metadata.
            Me.InvokeAsync("OulookSubscribeToNotifications", New Object() {webUserId, primarySmtpAddress, watermark}, Me.OulookSubscribeToNotificationsOperationCompleted, userState)
        End Sub
        
        Private Sub OnOulookSubscribeToNotificationsOperationCompleted(ByVal arg As Object)
            ' When no handler is attached, a failed subscription produces no signal at all on this
            ' asynchronous path.
            If (Not (Me.OulookSubscribeToNotificationsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' This is a void operation, so only the error, cancel flag and user state reach
                ' subscribers.
                RaiseEvent OulookSubscribeToNotificationsCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.obbevo.com/OutlookCancelBookingsForTimes", RequestNamespace:="http://www.obbevo.com/", ResponseNamespace:="http://www.obbevo.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Sub OutlookCancelBookingsForTimes(ByVal reservationId As Integer, ByVal webuserId As Integer, ByVal auditName As String, ByVal eventGmtStart As Date, ByVal eventGmtEnd As Date, ByVal originalDate As Date)
            ' Six values are sent in order. originalDate is a non-nullable Date, so it is always
            ' sent, even when the caller has no meaningful value for it.
            Me.Invoke("OutlookCancelBookingsForTimes", New Object() {reservationId, webuserId, auditName, eventGmtStart, eventGmtEnd, originalDate})
        End Sub
        
        '''<remarks/>
        Public Overloads Sub OutlookCancelBookingsForTimesAsync(ByVal reservationId As Integer, ByVal webuserId As Integer, ByVal auditName As String, ByVal eventGmtStart As Date, ByVal eventGmtEnd As Date, ByVal originalDate As Date)
            ' Forwards to the full overload with a null user state.
            Me.OutlookCancelBookingsForTimesAsync(reservationId, webuserId, auditName, eventGmtStart, eventGmtEnd, originalDate, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub OutlookCancelBookingsForTimesAsync(ByVal reservationId As Integer, ByVal webuserId As Integer, ByVal auditName As String, ByVal eventGmtStart As Date, ByVal eventGmtEnd As Date, ByVal originalDate As Date, ByVal userState As Object)
            If (Me.OutlookCancelBookingsForTimesOperationCompleted Is Nothing) Then
                ' The callback is stored once, so concurrent cancellations all share this
                ' delegate. The user state is what distinguishes their completions.
                Me.OutlookCancelBookingsForTimesOperationCompleted = AddressOf Me.OnOutlookCancelBookingsForTimesOperationCompleted
            End If
            ' The array mirrors the blocking call exactly, and InvokeAsync serializes it using
            ' that method's attributes.
            Me.InvokeAsync("OutlookCancelBookingsForTimes", New Object() {reservationId, webuserId, auditName, eventGmtStart, eventGmtEnd, originalDate}, Me.OutlookCancelBookingsForTimesOperationCompleted, userState)
        End Sub
        
        Private Sub OnOutlookCancelBookingsForTimesOperationCompleted(ByVal arg As Object)
            ' This checks for subscribers before any work is done, so a completion with nobody
            ' listening costs only this test.
            If (Not (Me.OutlookCancelBookingsForTimesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Cancellation has no return value, so subscribers get only the error, cancel flag
                ' and user state.
                RaiseEvent OutlookCancelBookingsForTimesCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.obbevo.com/OutlookUpdateBookingRoom", RequestNamespace:="http://www.obbevo.com/", ResponseNamespace:="http://www.obbevo.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function OutlookUpdateBookingRoom(ByVal reservationId As Integer, ByVal webUserId As Integer, ByVal bookingId As Integer, ByVal roomId As Integer, ByVal auditName As String) As Boolean
            ' Five values are sent in order: three integer ids, a room id and the audit name.
            Dim results() As Object = Me.Invoke("OutlookUpdateBookingRoom", New Object() {reservationId, webUserId, bookingId, roomId, auditName})
            ' The Boolean comes from element zero of the response; a missing value would convert
            ' to False.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub OutlookUpdateBookingRoomAsync(ByVal reservationId As Integer, ByVal webUserId As Integer, ByVal bookingId As Integer, ByVal roomId As Integer, ByVal auditName As String)
            ' The short overload uses a null user state.
            Me.OutlookUpdateBookingRoomAsync(reservationId, webUserId, bookingId, roomId, auditName, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub OutlookUpdateBookingRoomAsync(ByVal reservationId As Integer, ByVal webUserId As Integer, ByVal bookingId As Integer, ByVal roomId As Integer, ByVal auditName As String, ByVal userState As Object)
            ' The delegate is created lazily and kept for the lifetime of this proxy instance.
            If (Me.OutlookUpdateBookingRoomOperationCompleted Is Nothing) Then
                Me.OutlookUpdateBookingRoomOperationCompleted = AddressOf Me.OnOutlookUpdateBookingRoomOperationCompleted
            End If
            ' The argument order must match the blocking method's parameter list, since values are
            ' bound by position.
            Me.InvokeAsync("OutlookUpdateBookingRoom", New Object() {reservationId, webUserId, bookingId, roomId, auditName}, Me.OutlookUpdateBookingRoomOperationCompleted, userState)
        End Sub
        
        Private Sub OnOutlookUpdateBookingRoomOperationCompleted(ByVal arg As Object)
            ' The event is raised only when it has subscribers; otherwise the Boolean outcome is
            ' discarded.
            If (Not (Me.OutlookUpdateBookingRoomCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The Results array carries the Boolean to the event argument type alongside
                ' Error, Cancelled and UserState.
                RaiseEvent OutlookUpdateBookingRoomCompleted(Me, New OutlookUpdateBookingRoomCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.obbevo.com/OutlookRecurringModificaitonFromCalendarView", RequestNamespace:="http://www.obbevo.com/", ResponseNamespace:="http://www.obbevo.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function OutlookRecurringModificaitonFromCalendarView(ByVal reservationId As Integer, ByVal webuserId As Integer, ByVal auditName As String, ByVal cancelledBookingsXml As String, ByVal bookingsXml As String) As System.Data.DataSet
            Dim results() As Object = Me.Invoke("OutlookRecurringModificaitonFromCalendarView", New Object() {reservationId, webuserId, auditName, cancelledBookingsXml, bookingsXml})
            ' The DataSet rebuilds itself from the reply. Its tables and columns come from the
            ' schema the service sends, not from any type declared here.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub OutlookRecurringModificaitonFromCalendarViewAsync(ByVal reservationId As Integer, ByVal webuserId As Integer, ByVal auditName As String, ByVal cancelledBookingsXml As String, ByVal bookingsXml As String)
            ' Forwards with a null user state.
            Me.OutlookRecurringModificaitonFromCalendarViewAsync(reservationId, webuserId, auditName, cancelledBookingsXml, bookingsXml, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub OutlookRecurringModificaitonFromCalendarViewAsync(ByVal reservationId As Integer, ByVal webuserId As Integer, ByVal auditName As String, ByVal cancelledBookingsXml As String, ByVal bookingsXml As String, ByVal userState As Object)
            ' The callback is created once per instance, separately from the Bin and Json
            ' variants, so each variant raises only its own event.
            If (Me.OutlookRecurringModificaitonFromCalendarViewOperationCompleted Is Nothing) Then
                Me.OutlookRecurringModificaitonFromCalendarViewOperationCompleted = AddressOf Me.OnOutlookRecurringModificaitonFromCalendarViewOperationCompleted
            End If
            ' The operation name selects the DataSet-returning method's metadata, which decides
            ' how the reply is deserialized.
            Me.InvokeAsync("OutlookRecurringModificaitonFromCalendarView", New Object() {reservationId, webuserId, auditName, cancelledBookingsXml, bookingsXml}, Me.OutlookRecurringModificaitonFromCalendarViewOperationCompleted, userState)
        End Sub
        
        Private Sub OnOutlookRecurringModificaitonFromCalendarViewOperationCompleted(ByVal arg As Object)
            ' This tests the backing field of this variant's event only; handlers attached to the
            ' Bin or Json events are not called.
            If (Not (Me.OutlookRecurringModificaitonFromCalendarViewCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The Results array holding the DataSet is passed to the event argument type.
                RaiseEvent OutlookRecurringModificaitonFromCalendarViewCompleted(Me, New OutlookRecurringModificaitonFromCalendarViewCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.obbevo.com/OutlookRecurringModificaitonFromCalendarViewBin", RequestNamespace:="http://www.obbevo.com/", ResponseNamespace:="http://www.obbevo.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function OutlookRecurringModificaitonFromCalendarViewBin(ByVal reservationId As Integer, ByVal webuserId As Integer, ByVal auditName As String, ByVal cancelledBookingsXml As String, ByVal bookingsXml As String) As <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> Byte()
            ' Same inputs as the DataSet variant, but the reply is raw bytes. The base64Binary
            ' setting makes the serializer decode the base64 text of the response element back
            ' into a byte array.
            Dim results() As Object = Me.Invoke("OutlookRecurringModificaitonFromCalendarViewBin", New Object() {reservationId, webuserId, auditName, cancelledBookingsXml, bookingsXml})
            ' The bytes are returned unchanged; interpreting them is up to the caller.
            Return CType(results(0),Byte())
        End Function
        
        '''<remarks/>
        Public Overloads Sub OutlookRecurringModificaitonFromCalendarViewBinAsync(ByVal reservationId As Integer, ByVal webuserId As Integer, ByVal auditName As String, ByVal cancelledBookingsXml As String, ByVal bookingsXml As String)
            ' Forwards with a null user state.
            Me.OutlookRecurringModificaitonFromCalendarViewBinAsync(reservationId, webuserId, auditName, cancelledBookingsXml, bookingsXml, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub OutlookRecurringModificaitonFromCalendarViewBinAsync(ByVal reservationId As Integer, ByVal webuserId As Integer, ByVal auditName As String, ByVal cancelledBookingsXml As String, ByVal bookingsXml As String, ByVal userState As Object)
            ' This variant has its own delegate and event, separate from the DataSet and Json
            ' variants.
            If (Me.OutlookRecurringModificaitonFromCalendarViewBinOperationCompleted Is Nothing) Then
                Me.OutlookRecurringModificaitonFromCalendarViewBinOperationCompleted = AddressOf Me.OnOutlookRecurringModificaitonFromCalendarViewBinOperationCompleted
            End If
            ' The base64 decoding comes from the attribute on the blocking method, which
            ' InvokeAsync finds by this name.
            Me.InvokeAsync("OutlookRecurringModificaitonFromCalendarViewBin", New Object() {reservationId, webuserId, auditName, cancelledBookingsXml, bookingsXml}, Me.OutlookRecurringModificaitonFromCalendarViewBinOperationCompleted, userState)
        End Sub
        
        Private Sub OnOutlookRecurringModificaitonFromCalendarViewBinOperationCompleted(ByVal arg As Object)
            ' The event fires only when subscribed.
            If (Not (Me.OutlookRecurringModificaitonFromCalendarViewBinCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The decoded byte array arrives in the Results array passed to the event argument
                ' type.
                RaiseEvent OutlookRecurringModificaitonFromCalendarViewBinCompleted(Me, New OutlookRecurringModificaitonFromCalendarViewBinCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.obbevo.com/OutlookRecurringModificaitonFromCalendarViewJson", RequestNamespace:="http://www.obbevo.com/", ResponseNamespace:="http://www.obbevo.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function OutlookRecurringModificaitonFromCalendarViewJson(ByVal reservationId As Integer, ByVal webuserId As Integer, ByVal auditName As String, ByVal cancelledBookingsXml As String, ByVal bookingsXml As String) As String
            ' Same five inputs again; the reply is returned as one string. No JSON parsing happens
            ' in this class.
            Dim results() As Object = Me.Invoke("OutlookRecurringModificaitonFromCalendarViewJson", New Object() {reservationId, webuserId, auditName, cancelledBookingsXml, bookingsXml})
            ' A missing value comes back as Nothing, not as an empty string.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub OutlookRecurringModificaitonFromCalendarViewJsonAsync(ByVal reservationId As Integer, ByVal webuserId As Integer, ByVal auditName As String, ByVal cancelledBookingsXml As String, ByVal bookingsXml As String)
            ' Forwards with a null user state.
            Me.OutlookRecurringModificaitonFromCalendarViewJsonAsync(reservationId, webuserId, auditName, cancelledBookingsXml, bookingsXml, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub OutlookRecurringModificaitonFromCalendarViewJsonAsync(ByVal reservationId As Integer, ByVal webuserId As Integer, ByVal auditName As String, ByVal cancelledBookingsXml As String, ByVal bookingsXml As String, ByVal userState As Object)
            ' The delegate is created lazily and reused.
            If (Me.OutlookRecurringModificaitonFromCalendarViewJsonOperationCompleted Is Nothing) Then
                Me.OutlookRecurringModificaitonFromCalendarViewJsonOperationCompleted = AddressOf Me.OnOutlookRecurringModificaitonFromCalendarViewJsonOperationCompleted
            End If
            Me.InvokeAsync("OutlookRecurringModificaitonFromCalendarViewJson", New Object() {reservationId, webuserId, auditName, cancelledBookingsXml, bookingsXml}, Me.OutlookRecurringModificaitonFromCalendarViewJsonOperationCompleted, userState)
        End Sub
        
        Private Sub OnOutlookRecurringModificaitonFromCalendarViewJsonOperationCompleted(ByVal arg As Object)
            ' Without subscribers, the string result is discarded.
            If (Not (Me.OutlookRecurringModificaitonFromCalendarViewJsonCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The string result is carried in Results to the event argument type.
                RaiseEvent OutlookRecurringModificaitonFromCalendarViewJsonCompleted(Me, New OutlookRecurringModificaitonFromCalendarViewJsonCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.obbevo.com/OutlookGetUpdateConflictsBin", RequestNamespace:="http://www.obbevo.com/", ResponseNamespace:="http://www.obbevo.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function OutlookGetUpdateConflictsBin(ByVal reservationId As Integer, ByVal webuserId As Integer, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal originalDateTimeUTC As System.Nullable(Of Date), ByVal bookingsXml As String, ByVal startUTC As Date, ByVal endUTC As Date) As <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> Byte()
            ' originalDateTimeUTC is marked IsNullable, so when it has no value the element is
            ' still sent, flagged as nil, instead of being left out. The other two dates are plain
            ' Date values and always carry a value.
            Dim results() As Object = Me.Invoke("OutlookGetUpdateConflictsBin", New Object() {reservationId, webuserId, originalDateTimeUTC, bookingsXml, startUTC, endUTC})
            ' The reply's base64 content is decoded into bytes according to the return attribute.
            Return CType(results(0),Byte())
        End Function
        
        '''<remarks/>
        Public Overloads Sub OutlookGetUpdateConflictsBinAsync(ByVal reservationId As Integer, ByVal webuserId As Integer, ByVal originalDateTimeUTC As System.Nullable(Of Date), ByVal bookingsXml As String, ByVal startUTC As Date, ByVal endUTC As Date)
            ' Forwards with a null user state; the nullable date is passed through unchanged.
            Me.OutlookGetUpdateConflictsBinAsync(reservationId, webuserId, originalDateTimeUTC, bookingsXml, startUTC, endUTC, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub OutlookGetUpdateConflictsBinAsync(ByVal reservationId As Integer, ByVal webuserId As Integer, ByVal originalDateTimeUTC As System.Nullable(Of Date), ByVal bookingsXml As String, ByVal startUTC As Date, ByVal endUTC As Date, ByVal userState As Object)
            ' This operation's callback is created once.
            If (Me.OutlookGetUpdateConflictsBinOperationCompleted Is Nothing) Then
                Me.OutlookGetUpdateConflictsBinOperationCompleted = AddressOf Me.OnOutlookGetUpdateConflictsBinOperationCompleted
            End If
            ' The asynchronous overloads carry no IsNullable attribute. The nil handling still
            ' applies because InvokeAsync takes serialization rules from the blocking method found
            ' under this name.
            Me.InvokeAsync("OutlookGetUpdateConflictsBin", New Object() {reservationId, webuserId, originalDateTimeUTC, bookingsXml, startUTC, endUTC}, Me.OutlookGetUpdateConflictsBinOperationCompleted, userState)
        End Sub
        
        Private Sub OnOutlookGetUpdateConflictsBinOperationCompleted(ByVal arg As Object)
            ' Nothing is raised if no handler is attached.
            If (Not (Me.OutlookGetUpdateConflictsBinCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The byte result travels inside the Results array, along with the error state.
                RaiseEvent OutlookGetUpdateConflictsBinCompleted(Me, New OutlookGetUpdateConflictsBinCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.obbevo.com/OutlookGetBookData", RequestNamespace:="http://www.obbevo.com/", ResponseNamespace:="http://www.obbevo.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function OutlookGetBookData(ByVal buildingId As Integer, ByVal roomTypeId As Integer, ByVal floorId As Integer, ByVal processTemplateId As Integer, ByVal startDate As Date, ByVal endDate As Date, ByVal timezone As String, ByVal reservationId As Integer, ByVal webUserId As Integer, ByVal featuresXml As String, ByVal capacity As Integer, ByVal facilitiesXml As String, ByVal roomIds As String) As System.Data.DataSet
            ' Thirteen values are sent in order. They mix integer ids, a date range, a timezone
            ' string, XML text for features and facilities, a capacity and a roomIds string.
            ' Adjacent Integer parameters can be swapped without any compile error, so the
            ' position of each value needs care.
            Dim results() As Object = Me.Invoke("OutlookGetBookData", New Object() {buildingId, roomTypeId, floorId, processTemplateId, startDate, endDate, timezone, reservationId, webUserId, featuresXml, capacity, facilitiesXml, roomIds})
            ' The DataSet's structure is defined by the schema in the reply.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub OutlookGetBookDataAsync(ByVal buildingId As Integer, ByVal roomTypeId As Integer, ByVal floorId As Integer, ByVal processTemplateId As Integer, ByVal startDate As Date, ByVal endDate As Date, ByVal timezone As String, ByVal reservationId As Integer, ByVal webUserId As Integer, ByVal featuresXml As String, ByVal capacity As Integer, ByVal facilitiesXml As String, ByVal roomIds As String)
            ' Forwards all thirteen values with a null user state.
            Me.OutlookGetBookDataAsync(buildingId, roomTypeId, floorId, processTemplateId, startDate, endDate, timezone, reservationId, webUserId, featuresXml, capacity, facilitiesXml, roomIds, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub OutlookGetBookDataAsync(ByVal buildingId As Integer, ByVal roomTypeId As Integer, ByVal floorId As Integer, ByVal processTemplateId As Integer, ByVal startDate As Date, ByVal endDate As Date, ByVal timezone As String, ByVal reservationId As Integer, ByVal webUserId As Integer, ByVal featuresXml As String, ByVal capacity As Integer, ByVal facilitiesXml As String, ByVal roomIds As String, ByVal userState As Object)
            ' The delegate is built on first use and then kept.
            If (Me.OutlookGetBookDataOperationCompleted Is Nothing) Then
                Me.OutlookGetBookDataOperationCompleted = AddressOf Me.OnOutlookGetBookDataOperationCompleted
            End If
            Me.InvokeAsync("OutlookGetBookData", New Object() {buildingId, roomTypeId, floorId, processTemplateId, startDate, endDate, timezone, reservationId, webUserId, featuresXml, capacity, facilitiesXml, roomIds}, Me.OutlookGetBookDataOperationCompleted, userState)
        End Sub
        
        Private Sub OnOutlookGetBookDataOperationCompleted(ByVal arg As Object)
            ' The event is raised only when it has at least one subscriber.
            If (Not (Me.OutlookGetBookDataCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The DataSet reaches handlers through the Results array passed to the event
                ' argument type.
                RaiseEvent OutlookGetBookDataCompleted(Me, New OutlookGetBookDataCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
    End Class
    
End Namespace
