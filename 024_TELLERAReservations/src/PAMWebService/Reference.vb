' Provides a SOAP client for a booking web service, plus the types that carry the service's XML
' data and the results of asynchronous calls. Each blocking method in Service packs its arguments
' into an object array, calls Invoke, and casts element 0 of the reply. Each asynchronous overload
' goes through InvokeAsync with a per-operation callback delegate that is created on first use.
' That callback raises the matching Completed event with an event-args object whose Result
' re-checks for errors before casting. The operations come in plain, Bin and Json variants that
' take identical arguments and differ only in reply type: DataSet, decoded Byte() or String.
' CancelAsync stops a pending asynchronous call by the userState it was started with.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace PAMWebService
    
    Partial Public Class Service
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Document/literal wrapped binding: the request body is one element named after the
        ''' operation in the service namespace, with one child element per parameter named after
        ''' that parameter. Renaming a parameter here therefore changes what the server receives.
        ''' The first string is the SOAPAction value that the server dispatches on.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.vendor.example/OutlookGetAvailabilityForLocationAndTimeBin", RequestNamespace:="http://www.vendor.example/", ResponseNamespace:="http://www.vendor.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function OutlookGetAvailabilityForLocationAndTimeBin(ByVal bookingId As Integer, ByVal reservationId As Integer, ByVal gmtStart As Date, ByVal gmtEnd As Date, ByVal buildingId As Integer) As <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> Byte()
            ' Invoke looks up this method's metadata by the name given and matches the array to
            ' its parameters by position, so the array order must follow the signature. It blocks
            ' until the reply arrives and throws on a SOAP fault or transport failure. Date values
            ' are written as xs:dateTime with their DateTimeKind, so a Utc value gets a Z suffix
            ' and an Unspecified one gets no offset.
            Dim results() As Object = Me.Invoke("OutlookGetAvailabilityForLocationAndTimeBin", New Object() {bookingId, reservationId, gmtStart, gmtEnd, buildingId})
            ' Element 0 holds the return value; the serializer has already decoded the base64 text
            ' of the reply element into bytes.
            Return CType(results(0),Byte())
        End Function
        
        ''' <summary>
        ''' Shorthand that starts the call with userState Nothing, so a handler cannot tell calls
        ''' started this way apart.
        ''' </summary>
        Public Overloads Sub OutlookGetAvailabilityForLocationAndTimeBinAsync(ByVal bookingId As Integer, ByVal reservationId As Integer, ByVal gmtStart As Date, ByVal gmtEnd As Date, ByVal buildingId As Integer)
            Me.OutlookGetAvailabilityForLocationAndTimeBinAsync(bookingId, reservationId, gmtStart, gmtEnd, buildingId, Nothing)
        End Sub
        
        ''' <summary>
        ''' Starts the call without blocking, and the reply arrives later through
        ''' OutlookGetAvailabilityForLocationAndTimeBinCompleted. userState comes back unchanged in
        ''' the event args and is the key that CancelAsync uses to find this call.
        ''' </summary>
        Public Overloads Sub OutlookGetAvailabilityForLocationAndTimeBinAsync(ByVal bookingId As Integer, ByVal reservationId As Integer, ByVal gmtStart As Date, ByVal gmtEnd As Date, ByVal buildingId As Integer, ByVal userState As Object)
            ' The delegate is built once and kept in the field, so every later call reuses the
            ' same instance.
            If (Me.OutlookGetAvailabilityForLocationAndTimeBinOperationCompleted Is Nothing) Then
                Me.OutlookGetAvailabilityForLocationAndTimeBinOperationCompleted = AddressOf Me.OnOutlookGetAvailabilityForLocationAndTimeBinOperationCompleted
            End If
            ' InvokeAsync captures the caller's synchronization context, so the callback runs on
            ' that context (for example a forms UI thread) rather than on a network thread.
            Me.InvokeAsync("OutlookGetAvailabilityForLocationAndTimeBin", New Object() {bookingId, reservationId, gmtStart, gmtEnd, buildingId}, Me.OutlookGetAvailabilityForLocationAndTimeBinOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion callback for the asynchronous availability call; arg is the
        ''' InvokeCompletedEventArgs produced by InvokeAsync.
        ''' </summary>
        Private Sub OnOutlookGetAvailabilityForLocationAndTimeBinOperationCompleted(ByVal arg As Object)
            ' With no handler attached, the reply, including any error, is dropped without notice.
            If (Not (Me.OutlookGetAvailabilityForLocationAndTimeBinCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results, Error and Cancelled are passed on as received. An error is not thrown
                ' here; it waits in the args until a handler reads Result.
                RaiseEvent OutlookGetAvailabilityForLocationAndTimeBinCompleted(Me, New OutlookGetAvailabilityForLocationAndTimeBinCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same arguments and SOAPAction pattern as the Bin variant, but the reply element is read
        ''' as plain text.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.vendor.example/OutlookGetAvailabilityForLocationAndTimeJson", RequestNamespace:="http://www.vendor.example/", ResponseNamespace:="http://www.vendor.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function OutlookGetAvailabilityForLocationAndTimeJson(ByVal bookingId As Integer, ByVal reservationId As Integer, ByVal gmtStart As Date, ByVal gmtEnd As Date, ByVal buildingId As Integer) As String
            ' Arguments go in the same order as in the Bin variant, and a fault surfaces as an
            ' exception from this line.
            Dim results() As Object = Me.Invoke("OutlookGetAvailabilityForLocationAndTimeJson", New Object() {bookingId, reservationId, gmtStart, gmtEnd, buildingId})
            ' The string is returned as received; nothing here parses its contents, so
            ' interpreting them is left to the caller.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Shorthand for the Json call with no userState.
        ''' </summary>
        Public Overloads Sub OutlookGetAvailabilityForLocationAndTimeJsonAsync(ByVal bookingId As Integer, ByVal reservationId As Integer, ByVal gmtStart As Date, ByVal gmtEnd As Date, ByVal buildingId As Integer)
            Me.OutlookGetAvailabilityForLocationAndTimeJsonAsync(bookingId, reservationId, gmtStart, gmtEnd, buildingId, Nothing)
        End Sub
        
        ''' <summary>
        ''' Same shape as the Bin overload: a lazily built callback, then InvokeAsync with a
        ''' userState that travels to OutlookGetAvailabilityForLocationAndTimeJsonCompleted.
        ''' </summary>
        Public Overloads Sub OutlookGetAvailabilityForLocationAndTimeJsonAsync(ByVal bookingId As Integer, ByVal reservationId As Integer, ByVal gmtStart As Date, ByVal gmtEnd As Date, ByVal buildingId As Integer, ByVal userState As Object)
            If (Me.OutlookGetAvailabilityForLocationAndTimeJsonOperationCompleted Is Nothing) Then
                Me.OutlookGetAvailabilityForLocationAndTimeJsonOperationCompleted = AddressOf Me.OnOutlookGetAvailabilityForLocationAndTimeJsonOperationCompleted
            End If
            ' Each operation has its own callback field, so completions of the Bin and Json calls
            ' never share a handler.
            Me.InvokeAsync("OutlookGetAvailabilityForLocationAndTimeJson", New Object() {bookingId, reservationId, gmtStart, gmtEnd, buildingId}, Me.OutlookGetAvailabilityForLocationAndTimeJsonOperationCompleted, userState)
        End Sub
        
        Private Sub OnOutlookGetAvailabilityForLocationAndTimeJsonOperationCompleted(ByVal arg As Object)
            ' No subscriber means the string reply and any error are discarded.
            If (Not (Me.OutlookGetAvailabilityForLocationAndTimeJsonCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Wraps the raw results so that Result casts element 0 to String only after the
                ' error check.
                RaiseEvent OutlookGetAvailabilityForLocationAndTimeJsonCompleted(Me, New OutlookGetAvailabilityForLocationAndTimeJsonCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sixteen parameters, each becoming a child element in this order. bookingsXml and
        ''' cancelledBookingsXml are plain strings, so any markup they hold is escaped as text
        ''' inside the request rather than embedded as elements.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.vendor.example/OutlookUpdateBookings", RequestNamespace:="http://www.vendor.example/", ResponseNamespace:="http://www.vendor.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function OutlookUpdateBookings(ByVal reservationId As Integer, ByVal eventName As String, ByVal requestedStart As Date, ByVal requestedEnd As Date, ByVal bookingsXml As String, ByVal webuserId As Integer, ByVal auditName As String, ByVal cancelledBookingsXml As String, ByVal attendance As Integer, ByVal timezoneName As String, ByVal eventTypeId As Integer, ByVal billingReference As String, ByVal poNumber As String, ByVal billingShown As Boolean, ByVal poShown As Boolean, ByVal groupId As Integer) As System.Data.DataSet
            ' billingShown and poShown are boxed into the array. A String argument left as Nothing
            ' is left out of the request rather than sent as an empty element.
            Dim results() As Object = Me.Invoke("OutlookUpdateBookings", New Object() {reservationId, eventName, requestedStart, requestedEnd, bookingsXml, webuserId, auditName, cancelledBookingsXml, attendance, timezoneName, eventTypeId, billingReference, poNumber, billingShown, poShown, groupId})
            ' The reply carries a DataSet as an inline schema plus data, which the serializer
            ' rebuilds into a DataSet before this cast.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Forwards all sixteen arguments with userState Nothing. When the signature changes, this
        ''' overload, the full overload and the argument array must all change together.
        ''' </summary>
        Public Overloads Sub OutlookUpdateBookingsAsync(ByVal reservationId As Integer, ByVal eventName As String, ByVal requestedStart As Date, ByVal requestedEnd As Date, ByVal bookingsXml As String, ByVal webuserId As Integer, ByVal auditName As String, ByVal cancelledBookingsXml As String, ByVal attendance As Integer, ByVal timezoneName As String, ByVal eventTypeId As Integer, ByVal billingReference As String, ByVal poNumber As String, ByVal billingShown As Boolean, ByVal poShown As Boolean, ByVal groupId As Integer)
            Me.OutlookUpdateBookingsAsync(reservationId, eventName, requestedStart, requestedEnd, bookingsXml, webuserId, auditName, cancelledBookingsXml, attendance, timezoneName, eventTypeId, billingReference, poNumber, billingShown, poShown, groupId, Nothing)
        End Sub
        
        ''' <summary>
        ''' Asynchronous form of OutlookUpdateBookings; its result reaches
        ''' OutlookUpdateBookingsCompleted as a DataSet.
        ''' </summary>
        Public Overloads Sub OutlookUpdateBookingsAsync(ByVal reservationId As Integer, ByVal eventName As String, ByVal requestedStart As Date, ByVal requestedEnd As Date, ByVal bookingsXml As String, ByVal webuserId As Integer, ByVal auditName As String, ByVal cancelledBookingsXml As String, ByVal attendance As Integer, ByVal timezoneName As String, ByVal eventTypeId As Integer, ByVal billingReference As String, ByVal poNumber As String, ByVal billingShown As Boolean, ByVal poShown As Boolean, ByVal groupId As Integer, ByVal userState As Object)
            If (Me.OutlookUpdateBookingsOperationCompleted Is Nothing) Then
                Me.OutlookUpdateBookingsOperationCompleted = AddressOf Me.OnOutlookUpdateBookingsOperationCompleted
            End If
            ' This array must list the parameters in the same order as the blocking
            ' OutlookUpdateBookings, because both are matched to the same operation metadata.
            Me.InvokeAsync("OutlookUpdateBookings", New Object() {reservationId, eventName, requestedStart, requestedEnd, bookingsXml, webuserId, auditName, cancelledBookingsXml, attendance, timezoneName, eventTypeId, billingReference, poNumber, billingShown, poShown, groupId}, Me.OutlookUpdateBookingsOperationCompleted, userState)
        End Sub
        
        Private Sub OnOutlookUpdateBookingsOperationCompleted(ByVal arg As Object)
            ' Without handlers, the DataSet reply and any fault are lost.
            If (Not (Me.OutlookUpdateBookingsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' OutlookUpdateBookingsCompletedEventArgs holds the raw results until Result is
                ' read.
                RaiseEvent OutlookUpdateBookingsCompleted(Me, New OutlookUpdateBookingsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes the same sixteen arguments as OutlookUpdateBookings, but the reply is a
        ''' base64Binary element decoded to Byte(). What the bytes encode is not interpreted here.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.vendor.example/OutlookUpdateBookingsBin", RequestNamespace:="http://www.vendor.example/", ResponseNamespace:="http://www.vendor.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function OutlookUpdateBookingsBin(ByVal reservationId As Integer, ByVal eventName As String, ByVal requestedStart As Date, ByVal requestedEnd As Date, ByVal bookingsXml As String, ByVal webuserId As Integer, ByVal auditName As String, ByVal cancelledBookingsXml As String, ByVal attendance As Integer, ByVal timezoneName As String, ByVal eventTypeId As Integer, ByVal billingReference As String, ByVal poNumber As String, ByVal billingShown As Boolean, ByVal poShown As Boolean, ByVal groupId As Integer) As <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> Byte()
            ' A failure throws from Invoke, so the cast below runs only on a successful reply.
            Dim results() As Object = Me.Invoke("OutlookUpdateBookingsBin", New Object() {reservationId, eventName, requestedStart, requestedEnd, bookingsXml, webuserId, auditName, cancelledBookingsXml, attendance, timezoneName, eventTypeId, billingReference, poNumber, billingShown, poShown, groupId})
            ' Returns the decoded bytes from element 0 unchanged.
            Return CType(results(0),Byte())
        End Function
        
        ''' <summary>
        ''' Shorthand for the Bin update with no userState.
        ''' </summary>
        Public Overloads Sub OutlookUpdateBookingsBinAsync(ByVal reservationId As Integer, ByVal eventName As String, ByVal requestedStart As Date, ByVal requestedEnd As Date, ByVal bookingsXml As String, ByVal webuserId As Integer, ByVal auditName As String, ByVal cancelledBookingsXml As String, ByVal attendance As Integer, ByVal timezoneName As String, ByVal eventTypeId As Integer, ByVal billingReference As String, ByVal poNumber As String, ByVal billingShown As Boolean, ByVal poShown As Boolean, ByVal groupId As Integer)
            Me.OutlookUpdateBookingsBinAsync(reservationId, eventName, requestedStart, requestedEnd, bookingsXml, webuserId, auditName, cancelledBookingsXml, attendance, timezoneName, eventTypeId, billingReference, poNumber, billingShown, poShown, groupId, Nothing)
        End Sub
        
        ''' <summary>
        ''' Asynchronous Bin update; the bytes arrive through OutlookUpdateBookingsBinCompleted.
        ''' </summary>
        Public Overloads Sub OutlookUpdateBookingsBinAsync(ByVal reservationId As Integer, ByVal eventName As String, ByVal requestedStart As Date, ByVal requestedEnd As Date, ByVal bookingsXml As String, ByVal webuserId As Integer, ByVal auditName As String, ByVal cancelledBookingsXml As String, ByVal attendance As Integer, ByVal timezoneName As String, ByVal eventTypeId As Integer, ByVal billingReference As String, ByVal poNumber As String, ByVal billingShown As Boolean, ByVal poShown As Boolean, ByVal groupId As Integer, ByVal userState As Object)
            ' Lazy, one-time creation of this operation's callback delegate.
            If (Me.OutlookUpdateBookingsBinOperationCompleted Is Nothing) Then
                Me.OutlookUpdateBookingsBinOperationCompleted = AddressOf Me.OnOutlookUpdateBookingsBinOperationCompleted
            End If
            ' The operation name passed here must match the blocking method's name, or the
            ' operation metadata will not be found.
            Me.InvokeAsync("OutlookUpdateBookingsBin", New Object() {reservationId, eventName, requestedStart, requestedEnd, bookingsXml, webuserId, auditName, cancelledBookingsXml, attendance, timezoneName, eventTypeId, billingReference, poNumber, billingShown, poShown, groupId}, Me.OutlookUpdateBookingsBinOperationCompleted, userState)
        End Sub
        
        Private Sub OnOutlookUpdateBookingsBinOperationCompleted(ByVal arg As Object)
            ' Skips the event when nobody has subscribed.
            If (Not (Me.OutlookUpdateBookingsBinCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Error and Cancelled stay inside the args; Result throws them only when read.
                RaiseEvent OutlookUpdateBookingsBinCompleted(Me, New OutlookUpdateBookingsBinCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' String-reply variant of the sixteen-argument update, with the same request layout as
        ''' OutlookUpdateBookings.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.vendor.example/OutlookUpdateBookingsJson", RequestNamespace:="http://www.vendor.example/", ResponseNamespace:="http://www.vendor.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function OutlookUpdateBookingsJson(ByVal reservationId As Integer, ByVal eventName As String, ByVal requestedStart As Date, ByVal requestedEnd As Date, ByVal bookingsXml As String, ByVal webuserId As Integer, ByVal auditName As String, ByVal cancelledBookingsXml As String, ByVal attendance As Integer, ByVal timezoneName As String, ByVal eventTypeId As Integer, ByVal billingReference As String, ByVal poNumber As String, ByVal billingShown As Boolean, ByVal poShown As Boolean, ByVal groupId As Integer) As String
            ' Blocks until the service answers, and throws instead of returning when it faults.
            Dim results() As Object = Me.Invoke("OutlookUpdateBookingsJson", New Object() {reservationId, eventName, requestedStart, requestedEnd, bookingsXml, webuserId, auditName, cancelledBookingsXml, attendance, timezoneName, eventTypeId, billingReference, poNumber, billingShown, poShown, groupId})
            ' The reply text is returned unparsed.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Shorthand for the Json update with no userState.
        ''' </summary>
        Public Overloads Sub OutlookUpdateBookingsJsonAsync(ByVal reservationId As Integer, ByVal eventName As String, ByVal requestedStart As Date, ByVal requestedEnd As Date, ByVal bookingsXml As String, ByVal webuserId As Integer, ByVal auditName As String, ByVal cancelledBookingsXml As String, ByVal attendance As Integer, ByVal timezoneName As String, ByVal eventTypeId As Integer, ByVal billingReference As String, ByVal poNumber As String, ByVal billingShown As Boolean, ByVal poShown As Boolean, ByVal groupId As Integer)
            Me.OutlookUpdateBookingsJsonAsync(reservationId, eventName, requestedStart, requestedEnd, bookingsXml, webuserId, auditName, cancelledBookingsXml, attendance, timezoneName, eventTypeId, billingReference, poNumber, billingShown, poShown, groupId, Nothing)
        End Sub
        
        ''' <summary>
        ''' Asynchronous Json update; the reply text reaches OutlookUpdateBookingsJsonCompleted
        ''' along with userState.
        ''' </summary>
        Public Overloads Sub OutlookUpdateBookingsJsonAsync(ByVal reservationId As Integer, ByVal eventName As String, ByVal requestedStart As Date, ByVal requestedEnd As Date, ByVal bookingsXml As String, ByVal webuserId As Integer, ByVal auditName As String, ByVal cancelledBookingsXml As String, ByVal attendance As Integer, ByVal timezoneName As String, ByVal eventTypeId As Integer, ByVal billingReference As String, ByVal poNumber As String, ByVal billingShown As Boolean, ByVal poShown As Boolean, ByVal groupId As Integer, ByVal userState As Object)
            ' Built once and reused for every Json update call.
            If (Me.OutlookUpdateBookingsJsonOperationCompleted Is Nothing) Then
                Me.OutlookUpdateBookingsJsonOperationCompleted = AddressOf Me.OnOutlookUpdateBookingsJsonOperationCompleted
            End If
            ' Argument order matches OutlookUpdateBookingsJson exactly, one element per parameter.
            Me.InvokeAsync("OutlookUpdateBookingsJson", New Object() {reservationId, eventName, requestedStart, requestedEnd, bookingsXml, webuserId, auditName, cancelledBookingsXml, attendance, timezoneName, eventTypeId, billingReference, poNumber, billingShown, poShown, groupId}, Me.OutlookUpdateBookingsJsonOperationCompleted, userState)
        End Sub
        
        Private Sub OnOutlookUpdateBookingsJsonOperationCompleted(ByVal arg As Object)
            ' The event is raised only when at least one handler is attached.
            If (Not (Me.OutlookUpdateBookingsJsonCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The string result is exposed through the args' Result after its error check.
                RaiseEvent OutlookUpdateBookingsJsonCompleted(Me, New OutlookUpdateBookingsJsonCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Pass-through that shadows the base method with the same signature. The base aborts the
        ''' pending asynchronous call that was started with the same userState.
        ''' </summary>
        Public Shadows Sub CancelAsync(ByVal userState As Object)
            MyBase.CancelAsync(userState)
        End Sub
        
        ''' <summary>
        ''' Reports whether url names a localhost endpoint on port 1024 or above, with the host
        ''' compared ignoring case.
        ''' </summary>
        Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
            ' Nothing, or the String.Empty instance, returns False before the Uri constructor is
            ' reached.
            If ((url Is Nothing)  _
                        OrElse (url Is String.Empty)) Then
                Return false
            End If
            ' Any other string must be an absolute URI; a relative or malformed one makes this
            ' constructor throw UriFormatException, which is not caught here.
            Dim wsUri As System.Uri = New System.Uri(url)
            ' Both tests must hold. An http URL with host localhost and explicit port 8080 returns
            ' True. The same URL with no port takes the scheme default of 80 and returns False, as
            ' does any other host.
            If ((wsUri.Port >= 1024)  _
                        AndAlso (String.Compare(wsUri.Host, "localHost", System.StringComparison.OrdinalIgnoreCase) = 0)) Then
                Return true
            End If
            Return false
        End Function
        
    End Class
    
    ''' <summary>
    ''' Pairs one start time with a list of attendee strings, and is the element type of
    ''' SyncAttendees.Exceptions. XmlType places it in the service namespace so the serializer
    ''' matches the service's schema type, and Serializable also allows binary serialization.
    ''' DebuggerStepThrough makes the debugger step over its accessors.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.6.1087.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.vendor.example/")>  _
    Public Class AttendeesByDate
        
        ''' <summary>
        ''' Backing field for GmtStart; the serializer reads and writes the public property, not
        ''' this field.
        ''' </summary>
        Private gmtStartField As Date
        
        Private attendeesField() As String
        
        ''' <summary>
        ''' Serialized as an xs:dateTime element, so the Kind of the Date set here decides whether
        ''' Z, an offset or nothing is written.
        ''' </summary>
        Public Property GmtStart() As Date
            Get
                Return Me.gmtStartField
            End Get
            Set
                Me.gmtStartField = Value
            End Set
        End Property
        
        ''' <summary>
        ''' Written as an element wrapping one string child per entry. A Nothing array leaves the
        ''' element out, while an empty array writes it with no children.
        ''' </summary>
        Public Property Attendees() As String()
            Get
                Return Me.attendeesField
            End Get
            Set
                Me.attendeesField = Value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Holds a mailbox string and a response string as two sibling elements in the service
    ''' namespace.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.6.1087.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.vendor.example/")>  _
    Public Class InviteStatus
        
        Private mailboxField As String
        
        Private responseField As String
        
        ''' <summary>
        ''' Plain text, with no format check on either side of the property.
        ''' </summary>
        Public Property Mailbox() As String
            Get
                Return Me.mailboxField
            End Get
            Set
                Me.mailboxField = Value
            End Set
        End Property
        
        ''' <summary>
        ''' Response is free text, not an enumeration, so any value the service sends deserializes
        ''' without error.
        ''' </summary>
        Public Property Response() As String
            Get
                Return Me.responseField
            End Get
            Set
                Me.responseField = Value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Describes a calendar entry by subject, body, location, sensitivity and an AttendeeModel
    ''' array; every member is text or nested objects.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.6.1087.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.vendor.example/")>  _
    Public Class CalendarItem
        
        Private subjectField As String
        
        Private bodyField As String
        
        Private locationField As String
        
        Private sensitivityField As String
        
        Private attendeesField() As AttendeeModel
        
        Public Property Subject() As String
            Get
                Return Me.subjectField
            End Get
            Set
                Me.subjectField = Value
            End Set
        End Property
        
        Public Property Body() As String
            Get
                Return Me.bodyField
            End Get
            Set
                ' Body is carried as one string, and any markup inside it is escaped as text in
                ' the XML.
                Me.bodyField = Value
            End Set
        End Property
        
        Public Property Location() As String
            Get
                Return Me.locationField
            End Get
            Set
                Me.locationField = Value
            End Set
        End Property
        
        ''' <summary>
        ''' Sensitivity is a string, so unknown values pass through rather than failing
        ''' deserialization.
        ''' </summary>
        Public Property Sensitivity() As String
            Get
                Return Me.sensitivityField
            End Get
            Set
                Me.sensitivityField = Value
            End Set
        End Property
        
        ''' <summary>
        ''' Each entry is written as a nested AttendeeModel element inside the Attendees element;
        ''' Nothing omits the element.
        ''' </summary>
        Public Property Attendees() As AttendeeModel()
            Get
                Return Me.attendeesField
            End Get
            Set
                Me.attendeesField = Value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Flat record of thirteen string fields for one attendee. Each member is a String, so any of
    ''' them is simply omitted from the XML when Nothing.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.6.1087.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.vendor.example/")>  _
    Public Class AttendeeModel
        
        Private nameField As String
        
        Private emailField As String
        
        Private assistantNameField As String
        
        Private companyNameField As String
        
        Private departmentField As String
        
        Private displayNameField As String
        
        Private givenNameField As String
        
        Private jobTitleField As String
        
        Private managerField As String
        
        Private nicknameField As String
        
        Private officeLocationField As String
        
        Private surNameField As String
        
        Private isDistributionListField As String
        
        Public Property Name() As String
            Get
                Return Me.nameField
            End Get
            Set
                Me.nameField = Value
            End Set
        End Property
        
        ''' <summary>
        ''' The address is stored exactly as given, with no validation.
        ''' </summary>
        Public Property Email() As String
            Get
                Return Me.emailField
            End Get
            Set
                Me.emailField = Value
            End Set
        End Property
        
        Public Property AssistantName() As String
            Get
                Return Me.assistantNameField
            End Get
            Set
                Me.assistantNameField = Value
            End Set
        End Property
        
        Public Property CompanyName() As String
            Get
                Return Me.companyNameField
            End Get
            Set
                Me.companyNameField = Value
            End Set
        End Property
        
        Public Property Department() As String
            Get
                Return Me.departmentField
            End Get
            Set
                Me.departmentField = Value
            End Set
        End Property
        
        Public Property DisplayName() As String
            Get
                Return Me.displayNameField
            End Get
            Set
                Me.displayNameField = Value
            End Set
        End Property
        
        Public Property GivenName() As String
            Get
                Return Me.givenNameField
            End Get
            Set
                Me.givenNameField = Value
            End Set
        End Property
        
        Public Property JobTitle() As String
            Get
                Return Me.jobTitleField
            End Get
            Set
                Me.jobTitleField = Value
            End Set
        End Property
        
        Public Property Manager() As String
            Get
                Return Me.managerField
            End Get
            Set
                Me.managerField = Value
            End Set
        End Property
        
        Public Property Nickname() As String
            Get
                Return Me.nicknameField
            End Get
            Set
                Me.nicknameField = Value
            End Set
        End Property
        
        Public Property OfficeLocation() As String
            Get
                Return Me.officeLocationField
            End Get
            Set
                Me.officeLocationField = Value
            End Set
        End Property
        
        Public Property SurName() As String
            Get
                Return Me.surNameField
            End Get
            Set
                Me.surNameField = Value
            End Set
        End Property
        
        ''' <summary>
        ''' Kept as text rather than Boolean, so a value such as "true" or "1" stays a string and
        ''' callers must compare it themselves.
        ''' </summary>
        Public Property IsDistributionList() As String
            Get
                Return Me.isDistributionListField
            End Get
            Set
                Me.isDistributionListField = Value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Combines a master attendee list with per-date exception lists: MasterAttendees holds plain
    ''' strings, and Exceptions holds AttendeesByDate entries that each carry their own GmtStart.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.6.1087.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.vendor.example/")>  _
    Public Class SyncAttendees
        
        Private masterAttendeesField() As String
        
        Private exceptionsField() As AttendeesByDate
        
        ''' <summary>
        ''' Serialized as a wrapper element of string children, in array order.
        ''' </summary>
        Public Property MasterAttendees() As String()
            Get
                Return Me.masterAttendeesField
            End Get
            Set
                Me.masterAttendeesField = Value
            End Set
        End Property
        
        ''' <summary>
        ''' Each exception is a nested AttendeesByDate element; order is kept as in the array, and
        ''' nothing here sorts or deduplicates by date.
        ''' </summary>
        Public Property Exceptions() As AttendeesByDate()
            Get
                Return Me.exceptionsField
            End Get
            Set
                Me.exceptionsField = Value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Event args for a String-returning asynchronous call. The constructor keeps the raw results
    ''' array and hands error, cancellation and userState to AsyncCompletedEventArgs.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1087.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class OutlookGetRoomsToAddToFavoriteJsonCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Reply values from InvokeCompletedEventArgs.Results, stored by reference; element 0 is
        ''' the return value.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Friend, so only code in the same assembly can create these args.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As String
            Get
                ' RaiseExceptionIfNecessary throws TargetInvocationException wrapping Error when
                ' the call failed, or InvalidOperationException when it was cancelled. Reading
                ' Result is therefore where an asynchronous fault finally surfaces.
                Me.RaiseExceptionIfNecessary
                ' Reached only for a successful, uncancelled call.
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Event args whose Result is a Decimal unboxed from element 0.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1087.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class OutlookGetPriceOfResourcesCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As Decimal
            Get
                Me.RaiseExceptionIfNecessary
                ' A Nothing element converts to 0 rather than throwing, so a missing value looks
                ' the same as a real 0.
                Return CType(Me.results(0),Decimal)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Event args whose Result is a Boolean taken from element 0.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1087.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class OutlookUpdateBookingRoomCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As Boolean
            Get
                Me.RaiseExceptionIfNecessary
                ' A Nothing element converts to False, the same as an explicit False reply.
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Event args for a DataSet reply; the same pattern of error check then cast.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1087.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class OutlookRecurringModificaitonFromCalendarViewCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As System.Data.DataSet
            Get
                ' Checks for errors on every read, so a failed call throws each time Result is
                ' touched.
                Me.RaiseExceptionIfNecessary
                ' Repeated reads return the same DataSet instance, so changes a handler makes to
                ' it are seen by later readers.
                Return CType(Me.results(0),System.Data.DataSet)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Bin counterpart of the previous args, carrying the decoded bytes as Result.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1087.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class OutlookRecurringModificaitonFromCalendarViewBinCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As Byte()
            Get
                Me.RaiseExceptionIfNecessary
                ' Returns the stored array itself, so a handler that changes it changes what later
                ' reads see.
                Return CType(Me.results(0),Byte())
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Json counterpart, whose Result is the reply string.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1087.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class OutlookRecurringModificaitonFromCalendarViewJsonCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As String
            Get
                Me.RaiseExceptionIfNecessary
                ' Text is returned unparsed once the error check passes.
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Byte() event args; Error, Cancelled and UserState come from the base class.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1087.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class OutlookGetUpdateConflictsBinCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As Byte()
            Get
                ' Throws before the cast when the call failed or was cancelled, so the cast never
                ' sees a missing result from a failed call.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),Byte())
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' DataSet event args built from InvokeCompletedEventArgs values.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1087.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class OutlookGetBookDataCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As System.Data.DataSet
            Get
                ' Cancellation takes priority over returning data: a cancelled call throws here
                ' even if results were stored.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),System.Data.DataSet)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Byte() event args, holding base64-decoded bytes in element 0.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1087.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class OutlookGetBookDataBinCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As Byte()
            Get
                ' Same error gate as the other args before the bytes are handed out.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),Byte())
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' String event args, with userState available for matching the reply to its request.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1087.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class OutlookGetBookDataJsonCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As String
            Get
                ' Error check first, then a plain cast of element 0.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' DataSet event args; handlers should check Error or Cancelled before reading Result to avoid
    ''' the exception.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1087.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class OutlookGetFiltersForFacilitiesCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As System.Data.DataSet
            Get
                Me.RaiseExceptionIfNecessary
                ' Returns the DataSet rebuilt by the serializer from the reply.
                Return CType(Me.results(0),System.Data.DataSet)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' String event args, the text form of the previous result.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1087.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class OutlookGetFiltersForFacilitiesJsonCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As String
            Get
                ' Throws a stored fault or a cancellation before any cast happens.
                Me.RaiseExceptionIfNecessary
                ' Returns element 0 as String; a Nothing element comes back as Nothing.
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
End Namespace
