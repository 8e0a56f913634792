' Client-side SOAP calls for calendar items, attendee lookup, distribution-list expansion, and
' reading and saving the answer sets keyed by a reservation or service-order id. Each remote
' operation comes as a blocking method built on Invoke, plus an Async pair built on InvokeAsync.
' The Async pair stores a completion callback in a per-operation field on the first call and
' reuses it afterwards. That callback turns the framework's InvokeCompletedEventArgs into the
' operation's own Completed event. No call depends on another having run first; all shared state
' is the proxy instance, its callback fields and its event subscribers.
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
        
        ''' <summary>
        ''' The document/literal, wrapped style means the request body is one element named after
        ''' the operation, holding one child element per parameter in declaration order. The first
        ''' argument becomes the SOAPAction header, so it must match the server's binding exactly or
        ''' the call is rejected.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.vendor.example/LookupAttendeeModel", RequestNamespace:="http://www.vendor.example/", ResponseNamespace:="http://www.vendor.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function LookupAttendeeModel(ByVal userName As String, ByVal password As String, ByVal emailOfUserMakingRequest As String, ByVal customCalendarOverride As String, ByVal searchText As String) As AttendeeModel()
            ' Invoke finds this method's SOAP metadata by the name string, so the string must
            ' equal the method name. It serializes the array against the parameters by position,
            ' so the order here must follow the signature. A SOAP fault comes back as a
            ' SoapException thrown from this line. The credentials travel as ordinary body
            ' elements of the request.
            Dim results() As Object = Me.Invoke("LookupAttendeeModel", New Object() {userName, password, emailOfUserMakingRequest, customCalendarOverride, searchText})
            ' Element 0 of the results holds the deserialized return value. If the server sends no
            ' array, the cast passes Nothing through, so callers should check for Nothing as well
            ' as for an empty array.
            Return CType(results(0),AttendeeModel())
        End Function
        
        ''' <summary>
        ''' Passing Nothing as the user state lets several calls of this operation run at once. Such
        ''' a call cannot be singled out later by CancelAsync.
        ''' </summary>
        Public Overloads Sub LookupAttendeeModelAsync(ByVal userName As String, ByVal password As String, ByVal emailOfUserMakingRequest As String, ByVal customCalendarOverride As String, ByVal searchText As String)
            Me.LookupAttendeeModelAsync(userName, password, emailOfUserMakingRequest, customCalendarOverride, searchText, Nothing)
        End Sub
        
        ''' <summary>
        ''' userState comes back unchanged in the Completed event args. It is also the key
        ''' CancelAsync uses, so a non-Nothing value must not be shared with another call that is
        ''' still running on this proxy.
        ''' </summary>
        Public Overloads Sub LookupAttendeeModelAsync(ByVal userName As String, ByVal password As String, ByVal emailOfUserMakingRequest As String, ByVal customCalendarOverride As String, ByVal searchText As String, ByVal userState As Object)
            ' The delegate is created on first use and then kept, so each later async call of this
            ' operation posts its completion through the same handler.
            If (Me.LookupAttendeeModelOperationCompleted Is Nothing) Then
                Me.LookupAttendeeModelOperationCompleted = AddressOf Me.OnLookupAttendeeModelOperationCompleted
            End If
            ' This returns at once. When the call finishes, succeeds, fails or is cancelled, the
            ' framework calls the stored callback with an InvokeCompletedEventArgs, in the
            ' synchronization context that was current when the call started.
            Me.InvokeAsync("LookupAttendeeModel", New Object() {userName, password, emailOfUserMakingRequest, customCalendarOverride, searchText}, Me.LookupAttendeeModelOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' This is the callback given to InvokeAsync. It only converts and re-raises, so any error
        ''' the call hit stays inside the args rather than being thrown here.
        ''' </summary>
        Private Sub OnLookupAttendeeModelOperationCompleted(ByVal arg As Object)
            ' The hidden backing field of the event is Nothing when no handler is attached. In
            ' that case the finished result is discarded and no args object is built.
            If (Not (Me.LookupAttendeeModelCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The whole Results array is handed to the operation-specific args type, together
                ' with Error, Cancelled and UserState. A handler should look at Error and
                ' Cancelled before it uses the result.
                RaiseEvent LookupAttendeeModelCompleted(Me, New LookupAttendeeModelCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Distribution-list expansion returns a DataTable rather than a typed array, so the column
        ''' set is decided by the server's reply and not by this proxy.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.vendor.example/ExplodeDistributionList", RequestNamespace:="http://www.vendor.example/", ResponseNamespace:="http://www.vendor.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ExplodeDistributionList(ByVal userName As String, ByVal password As String, ByVal emailOfUserMakingRequest As String, ByVal customCalendarOverride As String, ByVal emailOfDLtoExplode As String, ByVal displayNameOfDLtoExplode As String) As System.Data.DataTable
            ' Both the list's address and its display name are sent in every call, in that order
            ' after the four shared request fields. Swapping the two arguments would pass each
            ' value under the other's element name.
            Dim results() As Object = Me.Invoke("ExplodeDistributionList", New Object() {userName, password, emailOfUserMakingRequest, customCalendarOverride, emailOfDLtoExplode, displayNameOfDLtoExplode})
            ' A reply with no table element casts to Nothing, so callers must handle that before
            ' they read Rows.
            Return CType(results(0),System.Data.DataTable)
        End Function
        
        Public Overloads Sub ExplodeDistributionListAsync(ByVal userName As String, ByVal password As String, ByVal emailOfUserMakingRequest As String, ByVal customCalendarOverride As String, ByVal emailOfDLtoExplode As String, ByVal displayNameOfDLtoExplode As String)
            ' Forwards with a Nothing user state, which allows overlapping expansions but not
            ' cancelling one of them by key.
            Me.ExplodeDistributionListAsync(userName, password, emailOfUserMakingRequest, customCalendarOverride, emailOfDLtoExplode, displayNameOfDLtoExplode, Nothing)
        End Sub
        
        Public Overloads Sub ExplodeDistributionListAsync(ByVal userName As String, ByVal password As String, ByVal emailOfUserMakingRequest As String, ByVal customCalendarOverride As String, ByVal emailOfDLtoExplode As String, ByVal displayNameOfDLtoExplode As String, ByVal userState As Object)
            ' Each operation keeps its own callback field, so finishing an expansion never raises
            ' another operation's event.
            If (Me.ExplodeDistributionListOperationCompleted Is Nothing) Then
                Me.ExplodeDistributionListOperationCompleted = AddressOf Me.OnExplodeDistributionListOperationCompleted
            End If
            ' The same six values in the same order as the blocking call. Only the transport and
            ' the way the result is delivered differ.
            Me.InvokeAsync("ExplodeDistributionList", New Object() {userName, password, emailOfUserMakingRequest, customCalendarOverride, emailOfDLtoExplode, displayNameOfDLtoExplode}, Me.ExplodeDistributionListOperationCompleted, userState)
        End Sub
        
        Private Sub OnExplodeDistributionListOperationCompleted(ByVal arg As Object)
            ' Without subscribers the DataTable result is dropped silently.
            If (Not (Me.ExplodeDistributionListCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results, Error, Cancelled and UserState reach the subscriber unchanged.
                RaiseEvent ExplodeDistributionListCompleted(Me, New ExplodeDistributionListCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The calendar item is looked up by an item id and a change key plus a start time.
        ''' gmtStart is a Date, serialized as xsd:dateTime, so its Kind (Utc, Local or Unspecified)
        ''' decides whether a zone offset is written into the request.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.vendor.example/GetCalendarItem", RequestNamespace:="http://www.vendor.example/", ResponseNamespace:="http://www.vendor.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetCalendarItem(ByVal userName As String, ByVal password As String, ByVal emailOfUserMakingRequest As String, ByVal customCalendarOverride As String, ByVal itemId As String, ByVal changeKey As String, ByVal gmtStart As Date) As System.Data.DataSet
            ' Seven arguments in signature order. gmtStart is boxed into the array with its Kind
            ' intact.
            Dim results() As Object = Me.Invoke("GetCalendarItem", New Object() {userName, password, emailOfUserMakingRequest, customCalendarOverride, itemId, changeKey, gmtStart})
            ' The item comes back as a DataSet, whose tables and columns are described by the
            ' reply itself.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Overloads Sub GetCalendarItemAsync(ByVal userName As String, ByVal password As String, ByVal emailOfUserMakingRequest As String, ByVal customCalendarOverride As String, ByVal itemId As String, ByVal changeKey As String, ByVal gmtStart As Date)
            ' Forwards with Nothing as the user state.
            Me.GetCalendarItemAsync(userName, password, emailOfUserMakingRequest, customCalendarOverride, itemId, changeKey, gmtStart, Nothing)
        End Sub
        
        Public Overloads Sub GetCalendarItemAsync(ByVal userName As String, ByVal password As String, ByVal emailOfUserMakingRequest As String, ByVal customCalendarOverride As String, ByVal itemId As String, ByVal changeKey As String, ByVal gmtStart As Date, ByVal userState As Object)
            ' The callback is bound once per proxy instance and reused by later calls.
            If (Me.GetCalendarItemOperationCompleted Is Nothing) Then
                Me.GetCalendarItemOperationCompleted = AddressOf Me.OnGetCalendarItemOperationCompleted
            End If
            ' The argument list matches the blocking call element for element, so a change to one
            ' parameter list must be made in both.
            Me.InvokeAsync("GetCalendarItem", New Object() {userName, password, emailOfUserMakingRequest, customCalendarOverride, itemId, changeKey, gmtStart}, Me.GetCalendarItemOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetCalendarItemOperationCompleted(ByVal arg As Object)
            ' Handlers attached after the call started still receive its result, because the check
            ' runs only when the call finishes.
            If (Not (Me.GetCalendarItemCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetCalendarItemCompleted(Me, New GetCalendarItemCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The answer calls for reservations and service orders take only an integer id and send no
        ''' user name or password, unlike the calendar calls. Each comes in three forms with
        ''' different return shapes: DataSet, string and byte array.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.vendor.example/GetReservationUdfAnswers", RequestNamespace:="http://www.vendor.example/", ResponseNamespace:="http://www.vendor.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetReservationUdfAnswers(ByVal reservationId As Integer) As System.Data.DataSet
            ' The id is the single wrapped child element. A zero or negative id is sent as given,
            ' since nothing here checks its range.
            Dim results() As Object = Me.Invoke("GetReservationUdfAnswers", New Object() {reservationId})
            ' A DataSet reply, or Nothing if the response holds no result element.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Overloads Sub GetReservationUdfAnswersAsync(ByVal reservationId As Integer)
            ' Forwards with a Nothing user state.
            Me.GetReservationUdfAnswersAsync(reservationId, Nothing)
        End Sub
        
        Public Overloads Sub GetReservationUdfAnswersAsync(ByVal reservationId As Integer, ByVal userState As Object)
            ' Bound once, then reused for each answers request on this proxy.
            If (Me.GetReservationUdfAnswersOperationCompleted Is Nothing) Then
                Me.GetReservationUdfAnswersOperationCompleted = AddressOf Me.OnGetReservationUdfAnswersOperationCompleted
            End If
            ' One-element argument array, the same as the blocking form.
            Me.InvokeAsync("GetReservationUdfAnswers", New Object() {reservationId}, Me.GetReservationUdfAnswersOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetReservationUdfAnswersOperationCompleted(ByVal arg As Object)
            ' No subscriber means the DataSet is discarded.
            If (Not (Me.GetReservationUdfAnswersCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetReservationUdfAnswersCompleted(Me, New GetReservationUdfAnswersCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same request as the DataSet form, but the answers come back as one string, which this
        ''' proxy passes through unparsed.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.vendor.example/GetReservationUdfAnswersJson", RequestNamespace:="http://www.vendor.example/", ResponseNamespace:="http://www.vendor.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetReservationUdfAnswersJson(ByVal reservationId As Integer) As String
            ' Only the operation name differs from the DataSet call. The server decides the text
            ' format, and this code does not look at it.
            Dim results() As Object = Me.Invoke("GetReservationUdfAnswersJson", New Object() {reservationId})
            ' The string is returned exactly as deserialized. A missing element gives Nothing, not
            ' an empty string.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub GetReservationUdfAnswersJsonAsync(ByVal reservationId As Integer)
            Me.GetReservationUdfAnswersJsonAsync(reservationId, Nothing)
        End Sub
        
        Public Overloads Sub GetReservationUdfAnswersJsonAsync(ByVal reservationId As Integer, ByVal userState As Object)
            ' Callback field for the string form. Separate from the DataSet form, so the two
            ' events never cross.
            If (Me.GetReservationUdfAnswersJsonOperationCompleted Is Nothing) Then
                Me.GetReservationUdfAnswersJsonOperationCompleted = AddressOf Me.OnGetReservationUdfAnswersJsonOperationCompleted
            End If
            Me.InvokeAsync("GetReservationUdfAnswersJson", New Object() {reservationId}, Me.GetReservationUdfAnswersJsonOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetReservationUdfAnswersJsonOperationCompleted(ByVal arg As Object)
            ' The string result reaches the handler only through the args object built below.
            If (Not (Me.GetReservationUdfAnswersJsonCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetReservationUdfAnswersJsonCompleted(Me, New GetReservationUdfAnswersJsonCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The base64Binary marker on the return type means the bytes travel as base64 text in the
        ''' XML reply and are decoded back into an array before the method returns.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.vendor.example/GetReservationUdfAnswersBin", RequestNamespace:="http://www.vendor.example/", ResponseNamespace:="http://www.vendor.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetReservationUdfAnswersBin(ByVal reservationId As Integer) As <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> Byte()
            ' Same single id argument as the other two answer forms.
            Dim results() As Object = Me.Invoke("GetReservationUdfAnswersBin", New Object() {reservationId})
            ' The decoded byte array, or Nothing if no data element came back. This proxy does not
            ' interpret its contents.
            Return CType(results(0),Byte())
        End Function
        
        Public Overloads Sub GetReservationUdfAnswersBinAsync(ByVal reservationId As Integer)
            Me.GetReservationUdfAnswersBinAsync(reservationId, Nothing)
        End Sub
        
        Public Overloads Sub GetReservationUdfAnswersBinAsync(ByVal reservationId As Integer, ByVal userState As Object)
            ' Each of the three answer forms owns its own callback and event.
            If (Me.GetReservationUdfAnswersBinOperationCompleted Is Nothing) Then
                Me.GetReservationUdfAnswersBinOperationCompleted = AddressOf Me.OnGetReservationUdfAnswersBinOperationCompleted
            End If
            ' The asynchronous path decodes base64 the same way, because the return type's
            ' serialization attribute is read from the blocking method's metadata.
            Me.InvokeAsync("GetReservationUdfAnswersBin", New Object() {reservationId}, Me.GetReservationUdfAnswersBinOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetReservationUdfAnswersBinOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetReservationUdfAnswersBinCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetReservationUdfAnswersBinCompleted(Me, New GetReservationUdfAnswersBinCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Service-order answers mirror the reservation answers: the same three return shapes,
        ''' keyed by a service-order id instead.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.vendor.example/GetServiceOrderUdfAnswers", RequestNamespace:="http://www.vendor.example/", ResponseNamespace:="http://www.vendor.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetServiceOrderUdfAnswers(ByVal serviceOrderId As Integer) As System.Data.DataSet
            ' The only argument is the service-order id, sent under its own element name, so it
            ' cannot be swapped with a reservation id on the wire.
            Dim results() As Object = Me.Invoke("GetServiceOrderUdfAnswers", New Object() {serviceOrderId})
            ' A DataSet reply, or Nothing.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Overloads Sub GetServiceOrderUdfAnswersAsync(ByVal serviceOrderId As Integer)
            Me.GetServiceOrderUdfAnswersAsync(serviceOrderId, Nothing)
        End Sub
        
        Public Overloads Sub GetServiceOrderUdfAnswersAsync(ByVal serviceOrderId As Integer, ByVal userState As Object)
            ' Bound once per proxy and reused.
            If (Me.GetServiceOrderUdfAnswersOperationCompleted Is Nothing) Then
                Me.GetServiceOrderUdfAnswersOperationCompleted = AddressOf Me.OnGetServiceOrderUdfAnswersOperationCompleted
            End If
            ' Same single-element argument array as the blocking call.
            Me.InvokeAsync("GetServiceOrderUdfAnswers", New Object() {serviceOrderId}, Me.GetServiceOrderUdfAnswersOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetServiceOrderUdfAnswersOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetServiceOrderUdfAnswersCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetServiceOrderUdfAnswersCompleted(Me, New GetServiceOrderUdfAnswersCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' String form of the service-order answers, returned unparsed, as with the reservation
        ''' variant.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.vendor.example/GetServiceOrderUdfAnswersJson", RequestNamespace:="http://www.vendor.example/", ResponseNamespace:="http://www.vendor.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetServiceOrderUdfAnswersJson(ByVal serviceOrderId As Integer) As String
            ' Only the operation name separates this from the DataSet request.
            Dim results() As Object = Me.Invoke("GetServiceOrderUdfAnswersJson", New Object() {serviceOrderId})
            ' Nothing if the reply carries no string.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub GetServiceOrderUdfAnswersJsonAsync(ByVal serviceOrderId As Integer)
            Me.GetServiceOrderUdfAnswersJsonAsync(serviceOrderId, Nothing)
        End Sub
        
        Public Overloads Sub GetServiceOrderUdfAnswersJsonAsync(ByVal serviceOrderId As Integer, ByVal userState As Object)
            If (Me.GetServiceOrderUdfAnswersJsonOperationCompleted Is Nothing) Then
                ' Reused on every later call of this operation.
                Me.GetServiceOrderUdfAnswersJsonOperationCompleted = AddressOf Me.OnGetServiceOrderUdfAnswersJsonOperationCompleted
            End If
            Me.InvokeAsync("GetServiceOrderUdfAnswersJson", New Object() {serviceOrderId}, Me.GetServiceOrderUdfAnswersJsonOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetServiceOrderUdfAnswersJsonOperationCompleted(ByVal arg As Object)
            ' Result dropped when no handler is attached.
            If (Not (Me.GetServiceOrderUdfAnswersJsonCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetServiceOrderUdfAnswersJsonCompleted(Me, New GetServiceOrderUdfAnswersJsonCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Bytes arrive as base64 text and are decoded into the returned array.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.vendor.example/GetServiceOrderUdfAnswersBin", RequestNamespace:="http://www.vendor.example/", ResponseNamespace:="http://www.vendor.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetServiceOrderUdfAnswersBin(ByVal serviceOrderId As Integer) As <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> Byte()
            ' Single id argument, the same as the other service-order forms.
            Dim results() As Object = Me.Invoke("GetServiceOrderUdfAnswersBin", New Object() {serviceOrderId})
            ' Cast of the decoded bytes. Nothing passes through as Nothing.
            Return CType(results(0),Byte())
        End Function
        
        Public Overloads Sub GetServiceOrderUdfAnswersBinAsync(ByVal serviceOrderId As Integer)
            Me.GetServiceOrderUdfAnswersBinAsync(serviceOrderId, Nothing)
        End Sub
        
        Public Overloads Sub GetServiceOrderUdfAnswersBinAsync(ByVal serviceOrderId As Integer, ByVal userState As Object)
            ' Separate callback, so a finished byte download raises only its own event.
            If (Me.GetServiceOrderUdfAnswersBinOperationCompleted Is Nothing) Then
                Me.GetServiceOrderUdfAnswersBinOperationCompleted = AddressOf Me.OnGetServiceOrderUdfAnswersBinOperationCompleted
            End If
            Me.InvokeAsync("GetServiceOrderUdfAnswersBin", New Object() {serviceOrderId}, Me.GetServiceOrderUdfAnswersBinOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetServiceOrderUdfAnswersBinOperationCompleted(ByVal arg As Object)
            ' No subscriber means the byte array is not delivered anywhere.
            If (Not (Me.GetServiceOrderUdfAnswersBinCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetServiceOrderUdfAnswersBinCompleted(Me, New GetServiceOrderUdfAnswersBinCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Answers are saved as a string of XML plus a name. The string is sent as element text, so
        ''' any markup in it is escaped on the wire and arrives at the server as one text value, not
        ''' as nested elements.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.vendor.example/SaveReservationUdfAnswers", RequestNamespace:="http://www.vendor.example/", ResponseNamespace:="http://www.vendor.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SaveReservationUdfAnswers(ByVal reservationId As Integer, ByVal udfXml As String, ByVal auditName As String) As Integer
            ' Argument order is id, answer XML, then name. The server reads them by element name,
            ' so renaming a parameter changes the request it receives.
            Dim results() As Object = Me.Invoke("SaveReservationUdfAnswers", New Object() {reservationId, udfXml, auditName})
            ' The integer return is cast straight from the boxed result. The code does not define
            ' what the number means, so callers should read it only as the server defines it.
            Return CType(results(0),Integer)
        End Function
        
        Public Overloads Sub SaveReservationUdfAnswersAsync(ByVal reservationId As Integer, ByVal udfXml As String, ByVal auditName As String)
            ' Forwards with a Nothing user state.
            Me.SaveReservationUdfAnswersAsync(reservationId, udfXml, auditName, Nothing)
        End Sub
        
        Public Overloads Sub SaveReservationUdfAnswersAsync(ByVal reservationId As Integer, ByVal udfXml As String, ByVal auditName As String, ByVal userState As Object)
            ' Bound once per proxy.
            If (Me.SaveReservationUdfAnswersOperationCompleted Is Nothing) Then
                Me.SaveReservationUdfAnswersOperationCompleted = AddressOf Me.OnSaveReservationUdfAnswersOperationCompleted
            End If
            ' The same three values as the blocking save. A failure shows up only in the event's
            ' Error, not as an exception at this line.
            Me.InvokeAsync("SaveReservationUdfAnswers", New Object() {reservationId, udfXml, auditName}, Me.SaveReservationUdfAnswersOperationCompleted, userState)
        End Sub
        
        Private Sub OnSaveReservationUdfAnswersOperationCompleted(ByVal arg As Object)
            ' Without a handler, a failed save goes unnoticed on the async path.
            If (Not (Me.SaveReservationUdfAnswersCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent SaveReservationUdfAnswersCompleted(Me, New SaveReservationUdfAnswersCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Service-order counterpart of the reservation save, with the same three-argument shape
        ''' and integer result.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.vendor.example/SaveServiceOrderUdfAnswers", RequestNamespace:="http://www.vendor.example/", ResponseNamespace:="http://www.vendor.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SaveServiceOrderUdfAnswers(ByVal serviceOrderId As Integer, ByVal udfXml As String, ByVal auditName As String) As Integer
            ' The id comes first, then the XML string, then the name.
            Dim results() As Object = Me.Invoke("SaveServiceOrderUdfAnswers", New Object() {serviceOrderId, udfXml, auditName})
            ' Integer result cast from element 0.
            Return CType(results(0),Integer)
        End Function
        
        Public Overloads Sub SaveServiceOrderUdfAnswersAsync(ByVal serviceOrderId As Integer, ByVal udfXml As String, ByVal auditName As String)
            Me.SaveServiceOrderUdfAnswersAsync(serviceOrderId, udfXml, auditName, Nothing)
        End Sub
        
        Public Overloads Sub SaveServiceOrderUdfAnswersAsync(ByVal serviceOrderId As Integer, ByVal udfXml As String, ByVal auditName As String, ByVal userState As Object)
            ' Bound once and reused for each later save of service-order answers.
            If (Me.SaveServiceOrderUdfAnswersOperationCompleted Is Nothing) Then
                Me.SaveServiceOrderUdfAnswersOperationCompleted = AddressOf Me.OnSaveServiceOrderUdfAnswersOperationCompleted
            End If
            ' Same arguments as the blocking form.
            Me.InvokeAsync("SaveServiceOrderUdfAnswers", New Object() {serviceOrderId, udfXml, auditName}, Me.SaveServiceOrderUdfAnswersOperationCompleted, userState)
        End Sub
        
        Private Sub OnSaveServiceOrderUdfAnswersOperationCompleted(ByVal arg As Object)
            ' Result and any error are lost if nothing is subscribed.
            If (Not (Me.SaveServiceOrderUdfAnswersCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent SaveServiceOrderUdfAnswersCompleted(Me, New SaveServiceOrderUdfAnswersCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes the same seven inputs as GetCalendarItem but returns a typed CalendarItem, so the
        ''' reply is bound to that class's serialized members rather than to a self-describing
        ''' DataSet.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.vendor.example/GetCalendarItemModel", RequestNamespace:="http://www.vendor.example/", ResponseNamespace:="http://www.vendor.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetCalendarItemModel(ByVal userName As String, ByVal password As String, ByVal emailOfUserMakingRequest As String, ByVal customCalendarOverride As String, ByVal itemId As String, ByVal changeKey As String, ByVal gmtStart As Date) As CalendarItem
            ' The argument order and values are identical to GetCalendarItem, and only the
            ' operation name differs.
            Dim results() As Object = Me.Invoke("GetCalendarItemModel", New Object() {userName, password, emailOfUserMakingRequest, customCalendarOverride, itemId, changeKey, gmtStart})
            ' A reply without the item element casts to Nothing.
            Return CType(results(0),CalendarItem)
        End Function
        
        Public Overloads Sub GetCalendarItemModelAsync(ByVal userName As String, ByVal password As String, ByVal emailOfUserMakingRequest As String, ByVal customCalendarOverride As String, ByVal itemId As String, ByVal changeKey As String, ByVal gmtStart As Date)
            ' Forwards with Nothing as the user state.
            Me.GetCalendarItemModelAsync(userName, password, emailOfUserMakingRequest, customCalendarOverride, itemId, changeKey, gmtStart, Nothing)
        End Sub
        
        Public Overloads Sub GetCalendarItemModelAsync(ByVal userName As String, ByVal password As String, ByVal emailOfUserMakingRequest As String, ByVal customCalendarOverride As String, ByVal itemId As String, ByVal changeKey As String, ByVal gmtStart As Date, ByVal userState As Object)
            ' Bound on first use.
            If (Me.GetCalendarItemModelOperationCompleted Is Nothing) Then
                Me.GetCalendarItemModelOperationCompleted = AddressOf Me.OnGetCalendarItemModelOperationCompleted
            End If
            ' The same seven values in the same order as the blocking form.
            Me.InvokeAsync("GetCalendarItemModel", New Object() {userName, password, emailOfUserMakingRequest, customCalendarOverride, itemId, changeKey, gmtStart}, Me.GetCalendarItemModelOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetCalendarItemModelOperationCompleted(ByVal arg As Object)
            ' Without subscribers the CalendarItem is discarded.
            If (Not (Me.GetCalendarItemModelCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetCalendarItemModelCompleted(Me, New GetCalendarItemModelCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Cancellation returns nothing. The sendUpdates flag is passed through between the change
        ''' key and gmtStart, and success can be seen only as the absence of a SoapException.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.vendor.example/CancelCalendarItem", RequestNamespace:="http://www.vendor.example/", ResponseNamespace:="http://www.vendor.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Sub CancelCalendarItem(ByVal userName As String, ByVal password As String, ByVal emailOfUserMakingRequest As String, ByVal customCalendarOverride As String, ByVal itemId As String, ByVal changeKey As String, ByVal sendUpdates As Boolean, ByVal gmtStart As Date)
            ' The results array is ignored because the operation has no return value. A fault
            ' still throws here.
            Me.Invoke("CancelCalendarItem", New Object() {userName, password, emailOfUserMakingRequest, customCalendarOverride, itemId, changeKey, sendUpdates, gmtStart})
        End Sub
        
        Public Overloads Sub CancelCalendarItemAsync(ByVal userName As String, ByVal password As String, ByVal emailOfUserMakingRequest As String, ByVal customCalendarOverride As String, ByVal itemId As String, ByVal changeKey As String, ByVal sendUpdates As Boolean, ByVal gmtStart As Date)
            ' Forwards with a Nothing user state.
            Me.CancelCalendarItemAsync(userName, password, emailOfUserMakingRequest, customCalendarOverride, itemId, changeKey, sendUpdates, gmtStart, Nothing)
        End Sub
        
        Public Overloads Sub CancelCalendarItemAsync(ByVal userName As String, ByVal password As String, ByVal emailOfUserMakingRequest As String, ByVal customCalendarOverride As String, ByVal itemId As String, ByVal changeKey As String, ByVal sendUpdates As Boolean, ByVal gmtStart As Date, ByVal userState As Object)
            ' Bound once per proxy.
            If (Me.CancelCalendarItemOperationCompleted Is Nothing) Then
                Me.CancelCalendarItemOperationCompleted = AddressOf Me.OnCancelCalendarItemOperationCompleted
            End If
            ' Eight arguments in signature order, with the Boolean boxed in place.
            Me.InvokeAsync("CancelCalendarItem", New Object() {userName, password, emailOfUserMakingRequest, customCalendarOverride, itemId, changeKey, sendUpdates, gmtStart}, Me.CancelCalendarItemOperationCompleted, userState)
        End Sub
        
        Private Sub OnCancelCalendarItemOperationCompleted(ByVal arg As Object)
            ' No subscriber means a failed cancellation is never reported.
            If (Not (Me.CancelCalendarItemCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' With no result to carry, the plain AsyncCompletedEventArgs is enough. Results
                ' from the invoke args are not passed on.
                RaiseEvent CancelCalendarItemCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes 18 values, including two string arrays and five dates. Every one becomes a wrapped
        ''' child element in signature order, and each array is serialized as a repeated list inside
        ''' its own element.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.vendor.example/UpdateCalendarItem", RequestNamespace:="http://www.vendor.example/", ResponseNamespace:="http://www.vendor.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Sub UpdateCalendarItem(ByVal userName As String, ByVal password As String, ByVal emailOfUserMakingRequest As String, ByVal customCalendarOverride As String, ByVal itemId As String, ByVal changeKey As String, ByVal location As String, ByVal eventStart As Date, ByVal eventEnd As Date, ByVal originalGmtStart As Date, ByVal attendeeEmailAddresses() As String, _
                    ByVal messageBody As String, ByVal subject As String, ByVal sendUpdatesToAll As Boolean, ByVal reservationId As Integer, ByVal gmtEventStart As Date, ByVal gmtEventEnd As Date, ByVal originalAttendees() As String)
            ' The array holds the same 18 values in the same order as the signature. If a
            ' parameter is added or moved without updating this array, every value after it goes
            ' out under the wrong element.
            Me.Invoke("UpdateCalendarItem", New Object() {userName, password, emailOfUserMakingRequest, customCalendarOverride, itemId, changeKey, location, eventStart, eventEnd, originalGmtStart, attendeeEmailAddresses, messageBody, subject, sendUpdatesToAll, reservationId, gmtEventStart, gmtEventEnd, originalAttendees})
        End Sub
        
        Public Overloads Sub UpdateCalendarItemAsync(ByVal userName As String, ByVal password As String, ByVal emailOfUserMakingRequest As String, ByVal customCalendarOverride As String, ByVal itemId As String, ByVal changeKey As String, ByVal location As String, ByVal eventStart As Date, ByVal eventEnd As Date, ByVal originalGmtStart As Date, ByVal attendeeEmailAddresses() As String, _
                    ByVal messageBody As String, ByVal subject As String, ByVal sendUpdatesToAll As Boolean, ByVal reservationId As Integer, ByVal gmtEventStart As Date, ByVal gmtEventEnd As Date, ByVal originalAttendees() As String)
            ' Forwards all 18 values plus Nothing as the user state to the overload that also
            ' takes userState, so the parameter lists of both must stay in step.
            Me.UpdateCalendarItemAsync(userName, password, emailOfUserMakingRequest, customCalendarOverride, itemId, changeKey, location, eventStart, eventEnd, originalGmtStart, attendeeEmailAddresses, messageBody, subject, sendUpdatesToAll, reservationId, gmtEventStart, gmtEventEnd, originalAttendees, Nothing)
        End Sub

    End Class

End Namespace
