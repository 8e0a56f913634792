' Calls remote SOAP operations that add reservations, fetch related rooms with their availability,
' and check a billing reference and PO number; most operations come in three result forms: a
' DataSet, a base64-decoded byte array, or a plain string. Each blocking method packs its
' arguments into an object array in declared order, passes that array to Invoke under the
' operation's name, and casts the first result element. Each non-blocking method creates its
' operation's completion callback on first use, caches it in an instance field, and passes it to
' InvokeAsync together with the caller's userState. When the call ends, that callback wraps the
' outcome in operation-specific event args and raises the matching Completed event, but only if a
' handler is attached. Handlers must therefore be attached before an asynchronous call starts, or
' its result is dropped.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Data
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace PAMWebService
    
    Partial Public Class Service
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Starts GetAvailabilityForFiltersJson without blocking and returns at once. The thirteen
        ''' values go out as given, and the feature, date, facility and excluded-booking XML strings
        ''' are passed through without being checked here. userState is not sent to the service; it
        ''' only comes back in the completed event args, where it can tell overlapping calls apart.
        ''' </summary>
        Public Overloads Sub GetAvailabilityForFiltersJsonAsync(ByVal templateId As Integer, ByVal buildingId As Integer, ByVal roomTypeId As Integer, ByVal floorId As Integer, ByVal setupTypeId As Integer, ByVal eventStartTime As Date, ByVal eventEndTime As Date, ByVal attendance As Integer, ByVal featureXml As String, ByVal dateList As String, ByVal timezone As String, ByVal facilityXml As String, ByVal excludedBookingsXml As String, ByVal userState As Object)
            ' The callback delegate is built on the first asynchronous call and reused after that,
            ' so repeated calls on one instance share a single cached delegate for this operation.
            If (Me.GetAvailabilityForFiltersJsonOperationCompleted Is Nothing) Then
                Me.GetAvailabilityForFiltersJsonOperationCompleted = AddressOf Me.OnGetAvailabilityForFiltersJsonOperationCompleted
            End If
            ' The array order must match the parameter order of the proxy method named by the
            ' string, because the base class maps positions to message parts through that method's
            ' signature. For example, swapping eventStartTime and eventEndTime here would still
            ' compile but would send each value under the other's name.
            Me.InvokeAsync("GetAvailabilityForFiltersJson", New Object() {templateId, buildingId, roomTypeId, floorId, setupTypeId, eventStartTime, eventEndTime, attendance, featureXml, dateList, timezone, facilityXml, excludedBookingsXml}, Me.GetAvailabilityForFiltersJsonOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Receives the InvokeCompletedEventArgs typed as Object, because the callback is a
        ''' SendOrPostCallback. It runs once per finished call, whether the call succeeded, failed
        ''' or was cancelled.
        ''' </summary>
        Private Sub OnGetAvailabilityForFiltersJsonOperationCompleted(ByVal arg As Object)
            ' The hidden backing field of the event is Nothing when no handler is attached; in
            ' that case the response is discarded with no error.
            If (Not (Me.GetAvailabilityForFiltersJsonCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Error, Cancelled and UserState are copied over unchanged, so a failed call is
                ' reported to handlers through Error rather than thrown here.
                RaiseEvent GetAvailabilityForFiltersJsonCompleted(Me, New GetAvailabilityForFiltersJsonCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Document/literal with Wrapped style puts the body under one element named after the
        ''' operation, with a child element per parameter named exactly as the parameter. Renaming a
        ''' parameter of this method therefore changes the message the service receives.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.roombooking.example/AddReservationFromOutlook", RequestNamespace:="http://www.roombooking.example/", ResponseNamespace:="http://www.roombooking.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Overloads Function AddReservationFromOutlook(ByVal processTemplateId As Integer, ByVal eventName As String, ByVal timezone As String, ByVal webUserId As Integer, ByVal bookingsXml As String, ByVal auditName As String, ByVal entryId As String, ByVal emailOfUserMakingRequest As String, ByVal eventTypeId As Integer, ByVal billingReference As String, ByVal poNumber As String, ByVal billingShown As Boolean, ByVal poShown As Boolean, ByVal udfXml As String, ByVal groupId As Integer) As System.Data.DataSet
            ' Blocks until the response arrives. A SOAP fault or transport failure surfaces as an
            ' exception from Invoke, so callers must handle errors around the call; nothing is
            ' caught here.
            Dim results() As Object = Me.Invoke("AddReservationFromOutlook", New Object() {processTemplateId, eventName, timezone, webUserId, bookingsXml, auditName, entryId, emailOfUserMakingRequest, eventTypeId, billingReference, poNumber, billingShown, poShown, udfXml, groupId})
            ' results(0) is the operation's return value. A response with no value casts to
            ' Nothing, while a value of another type fails the cast with InvalidCastException.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Passes Nothing as userState. Handlers then cannot tell concurrent calls of this
        ''' operation apart, and the call cannot be singled out for CancelAsync.
        ''' </summary>
        Public Overloads Sub AddReservationFromOutlookAsync(ByVal processTemplateId As Integer, ByVal eventName As String, ByVal timezone As String, ByVal webUserId As Integer, ByVal bookingsXml As String, ByVal auditName As String, ByVal entryId As String, ByVal emailOfUserMakingRequest As String, ByVal eventTypeId As Integer, ByVal billingReference As String, ByVal poNumber As String, ByVal billingShown As Boolean, ByVal poShown As Boolean, ByVal udfXml As String, ByVal groupId As Integer)
            Me.AddReservationFromOutlookAsync(processTemplateId, eventName, timezone, webUserId, bookingsXml, auditName, entryId, emailOfUserMakingRequest, eventTypeId, billingReference, poNumber, billingShown, poShown, udfXml, groupId, Nothing)
        End Sub
        
        ''' <summary>
        ''' Carries the same fifteen values as the blocking form, plus userState, which stays on the
        ''' client and is handed back in the completed event args.
        ''' </summary>
        Public Overloads Sub AddReservationFromOutlookAsync(ByVal processTemplateId As Integer, ByVal eventName As String, ByVal timezone As String, ByVal webUserId As Integer, ByVal bookingsXml As String, ByVal auditName As String, ByVal entryId As String, ByVal emailOfUserMakingRequest As String, ByVal eventTypeId As Integer, ByVal billingReference As String, ByVal poNumber As String, ByVal billingShown As Boolean, ByVal poShown As Boolean, ByVal udfXml As String, ByVal groupId As Integer, ByVal userState As Object)
            ' Each operation keeps its own cached callback, so completions of this operation are
            ' routed only to AddReservationFromOutlookCompleted.
            If (Me.AddReservationFromOutlookOperationCompleted Is Nothing) Then
                Me.AddReservationFromOutlookOperationCompleted = AddressOf Me.OnAddReservationFromOutlookOperationCompleted
            End If
            ' Returns before the request is sent. The completion callback is posted back through
            ' the synchronization context captured when the call starts, so in a UI application
            ' the Completed event runs on the thread that started the call.
            Me.InvokeAsync("AddReservationFromOutlook", New Object() {processTemplateId, eventName, timezone, webUserId, bookingsXml, auditName, entryId, emailOfUserMakingRequest, eventTypeId, billingReference, poNumber, billingShown, poShown, udfXml, groupId}, Me.AddReservationFromOutlookOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Turns the raw completion into an AddReservationFromOutlookCompleted event; Results then
        ''' holds the DataSet in its first element when the call succeeded.
        ''' </summary>
        Private Sub OnAddReservationFromOutlookOperationCompleted(ByVal arg As Object)
            ' Without a subscriber, the reservation response, including any error the call
            ' produced, is lost here.
            If (Not (Me.AddReservationFromOutlookCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The full Results array is handed over rather than results(0) alone; the event
                ' args class decides how the DataSet is exposed.
                RaiseEvent AddReservationFromOutlookCompleted(Me, New AddReservationFromOutlookCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same request as AddReservationFromOutlook, but the return element is declared
        ''' base64Binary, so the serializer decodes the element's text into a byte array. The bytes
        ''' are not interpreted further here.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.roombooking.example/AddReservationFromOutlookBin", RequestNamespace:="http://www.roombooking.example/", ResponseNamespace:="http://www.roombooking.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Overloads Function AddReservationFromOutlookBin(ByVal processTemplateId As Integer, ByVal eventName As String, ByVal timezone As String, ByVal webUserId As Integer, ByVal bookingsXml As String, ByVal auditName As String, ByVal entryId As String, ByVal emailOfUserMakingRequest As String, ByVal eventTypeId As Integer, ByVal billingReference As String, ByVal poNumber As String, ByVal billingShown As Boolean, ByVal poShown As Boolean, ByVal udfXml As String, ByVal groupId As Integer) As <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> Byte()
            ' The fifteen values and their order match the DataSet form exactly; only the
            ' operation name differs. When parameters change, all three forms of this operation
            ' need the same change.
            Dim results() As Object = Me.Invoke("AddReservationFromOutlookBin", New Object() {processTemplateId, eventName, timezone, webUserId, bookingsXml, auditName, entryId, emailOfUserMakingRequest, eventTypeId, billingReference, poNumber, billingShown, poShown, udfXml, groupId})
            ' No further decoding happens; callers receive the byte array exactly as
            ' base64-decoded from the response.
            Return CType(results(0),Byte())
        End Function
        
        ''' <summary>
        ''' Convenience overload that forwards to the full overload with a Nothing userState.
        ''' </summary>
        Public Overloads Sub AddReservationFromOutlookBinAsync(ByVal processTemplateId As Integer, ByVal eventName As String, ByVal timezone As String, ByVal webUserId As Integer, ByVal bookingsXml As String, ByVal auditName As String, ByVal entryId As String, ByVal emailOfUserMakingRequest As String, ByVal eventTypeId As Integer, ByVal billingReference As String, ByVal poNumber As String, ByVal billingShown As Boolean, ByVal poShown As Boolean, ByVal udfXml As String, ByVal groupId As Integer)
            Me.AddReservationFromOutlookBinAsync(processTemplateId, eventName, timezone, webUserId, bookingsXml, auditName, entryId, emailOfUserMakingRequest, eventTypeId, billingReference, poNumber, billingShown, poShown, udfXml, groupId, Nothing)
        End Sub
        
        ''' <summary>
        ''' Starts the byte-array form of the reservation request; its result arrives through
        ''' AddReservationFromOutlookBinCompleted.
        ''' </summary>
        Public Overloads Sub AddReservationFromOutlookBinAsync(ByVal processTemplateId As Integer, ByVal eventName As String, ByVal timezone As String, ByVal webUserId As Integer, ByVal bookingsXml As String, ByVal auditName As String, ByVal entryId As String, ByVal emailOfUserMakingRequest As String, ByVal eventTypeId As Integer, ByVal billingReference As String, ByVal poNumber As String, ByVal billingShown As Boolean, ByVal poShown As Boolean, ByVal udfXml As String, ByVal groupId As Integer, ByVal userState As Object)
            ' This callback field is separate from the DataSet form's field, so starting both
            ' forms on one client raises two different events.
            If (Me.AddReservationFromOutlookBinOperationCompleted Is Nothing) Then
                Me.AddReservationFromOutlookBinOperationCompleted = AddressOf Me.OnAddReservationFromOutlookBinOperationCompleted
            End If
            ' The operation name string must match the blocking method's name exactly, because the
            ' base class looks up the serialization mapping by that name.
            Me.InvokeAsync("AddReservationFromOutlookBin", New Object() {processTemplateId, eventName, timezone, webUserId, bookingsXml, auditName, entryId, emailOfUserMakingRequest, eventTypeId, billingReference, poNumber, billingShown, poShown, udfXml, groupId}, Me.AddReservationFromOutlookBinOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Results(0) holds a Byte array when the call succeeded.
        ''' </summary>
        Private Sub OnAddReservationFromOutlookBinOperationCompleted(ByVal arg As Object)
            ' Checked per call; handlers attached after this point miss results that have already
            ' completed.
            If (Not (Me.AddReservationFromOutlookBinCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The event is raised on the context captured when InvokeAsync was called, not on
                ' a worker thread.
                RaiseEvent AddReservationFromOutlookBinCompleted(Me, New AddReservationFromOutlookBinCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Returns the service's response as a raw string, and any JSON parsing is left to the
        ''' caller. The message layout and namespaces match the other two forms of this request.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.roombooking.example/AddReservationFromOutlookJson", RequestNamespace:="http://www.roombooking.example/", ResponseNamespace:="http://www.roombooking.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function AddReservationFromOutlookJson(ByVal processTemplateId As Integer, ByVal eventName As String, ByVal timezone As String, ByVal webUserId As Integer, ByVal bookingsXml As String, ByVal auditName As String, ByVal entryId As String, ByVal emailOfUserMakingRequest As String, ByVal eventTypeId As Integer, ByVal billingReference As String, ByVal poNumber As String, ByVal billingShown As Boolean, ByVal poShown As Boolean, ByVal udfXml As String, ByVal groupId As Integer) As String
            ' Argument order matches the other reservation forms; for example, billingShown and
            ' poShown are the twelfth and thirteenth values in every case.
            Dim results() As Object = Me.Invoke("AddReservationFromOutlookJson", New Object() {processTemplateId, eventName, timezone, webUserId, bookingsXml, auditName, entryId, emailOfUserMakingRequest, eventTypeId, billingReference, poNumber, billingShown, poShown, udfXml, groupId})
            ' A missing return element yields Nothing instead of an empty string, so callers
            ' should test for Nothing before parsing.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Shorthand for the userState overload, passing Nothing.
        ''' </summary>
        Public Overloads Sub AddReservationFromOutlookJsonAsync(ByVal processTemplateId As Integer, ByVal eventName As String, ByVal timezone As String, ByVal webUserId As Integer, ByVal bookingsXml As String, ByVal auditName As String, ByVal entryId As String, ByVal emailOfUserMakingRequest As String, ByVal eventTypeId As Integer, ByVal billingReference As String, ByVal poNumber As String, ByVal billingShown As Boolean, ByVal poShown As Boolean, ByVal udfXml As String, ByVal groupId As Integer)
            Me.AddReservationFromOutlookJsonAsync(processTemplateId, eventName, timezone, webUserId, bookingsXml, auditName, entryId, emailOfUserMakingRequest, eventTypeId, billingReference, poNumber, billingShown, poShown, udfXml, groupId, Nothing)
        End Sub
        
        ''' <summary>
        ''' Non-blocking string form of the reservation request; completion is reported through
        ''' AddReservationFromOutlookJsonCompleted.
        ''' </summary>
        Public Overloads Sub AddReservationFromOutlookJsonAsync(ByVal processTemplateId As Integer, ByVal eventName As String, ByVal timezone As String, ByVal webUserId As Integer, ByVal bookingsXml As String, ByVal auditName As String, ByVal entryId As String, ByVal emailOfUserMakingRequest As String, ByVal eventTypeId As Integer, ByVal billingReference As String, ByVal poNumber As String, ByVal billingShown As Boolean, ByVal poShown As Boolean, ByVal udfXml As String, ByVal groupId As Integer, ByVal userState As Object)
            ' The callback is created once and reused by every later string-form reservation call
            ' on this instance.
            If (Me.AddReservationFromOutlookJsonOperationCompleted Is Nothing) Then
                Me.AddReservationFromOutlookJsonOperationCompleted = AddressOf Me.OnAddReservationFromOutlookJsonOperationCompleted
            End If
            ' InvokeAsync queues the work and returns; exceptions from the remote call do not
            ' appear here but arrive in the completed args' Error.
            Me.InvokeAsync("AddReservationFromOutlookJson", New Object() {processTemplateId, eventName, timezone, webUserId, bookingsXml, auditName, entryId, emailOfUserMakingRequest, eventTypeId, billingReference, poNumber, billingShown, poShown, udfXml, groupId}, Me.AddReservationFromOutlookJsonOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Adapts the generic completion to the string-form reservation event.
        ''' </summary>
        Private Sub OnAddReservationFromOutlookJsonOperationCompleted(ByVal arg As Object)
            ' The test reads the event's hidden backing field, which becomes non-Nothing once any
            ' handler is attached with AddHandler or Handles.
            If (Not (Me.AddReservationFromOutlookJsonCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results, Error, Cancelled and UserState are copied from the generic args
                ' unchanged.
                RaiseEvent AddReservationFromOutlookJsonCompleted(Me, New AddReservationFromOutlookJsonCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The operation name and action URI must be kept character for character as the service
        ''' declares them. This form returns the related rooms and their availability as a DataSet.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.roombooking.example/OutlookGetReleatedRoomsAndAvailability", RequestNamespace:="http://www.roombooking.example/", ResponseNamespace:="http://www.roombooking.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Overloads Function OutlookGetReleatedRoomsAndAvailability(ByVal roomId As Integer, ByVal processTemplateId As Integer, ByVal datesXml As String, ByVal eventStart As Date, ByVal eventEnd As Date, ByVal timeZoneName As String) As System.Data.DataSet
            ' Six values in declared order: a room id, a template id, the dates XML, the event
            ' start and end as Date values, and a time zone name sent as a separate string.
            Dim results() As Object = Me.Invoke("OutlookGetReleatedRoomsAndAvailability", New Object() {roomId, processTemplateId, datesXml, eventStart, eventEnd, timeZoneName})
            ' The first element of Results is the DataSet; Nothing passes through the cast as
            ' Nothing.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Forwards with a Nothing userState, so completions of overlapping calls cannot be matched
        ''' to their requests.
        ''' </summary>
        Public Overloads Sub OutlookGetReleatedRoomsAndAvailabilityAsync(ByVal roomId As Integer, ByVal processTemplateId As Integer, ByVal datesXml As String, ByVal eventStart As Date, ByVal eventEnd As Date, ByVal timeZoneName As String)
            Me.OutlookGetReleatedRoomsAndAvailabilityAsync(roomId, processTemplateId, datesXml, eventStart, eventEnd, timeZoneName, Nothing)
        End Sub
        
        ''' <summary>
        ''' Starts the DataSet form of the related-rooms lookup; its result arrives through
        ''' OutlookGetReleatedRoomsAndAvailabilityCompleted.
        ''' </summary>
        Public Overloads Sub OutlookGetReleatedRoomsAndAvailabilityAsync(ByVal roomId As Integer, ByVal processTemplateId As Integer, ByVal datesXml As String, ByVal eventStart As Date, ByVal eventEnd As Date, ByVal timeZoneName As String, ByVal userState As Object)
            ' The delegate is cached per instance and is never reset once assigned.
            If (Me.OutlookGetReleatedRoomsAndAvailabilityOperationCompleted Is Nothing) Then
                Me.OutlookGetReleatedRoomsAndAvailabilityOperationCompleted = AddressOf Me.OnOutlookGetReleatedRoomsAndAvailabilityOperationCompleted
            End If
            ' userState is kept out of the argument array; only the six operation values are
            ' serialized into the request.
            Me.InvokeAsync("OutlookGetReleatedRoomsAndAvailability", New Object() {roomId, processTemplateId, datesXml, eventStart, eventEnd, timeZoneName}, Me.OutlookGetReleatedRoomsAndAvailabilityOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Called once when the related-rooms call finishes, whether it succeeded, failed or was
        ''' cancelled.
        ''' </summary>
        Private Sub OnOutlookGetReleatedRoomsAndAvailabilityOperationCompleted(ByVal arg As Object)
            ' Skips raising the event when nothing is subscribed.
            If (Not (Me.OutlookGetReleatedRoomsAndAvailabilityCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The event args receive the whole Results array, including the DataSet at index
                ' zero.
                RaiseEvent OutlookGetReleatedRoomsAndAvailabilityCompleted(Me, New OutlookGetReleatedRoomsAndAvailabilityCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Byte-array form of the related-rooms lookup; the base64Binary return type makes the
        ''' serializer decode the response text into raw bytes.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.roombooking.example/OutlookGetReleatedRoomsAndAvailabilityBin", RequestNamespace:="http://www.roombooking.example/", ResponseNamespace:="http://www.roombooking.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Overloads Function OutlookGetReleatedRoomsAndAvailabilityBin(ByVal roomId As Integer, ByVal processTemplateId As Integer, ByVal datesXml As String, ByVal eventStart As Date, ByVal eventEnd As Date, ByVal timeZoneName As String) As <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> Byte()
            ' Uses the same six-value order as the DataSet form, so changes to the parameters must
            ' be made in both.
            Dim results() As Object = Me.Invoke("OutlookGetReleatedRoomsAndAvailabilityBin", New Object() {roomId, processTemplateId, datesXml, eventStart, eventEnd, timeZoneName})
            ' A response without the return element gives Nothing rather than an empty array.
            Return CType(results(0),Byte())
        End Function
        
        ''' <summary>
        ''' Passes Nothing as userState to the overload below.
        ''' </summary>
        Public Overloads Sub OutlookGetReleatedRoomsAndAvailabilityBinAsync(ByVal roomId As Integer, ByVal processTemplateId As Integer, ByVal datesXml As String, ByVal eventStart As Date, ByVal eventEnd As Date, ByVal timeZoneName As String)
            Me.OutlookGetReleatedRoomsAndAvailabilityBinAsync(roomId, processTemplateId, datesXml, eventStart, eventEnd, timeZoneName, Nothing)
        End Sub
        
        ''' <summary>
        ''' Non-blocking byte-array lookup; completion goes to
        ''' OutlookGetReleatedRoomsAndAvailabilityBinCompleted.
        ''' </summary>
        Public Overloads Sub OutlookGetReleatedRoomsAndAvailabilityBinAsync(ByVal roomId As Integer, ByVal processTemplateId As Integer, ByVal datesXml As String, ByVal eventStart As Date, ByVal eventEnd As Date, ByVal timeZoneName As String, ByVal userState As Object)
            ' A separate cached callback keeps this form's completions apart from the DataSet and
            ' string forms.
            If (Me.OutlookGetReleatedRoomsAndAvailabilityBinOperationCompleted Is Nothing) Then
                Me.OutlookGetReleatedRoomsAndAvailabilityBinOperationCompleted = AddressOf Me.OnOutlookGetReleatedRoomsAndAvailabilityBinOperationCompleted
            End If
            ' The operation name here selects both the message layout and the SOAPAction sent with
            ' the request.
            Me.InvokeAsync("OutlookGetReleatedRoomsAndAvailabilityBin", New Object() {roomId, processTemplateId, datesXml, eventStart, eventEnd, timeZoneName}, Me.OutlookGetReleatedRoomsAndAvailabilityBinOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Adapts completion of the byte-array lookup.
        ''' </summary>
        Private Sub OnOutlookGetReleatedRoomsAndAvailabilityBinOperationCompleted(ByVal arg As Object)
            ' Unsubscribed completions are dropped silently.
            If (Not (Me.OutlookGetReleatedRoomsAndAvailabilityBinCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results(0) contains the decoded bytes when Error is Nothing and Cancelled is
                ' False.
                RaiseEvent OutlookGetReleatedRoomsAndAvailabilityBinCompleted(Me, New OutlookGetReleatedRoomsAndAvailabilityBinCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' String form of the related-rooms lookup; the service's text comes back unparsed.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.roombooking.example/OutlookGetReleatedRoomsAndAvailabilityJson", RequestNamespace:="http://www.roombooking.example/", ResponseNamespace:="http://www.roombooking.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function OutlookGetReleatedRoomsAndAvailabilityJson(ByVal roomId As Integer, ByVal processTemplateId As Integer, ByVal datesXml As String, ByVal eventStart As Date, ByVal eventEnd As Date, ByVal timeZoneName As String) As String
            ' Same six values in the same order as the other two related-rooms forms.
            Dim results() As Object = Me.Invoke("OutlookGetReleatedRoomsAndAvailabilityJson", New Object() {roomId, processTemplateId, datesXml, eventStart, eventEnd, timeZoneName})
            ' The cast is a plain string conversion, and Nothing stays Nothing.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Shorthand that supplies a Nothing userState.
        ''' </summary>
        Public Overloads Sub OutlookGetReleatedRoomsAndAvailabilityJsonAsync(ByVal roomId As Integer, ByVal processTemplateId As Integer, ByVal datesXml As String, ByVal eventStart As Date, ByVal eventEnd As Date, ByVal timeZoneName As String)
            Me.OutlookGetReleatedRoomsAndAvailabilityJsonAsync(roomId, processTemplateId, datesXml, eventStart, eventEnd, timeZoneName, Nothing)
        End Sub
        
        ''' <summary>
        ''' Non-blocking string lookup, reported through
        ''' OutlookGetReleatedRoomsAndAvailabilityJsonCompleted.
        ''' </summary>
        Public Overloads Sub OutlookGetReleatedRoomsAndAvailabilityJsonAsync(ByVal roomId As Integer, ByVal processTemplateId As Integer, ByVal datesXml As String, ByVal eventStart As Date, ByVal eventEnd As Date, ByVal timeZoneName As String, ByVal userState As Object)
            ' The delegate is created on the first call and then shared by every later call of
            ' this form.
            If (Me.OutlookGetReleatedRoomsAndAvailabilityJsonOperationCompleted Is Nothing) Then
                Me.OutlookGetReleatedRoomsAndAvailabilityJsonOperationCompleted = AddressOf Me.OnOutlookGetReleatedRoomsAndAvailabilityJsonOperationCompleted
            End If
            ' Returns immediately; the result is available only through the Completed event.
            Me.InvokeAsync("OutlookGetReleatedRoomsAndAvailabilityJson", New Object() {roomId, processTemplateId, datesXml, eventStart, eventEnd, timeZoneName}, Me.OutlookGetReleatedRoomsAndAvailabilityJsonOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Converts the generic completion into the string-form related-rooms event.
        ''' </summary>
        Private Sub OnOutlookGetReleatedRoomsAndAvailabilityJsonOperationCompleted(ByVal arg As Object)
            ' Handlers must already be attached when the call finishes.
            If (Not (Me.OutlookGetReleatedRoomsAndAvailabilityJsonCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' UserState passed to the starting call comes back here unchanged.
                RaiseEvent OutlookGetReleatedRoomsAndAvailabilityJsonCompleted(Me, New OutlookGetReleatedRoomsAndAvailabilityJsonCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Adds webUserId as a seventh parameter to the related-rooms lookup. Because the message
        ''' is wrapped and literal, it travels as a webUserId child element after timeZoneName.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.roombooking.example/OutlookGetReleatedRoomsAndAvailabilityWithWebUser", RequestNamespace:="http://www.roombooking.example/", ResponseNamespace:="http://www.roombooking.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Overloads Function OutlookGetReleatedRoomsAndAvailabilityWithWebUser(ByVal roomId As Integer, ByVal processTemplateId As Integer, ByVal datesXml As String, ByVal eventStart As Date, ByVal eventEnd As Date, ByVal timeZoneName As String, ByVal webUserId As Integer) As System.Data.DataSet
            ' webUserId goes last in the array, matching its position in the method signature.
            Dim results() As Object = Me.Invoke("OutlookGetReleatedRoomsAndAvailabilityWithWebUser", New Object() {roomId, processTemplateId, datesXml, eventStart, eventEnd, timeZoneName, webUserId})
            ' The result is cast to DataSet the same way as in the lookup without webUserId.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Forwards all seven values with a Nothing userState.
        ''' </summary>
        Public Overloads Sub OutlookGetReleatedRoomsAndAvailabilityWithWebUserAsync(ByVal roomId As Integer, ByVal processTemplateId As Integer, ByVal datesXml As String, ByVal eventStart As Date, ByVal eventEnd As Date, ByVal timeZoneName As String, ByVal webUserId As Integer)
            Me.OutlookGetReleatedRoomsAndAvailabilityWithWebUserAsync(roomId, processTemplateId, datesXml, eventStart, eventEnd, timeZoneName, webUserId, Nothing)
        End Sub
        
        ''' <summary>
        ''' Non-blocking form that includes the web user id; completion goes to
        ''' OutlookGetReleatedRoomsAndAvailabilityWithWebUserCompleted.
        ''' </summary>
        Public Overloads Sub OutlookGetReleatedRoomsAndAvailabilityWithWebUserAsync(ByVal roomId As Integer, ByVal processTemplateId As Integer, ByVal datesXml As String, ByVal eventStart As Date, ByVal eventEnd As Date, ByVal timeZoneName As String, ByVal webUserId As Integer, ByVal userState As Object)
            ' The cached callback is specific to this operation and is shared by all its
            ' asynchronous calls on this instance.
            If (Me.OutlookGetReleatedRoomsAndAvailabilityWithWebUserOperationCompleted Is Nothing) Then
                Me.OutlookGetReleatedRoomsAndAvailabilityWithWebUserOperationCompleted = AddressOf Me.OnOutlookGetReleatedRoomsAndAvailabilityWithWebUserOperationCompleted
            End If
            ' The array holds seven values; leaving out webUserId would shift nothing else but
            ' would send one part fewer than the method declares.
            Me.InvokeAsync("OutlookGetReleatedRoomsAndAvailabilityWithWebUser", New Object() {roomId, processTemplateId, datesXml, eventStart, eventEnd, timeZoneName, webUserId}, Me.OutlookGetReleatedRoomsAndAvailabilityWithWebUserOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Handles completion of the DataSet lookup that includes the web user id.
        ''' </summary>
        Private Sub OnOutlookGetReleatedRoomsAndAvailabilityWithWebUserOperationCompleted(ByVal arg As Object)
            ' Without subscribers the DataSet is discarded.
            If (Not (Me.OutlookGetReleatedRoomsAndAvailabilityWithWebUserCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Error is forwarded rather than thrown, so handlers must check it before reading
                ' the result.
                RaiseEvent OutlookGetReleatedRoomsAndAvailabilityWithWebUserCompleted(Me, New OutlookGetReleatedRoomsAndAvailabilityWithWebUserCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Byte-array form of the lookup with webUserId; the base64Binary element is decoded into
        ''' bytes by the serializer.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.roombooking.example/OutlookGetReleatedRoomsAndAvailabilityWithWebUserBin", RequestNamespace:="http://www.roombooking.example/", ResponseNamespace:="http://www.roombooking.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Overloads Function OutlookGetReleatedRoomsAndAvailabilityWithWebUserBin(ByVal roomId As Integer, ByVal processTemplateId As Integer, ByVal datesXml As String, ByVal eventStart As Date, ByVal eventEnd As Date, ByVal timeZoneName As String, ByVal webUserId As Integer) As <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> Byte()
            ' Same seven values, with webUserId last.
            Dim results() As Object = Me.Invoke("OutlookGetReleatedRoomsAndAvailabilityWithWebUserBin", New Object() {roomId, processTemplateId, datesXml, eventStart, eventEnd, timeZoneName, webUserId})
            ' The cast yields Nothing when the return element is absent.
            Return CType(results(0),Byte())
        End Function
        
        ''' <summary>
        ''' Passes Nothing as userState to the full overload.
        ''' </summary>
        Public Overloads Sub OutlookGetReleatedRoomsAndAvailabilityWithWebUserBinAsync(ByVal roomId As Integer, ByVal processTemplateId As Integer, ByVal datesXml As String, ByVal eventStart As Date, ByVal eventEnd As Date, ByVal timeZoneName As String, ByVal webUserId As Integer)
            Me.OutlookGetReleatedRoomsAndAvailabilityWithWebUserBinAsync(roomId, processTemplateId, datesXml, eventStart, eventEnd, timeZoneName, webUserId, Nothing)
        End Sub
        
        ''' <summary>
        ''' Starts the byte-array lookup with webUserId and reports through its own Bin completed
        ''' event.
        ''' </summary>
        Public Overloads Sub OutlookGetReleatedRoomsAndAvailabilityWithWebUserBinAsync(ByVal roomId As Integer, ByVal processTemplateId As Integer, ByVal datesXml As String, ByVal eventStart As Date, ByVal eventEnd As Date, ByVal timeZoneName As String, ByVal webUserId As Integer, ByVal userState As Object)
            ' The delegate is assigned once and kept for the lifetime of the client instance.
            If (Me.OutlookGetReleatedRoomsAndAvailabilityWithWebUserBinOperationCompleted Is Nothing) Then
                Me.OutlookGetReleatedRoomsAndAvailabilityWithWebUserBinOperationCompleted = AddressOf Me.OnOutlookGetReleatedRoomsAndAvailabilityWithWebUserBinOperationCompleted
            End If
            ' InvokeAsync returns before the network call finishes.
            Me.InvokeAsync("OutlookGetReleatedRoomsAndAvailabilityWithWebUserBin", New Object() {roomId, processTemplateId, datesXml, eventStart, eventEnd, timeZoneName, webUserId}, Me.OutlookGetReleatedRoomsAndAvailabilityWithWebUserBinOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Adapts the generic completion of this byte-array lookup.
        ''' </summary>
        Private Sub OnOutlookGetReleatedRoomsAndAvailabilityWithWebUserBinOperationCompleted(ByVal arg As Object)
            ' The event is raised only when it has at least one handler.
            If (Not (Me.OutlookGetReleatedRoomsAndAvailabilityWithWebUserBinCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The Results array is handed over whole; index zero holds the bytes when the call
                ' succeeded.
                RaiseEvent OutlookGetReleatedRoomsAndAvailabilityWithWebUserBinCompleted(Me, New OutlookGetReleatedRoomsAndAvailabilityWithWebUserBinCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' String form of the lookup with webUserId, returning the service's text unparsed.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.roombooking.example/OutlookGetReleatedRoomsAndAvailabilityWithWebUserJson", RequestNamespace:="http://www.roombooking.example/", ResponseNamespace:="http://www.roombooking.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function OutlookGetReleatedRoomsAndAvailabilityWithWebUserJson(ByVal roomId As Integer, ByVal processTemplateId As Integer, ByVal datesXml As String, ByVal eventStart As Date, ByVal eventEnd As Date, ByVal timeZoneName As String, ByVal webUserId As Integer) As String
            ' Seven values in the same order as the DataSet and Bin forms of this lookup.
            Dim results() As Object = Me.Invoke("OutlookGetReleatedRoomsAndAvailabilityWithWebUserJson", New Object() {roomId, processTemplateId, datesXml, eventStart, eventEnd, timeZoneName, webUserId})
            ' Returns the first result as a String, so a missing value comes back as Nothing.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Convenience overload that supplies Nothing as userState.
        ''' </summary>
        Public Overloads Sub OutlookGetReleatedRoomsAndAvailabilityWithWebUserJsonAsync(ByVal roomId As Integer, ByVal processTemplateId As Integer, ByVal datesXml As String, ByVal eventStart As Date, ByVal eventEnd As Date, ByVal timeZoneName As String, ByVal webUserId As Integer)
            Me.OutlookGetReleatedRoomsAndAvailabilityWithWebUserJsonAsync(roomId, processTemplateId, datesXml, eventStart, eventEnd, timeZoneName, webUserId, Nothing)
        End Sub
        
        ''' <summary>
        ''' Non-blocking string lookup with webUserId; its outcome arrives through the matching Json
        ''' completed event.
        ''' </summary>
        Public Overloads Sub OutlookGetReleatedRoomsAndAvailabilityWithWebUserJsonAsync(ByVal roomId As Integer, ByVal processTemplateId As Integer, ByVal datesXml As String, ByVal eventStart As Date, ByVal eventEnd As Date, ByVal timeZoneName As String, ByVal webUserId As Integer, ByVal userState As Object)
            ' The completion delegate is built on first use and then reused.
            If (Me.OutlookGetReleatedRoomsAndAvailabilityWithWebUserJsonOperationCompleted Is Nothing) Then
                Me.OutlookGetReleatedRoomsAndAvailabilityWithWebUserJsonOperationCompleted = AddressOf Me.OnOutlookGetReleatedRoomsAndAvailabilityWithWebUserJsonOperationCompleted
            End If
            ' Only the seven operation values are sent; userState stays on the client.
            Me.InvokeAsync("OutlookGetReleatedRoomsAndAvailabilityWithWebUserJson", New Object() {roomId, processTemplateId, datesXml, eventStart, eventEnd, timeZoneName, webUserId}, Me.OutlookGetReleatedRoomsAndAvailabilityWithWebUserJsonOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Converts the generic completion into this operation's event args.
        ''' </summary>
        Private Sub OnOutlookGetReleatedRoomsAndAvailabilityWithWebUserJsonOperationCompleted(ByVal arg As Object)
            ' Completions with no handler attached are ignored.
            If (Not (Me.OutlookGetReleatedRoomsAndAvailabilityWithWebUserJsonCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Cancelled is True when the call was stopped through CancelAsync with its
                ' userState.
                RaiseEvent OutlookGetReleatedRoomsAndAvailabilityWithWebUserJsonCompleted(Me, New OutlookGetReleatedRoomsAndAvailabilityWithWebUserJsonCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends a billing reference, PO number and group id for checking and returns the service's
        ''' reply as a DataSet.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.roombooking.example/OutlookValidateBillingReferenceAndPONumber", RequestNamespace:="http://www.roombooking.example/", ResponseNamespace:="http://www.roombooking.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Overloads Function OutlookValidateBillingReferenceAndPONumber(ByVal billingReference As String, ByVal poNumber As String, ByVal groupId As Integer) As System.Data.DataSet
            ' Three values in declared order: billingReference, then poNumber, then groupId.
            Dim results() As Object = Me.Invoke("OutlookValidateBillingReferenceAndPONumber", New Object() {billingReference, poNumber, groupId})
            ' The reply DataSet is returned as received; this method does not inspect its tables.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Passes Nothing as userState, which prevents targeting this call with CancelAsync.
        ''' </summary>
        Public Overloads Sub OutlookValidateBillingReferenceAndPONumberAsync(ByVal billingReference As String, ByVal poNumber As String, ByVal groupId As Integer)
            Me.OutlookValidateBillingReferenceAndPONumberAsync(billingReference, poNumber, groupId, Nothing)
        End Sub
        
        ''' <summary>
        ''' Starts the check without blocking; its result is delivered through a callback cached per
        ''' instance.
        ''' </summary>
        Public Overloads Sub OutlookValidateBillingReferenceAndPONumberAsync(ByVal billingReference As String, ByVal poNumber As String, ByVal groupId As Integer, ByVal userState As Object)
            ' The callback field is set only when empty, so each instance creates this delegate
            ' once.
            If (Me.OutlookValidateBillingReferenceAndPONumberOperationCompleted Is Nothing) Then
                Me.OutlookValidateBillingReferenceAndPONumberOperationCompleted = AddressOf Me.OnOutlookValidateBillingReferenceAndPONumberOperationCompleted
            End If
            ' Returns immediately; faults from the check arrive in the completed args rather than
            ' as exceptions here.
            Me.InvokeAsync("OutlookValidateBillingReferenceAndPONumber", New Object() {billingReference, poNumber, groupId}, Me.OutlookValidateBillingReferenceAndPONumberOperationCompleted, userState)
        End Sub
        
    End Class
    
End Namespace
