' Client proxy methods that call a remote SOAP booking service to apply a building category
' restriction to a rooms document, search by billing reference or PO number, fetch a booking tip,
' and read a web user's favorites, favorite view and rooms. Each operation has a blocking function
' that passes its arguments in order to Invoke and casts the first result element. A pair of async
' overloads starts the same request through InvokeAsync, and a private handler turns the
' completion into a matching Completed event. Four of the seven queries come in three shapes of
' one request: a DataSet, a base64-decoded byte array and a string. Each async operation keeps its
' own callback field, created on first use and then reused. Its event is raised only when a
' handler is attached.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace PAMWebService
    
    Partial Public Class Service
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' The attribute binds this method to the remote operation. Its first argument is sent as
        ''' the SOAPAction header. Literal use with Wrapped style puts the arguments as child
        ''' elements of one wrapper element named after the operation, in the request namespace, and
        ''' the reply is read from the matching wrapper in the response namespace. Invoke finds this
        ''' attribute through the method name string it is given, so renaming the method without
        ''' changing that string, or the reverse, breaks the call.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.bookingservice.example/OutlookApplyBuildingCategoryRestrictionJson", RequestNamespace:="http://www.bookingservice.example/", ResponseNamespace:="http://www.bookingservice.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function OutlookApplyBuildingCategoryRestrictionJson(ByVal roomsXml As String, ByVal categoryId As Integer, ByVal processTemplateId As Integer) As String
            ' Invoke blocks until the reply arrives. It serializes the array positionally against
            ' this method's parameters, so the order must match the signature: roomsXml "a",
            ' categoryId 4 and processTemplateId 9 become {"a", 4, 9}. A SOAP fault is thrown here
            ' as a SoapException and a transport failure as a WebException; neither is returned as
            ' a value.
            Dim results() As Object = Me.Invoke("OutlookApplyBuildingCategoryRestrictionJson", New Object() {roomsXml, categoryId, processTemplateId})
            ' results holds the return value first, followed by any ByRef parameters. This
            ' operation has no ByRef parameters, so index 0 is the whole answer. An absent or nil
            ' result deserializes to Nothing, which CType passes straight through to the caller.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' This overload exists so callers need not supply a state object. It forwards Nothing, so
        ''' the completion args carry Nothing as UserState and cannot tell two pending calls of this
        ''' operation apart.
        ''' </summary>
        Public Overloads Sub OutlookApplyBuildingCategoryRestrictionJsonAsync(ByVal roomsXml As String, ByVal categoryId As Integer, ByVal processTemplateId As Integer)
            ' Forwarding keeps one place where the callback is wired and the request is started,
            ' so both overloads behave the same.
            Me.OutlookApplyBuildingCategoryRestrictionJsonAsync(roomsXml, categoryId, processTemplateId, Nothing)
        End Sub
        
        ''' <summary>
        ''' Returns as soon as the request is queued. The outcome, including any error, arrives
        ''' later and only through the Completed event. userState comes back unchanged in the event
        ''' args and is also the token that CancelAsync uses to find this pending call.
        ''' </summary>
        Public Overloads Sub OutlookApplyBuildingCategoryRestrictionJsonAsync(ByVal roomsXml As String, ByVal categoryId As Integer, ByVal processTemplateId As Integer, ByVal userState As Object)
            ' The delegate is built only on the first async call of this operation and then kept
            ' in the field. Later calls reuse that one instance instead of allocating a new
            ' delegate each time.
            If (Me.OutlookApplyBuildingCategoryRestrictionJsonOperationCompleted Is Nothing) Then
                Me.OutlookApplyBuildingCategoryRestrictionJsonOperationCompleted = AddressOf Me.OnOutlookApplyBuildingCategoryRestrictionJsonOperationCompleted
            End If
            ' Uses the same positional argument array as the blocking call. InvokeAsync creates an
            ' async operation for userState. When the reply or an error arrives, it posts the
            ' stored callback to the synchronization context that was current when the call
            ' started, which is the UI thread in a forms application.
            Me.InvokeAsync("OutlookApplyBuildingCategoryRestrictionJson", New Object() {roomsXml, categoryId, processTemplateId}, Me.OutlookApplyBuildingCategoryRestrictionJsonOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' arg is the InvokeCompletedEventArgs that InvokeAsync hands to its callback, so it
        ''' carries the results array together with the error and cancellation outcome.
        ''' </summary>
        Private Sub OnOutlookApplyBuildingCategoryRestrictionJsonOperationCompleted(ByVal arg As Object)
            ' The CompletedEvent name is the backing delegate field that VB generates for the
            ' event. When no handler is attached it is Nothing, and the completed call, including
            ' any Error, is discarded without being reported anywhere.
            If (Not (Me.OutlookApplyBuildingCategoryRestrictionJsonCompletedEvent) Is Nothing) Then
                ' The cast is unchecked because this handler is only registered as the InvokeAsync
                ' callback a few lines above.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results, Error, Cancelled and UserState are copied into the operation-specific
                ' args type. Handlers should check Error and Cancelled before relying on the
                ' returned value.
                RaiseEvent OutlookApplyBuildingCategoryRestrictionJsonCompleted(Me, New OutlookApplyBuildingCategoryRestrictionJsonCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends a billing reference string with a group id and receives a DataSet. The serializer
        ''' rebuilds the DataSet from the schema and diffgram carried in the reply element.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.bookingservice.example/OutlookBillingReferenceSearch", RequestNamespace:="http://www.bookingservice.example/", ResponseNamespace:="http://www.bookingservice.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function OutlookBillingReferenceSearch(ByVal billingReference As String, ByVal groupId As Integer) As System.Data.DataSet
            ' The argument order must stay billingReference, then groupId. For example, reference
            ' "R-100" and group 3 produce {"R-100", 3}. Swapping them would try to serialize a
            ' string where the operation expects an integer.
            Dim results() As Object = Me.Invoke("OutlookBillingReferenceSearch", New Object() {billingReference, groupId})
            ' Every deserialization produces a new DataSet, so the caller gets its own instance
            ' per call. A nil reply yields Nothing rather than an empty DataSet.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Same forwarding shape as the other overloads: no state object, so UserState in the
        ''' completion args is Nothing.
        ''' </summary>
        Public Overloads Sub OutlookBillingReferenceSearchAsync(ByVal billingReference As String, ByVal groupId As Integer)
            Me.OutlookBillingReferenceSearchAsync(billingReference, groupId, Nothing)
        End Sub
        
        ''' <summary>
        ''' Calls started here can run at the same time as each other and as other operations.
        ''' Giving each one a distinct userState is what lets a handler or CancelAsync match a
        ''' completion to its request.
        ''' </summary>
        Public Overloads Sub OutlookBillingReferenceSearchAsync(ByVal billingReference As String, ByVal groupId As Integer, ByVal userState As Object)
            ' This callback field belongs to this operation alone, so wiring it here does not
            ' affect completions of the DataSet variant's siblings.
            If (Me.OutlookBillingReferenceSearchOperationCompleted Is Nothing) Then
                Me.OutlookBillingReferenceSearchOperationCompleted = AddressOf Me.OnOutlookBillingReferenceSearchOperationCompleted
            End If
            ' The array has the same two elements in the same order as the blocking search, so
            ' both paths send an identical request body.
            Me.InvokeAsync("OutlookBillingReferenceSearch", New Object() {billingReference, groupId}, Me.OutlookBillingReferenceSearchOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Runs on the context captured when the call started, so a handler can update UI directly
        ''' when the call began on a UI thread.
        ''' </summary>
        Private Sub OnOutlookBillingReferenceSearchOperationCompleted(ByVal arg As Object)
            ' Without a subscriber no args object is created at all. A search started with no
            ' handler attached produces no visible effect.
            If (Not (Me.OutlookBillingReferenceSearchCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The args object wraps the raw results array. Reading the typed result happens
                ' inside the args class.
                RaiseEvent OutlookBillingReferenceSearchCompleted(Me, New OutlookBillingReferenceSearchCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same search as the DataSet form, but the reply element is declared base64Binary.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.bookingservice.example/OutlookBillingReferenceSearchBin", RequestNamespace:="http://www.bookingservice.example/", ResponseNamespace:="http://www.bookingservice.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function OutlookBillingReferenceSearchBin(ByVal billingReference As String, ByVal groupId As Integer) As <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> Byte()
            ' The argument order is the same as the DataSet search, so the three shapes of this
            ' query differ only in the reply element.
            Dim results() As Object = Me.Invoke("OutlookBillingReferenceSearchBin", New Object() {billingReference, groupId})
            ' The decoded array is returned as is. A nil reply gives Nothing, and callers should
            ' check for that before reading Length.
            Return CType(results(0),Byte())
        End Function
        
        ''' <summary>
        ''' The byte result reaches the Completed handler in the same way as the blocking form,
        ''' already decoded from base64.
        ''' </summary>
        Public Overloads Sub OutlookBillingReferenceSearchBinAsync(ByVal billingReference As String, ByVal groupId As Integer)
            Me.OutlookBillingReferenceSearchBinAsync(billingReference, groupId, Nothing)
        End Sub
        
        ''' <summary>
        ''' The whole decoded byte array is held in the completion args until the handler reads it.
        ''' Large replies therefore stay in memory until the args are released.
        ''' </summary>
        Public Overloads Sub OutlookBillingReferenceSearchBinAsync(ByVal billingReference As String, ByVal groupId As Integer, ByVal userState As Object)
            If (Me.OutlookBillingReferenceSearchBinOperationCompleted Is Nothing) Then
                Me.OutlookBillingReferenceSearchBinOperationCompleted = AddressOf Me.OnOutlookBillingReferenceSearchBinOperationCompleted
            End If
            Me.InvokeAsync("OutlookBillingReferenceSearchBin", New Object() {billingReference, groupId}, Me.OutlookBillingReferenceSearchBinOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Mirrors the other completion handlers and raises only this operation's own event.
        ''' </summary>
        Private Sub OnOutlookBillingReferenceSearchBinOperationCompleted(ByVal arg As Object)
            If (Not (Me.OutlookBillingReferenceSearchBinCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent OutlookBillingReferenceSearchBinCompleted(Me, New OutlookBillingReferenceSearchBinCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The string form of the billing reference search. The service's reply text is returned
        ''' without being parsed or checked here.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.bookingservice.example/OutlookBillingReferenceSearchJson", RequestNamespace:="http://www.bookingservice.example/", ResponseNamespace:="http://www.bookingservice.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function OutlookBillingReferenceSearchJson(ByVal billingReference As String, ByVal groupId As Integer) As String
            ' The same {billingReference, groupId} array as the other two shapes.
            Dim results() As Object = Me.Invoke("OutlookBillingReferenceSearchJson", New Object() {billingReference, groupId})
            ' An empty reply element deserializes to an empty string, while a nil one gives
            ' Nothing, so callers may need to handle both.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub OutlookBillingReferenceSearchJsonAsync(ByVal billingReference As String, ByVal groupId As Integer)
            Me.OutlookBillingReferenceSearchJsonAsync(billingReference, groupId, Nothing)
        End Sub
        
        ''' <summary>
        ''' Completion returns the raw string. Any parsing of it belongs to the handler.
        ''' </summary>
        Public Overloads Sub OutlookBillingReferenceSearchJsonAsync(ByVal billingReference As String, ByVal groupId As Integer, ByVal userState As Object)
            If (Me.OutlookBillingReferenceSearchJsonOperationCompleted Is Nothing) Then
                Me.OutlookBillingReferenceSearchJsonOperationCompleted = AddressOf Me.OnOutlookBillingReferenceSearchJsonOperationCompleted
            End If
            Me.InvokeAsync("OutlookBillingReferenceSearchJson", New Object() {billingReference, groupId}, Me.OutlookBillingReferenceSearchJsonOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Reached once per completed call. Cancelled calls also pass through here, with Cancelled
        ''' set in the args.
        ''' </summary>
        Private Sub OnOutlookBillingReferenceSearchJsonOperationCompleted(ByVal arg As Object)
            If (Not (Me.OutlookBillingReferenceSearchJsonCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent OutlookBillingReferenceSearchJsonCompleted(Me, New OutlookBillingReferenceSearchJsonCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' A lookup by purchase order number within a group, returned as a DataSet. It has the same
        ''' wire shape as the billing reference search but uses its own operation name and
        ''' SOAPAction.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.bookingservice.example/OutlookPONumberSearch", RequestNamespace:="http://www.bookingservice.example/", ResponseNamespace:="http://www.bookingservice.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function OutlookPONumberSearch(ByVal poNumber As String, ByVal groupId As Integer) As System.Data.DataSet
            ' For example, poNumber "PO-7" in group 2 is sent as {"PO-7", 2}. The number travels
            ' as a string, so leading zeros or letters in it are preserved.
            Dim results() As Object = Me.Invoke("OutlookPONumberSearch", New Object() {poNumber, groupId})
            ' The DataSet is rebuilt from the reply. Its tables and columns come from the schema
            ' the service sends, not from any type declared here.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Forwards with Nothing as state, like every short overload in this class.
        ''' </summary>
        Public Overloads Sub OutlookPONumberSearchAsync(ByVal poNumber As String, ByVal groupId As Integer)
            Me.OutlookPONumberSearchAsync(poNumber, groupId, Nothing)
        End Sub
        
        ''' <summary>
        ''' Each async overload pair feeds exactly one Completed event, so a handler attached to
        ''' this search sees only PO number results.
        ''' </summary>
        Public Overloads Sub OutlookPONumberSearchAsync(ByVal poNumber As String, ByVal groupId As Integer, ByVal userState As Object)
            If (Me.OutlookPONumberSearchOperationCompleted Is Nothing) Then
                Me.OutlookPONumberSearchOperationCompleted = AddressOf Me.OnOutlookPONumberSearchOperationCompleted
            End If
            Me.InvokeAsync("OutlookPONumberSearch", New Object() {poNumber, groupId}, Me.OutlookPONumberSearchOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' The completion handler for the DataSet form of the PO search.
        ''' </summary>
        Private Sub OnOutlookPONumberSearchOperationCompleted(ByVal arg As Object)
            If (Not (Me.OutlookPONumberSearchCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent OutlookPONumberSearchCompleted(Me, New OutlookPONumberSearchCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Byte form of the PO search, decoded from base64 by the serializer before it is returned.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.bookingservice.example/OutlookPONumberSearchBin", RequestNamespace:="http://www.bookingservice.example/", ResponseNamespace:="http://www.bookingservice.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function OutlookPONumberSearchBin(ByVal poNumber As String, ByVal groupId As Integer) As <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> Byte()
            ' The same two-element array as the other PO search shapes.
            Dim results() As Object = Me.Invoke("OutlookPONumberSearchBin", New Object() {poNumber, groupId})
            ' An InvalidCastException would surface here if the reply ever deserialized to
            ' something other than a byte array.
            Return CType(results(0),Byte())
        End Function
        
        Public Overloads Sub OutlookPONumberSearchBinAsync(ByVal poNumber As String, ByVal groupId As Integer)
            Me.OutlookPONumberSearchBinAsync(poNumber, groupId, Nothing)
        End Sub
        
        ''' <summary>
        ''' The async byte variant. Its callback field is separate from those of the DataSet and
        ''' string variants.
        ''' </summary>
        Public Overloads Sub OutlookPONumberSearchBinAsync(ByVal poNumber As String, ByVal groupId As Integer, ByVal userState As Object)
            If (Me.OutlookPONumberSearchBinOperationCompleted Is Nothing) Then
                Me.OutlookPONumberSearchBinOperationCompleted = AddressOf Me.OnOutlookPONumberSearchBinOperationCompleted
            End If
            Me.InvokeAsync("OutlookPONumberSearchBin", New Object() {poNumber, groupId}, Me.OutlookPONumberSearchBinOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises the byte-variant event only, so subscribers to the other PO events are not
        ''' notified.
        ''' </summary>
        Private Sub OnOutlookPONumberSearchBinOperationCompleted(ByVal arg As Object)
            If (Not (Me.OutlookPONumberSearchBinCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent OutlookPONumberSearchBinCompleted(Me, New OutlookPONumberSearchBinCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' String form of the PO search.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.bookingservice.example/OutlookPONumberSearchJson", RequestNamespace:="http://www.bookingservice.example/", ResponseNamespace:="http://www.bookingservice.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function OutlookPONumberSearchJson(ByVal poNumber As String, ByVal groupId As Integer) As String
            ' Sends the same positional {poNumber, groupId} pair.
            Dim results() As Object = Me.Invoke("OutlookPONumberSearchJson", New Object() {poNumber, groupId})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub OutlookPONumberSearchJsonAsync(ByVal poNumber As String, ByVal groupId As Integer)
            Me.OutlookPONumberSearchJsonAsync(poNumber, groupId, Nothing)
        End Sub
        
        ''' <summary>
        ''' Starting the same operation twice before the first call completes produces two separate
        ''' Completed events, one for each call.
        ''' </summary>
        Public Overloads Sub OutlookPONumberSearchJsonAsync(ByVal poNumber As String, ByVal groupId As Integer, ByVal userState As Object)
            If (Me.OutlookPONumberSearchJsonOperationCompleted Is Nothing) Then
                Me.OutlookPONumberSearchJsonOperationCompleted = AddressOf Me.OnOutlookPONumberSearchJsonOperationCompleted
            End If
            Me.InvokeAsync("OutlookPONumberSearchJson", New Object() {poNumber, groupId}, Me.OutlookPONumberSearchJsonOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion handler for the PO search string variant.
        ''' </summary>
        Private Sub OnOutlookPONumberSearchJsonOperationCompleted(ByVal arg As Object)
            If (Not (Me.OutlookPONumberSearchJsonCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent OutlookPONumberSearchJsonCompleted(Me, New OutlookPONumberSearchJsonCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes a single booking id and returns the tip data as a DataSet. A one-parameter
        ''' operation still uses the Wrapped style, so the id is sent inside the operation's wrapper
        ''' element.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.bookingservice.example/OutlookGetBookingTip", RequestNamespace:="http://www.bookingservice.example/", ResponseNamespace:="http://www.bookingservice.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function OutlookGetBookingTip(ByVal bookingId As Integer) As System.Data.DataSet
            ' A one-element array: booking 42 is sent as {42}. The Integer travels as xsd:int, so
            ' the value must fit in 32 bits on both sides.
            Dim results() As Object = Me.Invoke("OutlookGetBookingTip", New Object() {bookingId})
            ' The returned DataSet may have no rows. Only a nil reply yields Nothing.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' The short overload for the booking tip. Its Completed args carry no caller state.
        ''' </summary>
        Public Overloads Sub OutlookGetBookingTipAsync(ByVal bookingId As Integer)
            Me.OutlookGetBookingTipAsync(bookingId, Nothing)
        End Sub
        
        ''' <summary>
        ''' Non-blocking form of the tip lookup, completing through the tip's own event.
        ''' </summary>
        Public Overloads Sub OutlookGetBookingTipAsync(ByVal bookingId As Integer, ByVal userState As Object)
            If (Me.OutlookGetBookingTipOperationCompleted Is Nothing) Then
                Me.OutlookGetBookingTipOperationCompleted = AddressOf Me.OnOutlookGetBookingTipOperationCompleted
            End If
            Me.InvokeAsync("OutlookGetBookingTip", New Object() {bookingId}, Me.OutlookGetBookingTipOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Dispatches the tip completion to its event.
        ''' </summary>
        Private Sub OnOutlookGetBookingTipOperationCompleted(ByVal arg As Object)
            If (Not (Me.OutlookGetBookingTipCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent OutlookGetBookingTipCompleted(Me, New OutlookGetBookingTipCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Byte form of the tip lookup, base64-decoded on receipt.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.bookingservice.example/OutlookGetBookingTipBin", RequestNamespace:="http://www.bookingservice.example/", ResponseNamespace:="http://www.bookingservice.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function OutlookGetBookingTipBin(ByVal bookingId As Integer) As <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> Byte()
            ' The same single-element argument array as the DataSet tip lookup.
            Dim results() As Object = Me.Invoke("OutlookGetBookingTipBin", New Object() {bookingId})
            Return CType(results(0),Byte())
        End Function
        
        Public Overloads Sub OutlookGetBookingTipBinAsync(ByVal bookingId As Integer)
            Me.OutlookGetBookingTipBinAsync(bookingId, Nothing)
        End Sub
        
        ''' <summary>
        ''' Starts the byte tip lookup asynchronously, with the callback field created on first use.
        ''' </summary>
        Public Overloads Sub OutlookGetBookingTipBinAsync(ByVal bookingId As Integer, ByVal userState As Object)
            If (Me.OutlookGetBookingTipBinOperationCompleted Is Nothing) Then
                Me.OutlookGetBookingTipBinOperationCompleted = AddressOf Me.OnOutlookGetBookingTipBinOperationCompleted
            End If
            Me.InvokeAsync("OutlookGetBookingTipBin", New Object() {bookingId}, Me.OutlookGetBookingTipBinOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion handler for the byte tip variant.
        ''' </summary>
        Private Sub OnOutlookGetBookingTipBinOperationCompleted(ByVal arg As Object)
            If (Not (Me.OutlookGetBookingTipBinCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent OutlookGetBookingTipBinCompleted(Me, New OutlookGetBookingTipBinCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' String form of the tip lookup. The text is passed through exactly as received.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.bookingservice.example/OutlookGetBookingTipJson", RequestNamespace:="http://www.bookingservice.example/", ResponseNamespace:="http://www.bookingservice.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function OutlookGetBookingTipJson(ByVal bookingId As Integer) As String
            ' Sends {bookingId} just like the other two tip shapes.
            Dim results() As Object = Me.Invoke("OutlookGetBookingTipJson", New Object() {bookingId})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub OutlookGetBookingTipJsonAsync(ByVal bookingId As Integer)
            Me.OutlookGetBookingTipJsonAsync(bookingId, Nothing)
        End Sub
        
        ''' <summary>
        ''' The async string tip lookup reuses the same argument array shape.
        ''' </summary>
        Public Overloads Sub OutlookGetBookingTipJsonAsync(ByVal bookingId As Integer, ByVal userState As Object)
            If (Me.OutlookGetBookingTipJsonOperationCompleted Is Nothing) Then
                Me.OutlookGetBookingTipJsonOperationCompleted = AddressOf Me.OnOutlookGetBookingTipJsonOperationCompleted
            End If
            Me.InvokeAsync("OutlookGetBookingTipJson", New Object() {bookingId}, Me.OutlookGetBookingTipJsonOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion handler for the string tip variant.
        ''' </summary>
        Private Sub OnOutlookGetBookingTipJsonOperationCompleted(ByVal arg As Object)
            If (Not (Me.OutlookGetBookingTipJsonCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent OutlookGetBookingTipJsonCompleted(Me, New OutlookGetBookingTipJsonCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Returns the favorites for one web user id as a DataSet.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.bookingservice.example/OutlookGetWebUserFavorites", RequestNamespace:="http://www.bookingservice.example/", ResponseNamespace:="http://www.bookingservice.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function OutlookGetWebUserFavorites(ByVal webUserId As Integer) As System.Data.DataSet
            ' User 15 is sent as {15}. The id is the operation's only argument.
            Dim results() As Object = Me.Invoke("OutlookGetWebUserFavorites", New Object() {webUserId})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' The short overload for the favorites lookup.
        ''' </summary>
        Public Overloads Sub OutlookGetWebUserFavoritesAsync(ByVal webUserId As Integer)
            Me.OutlookGetWebUserFavoritesAsync(webUserId, Nothing)
        End Sub
        
        ''' <summary>
        ''' Async favorites lookup, reported through its own Completed event.
        ''' </summary>
        Public Overloads Sub OutlookGetWebUserFavoritesAsync(ByVal webUserId As Integer, ByVal userState As Object)
            If (Me.OutlookGetWebUserFavoritesOperationCompleted Is Nothing) Then
                Me.OutlookGetWebUserFavoritesOperationCompleted = AddressOf Me.OnOutlookGetWebUserFavoritesOperationCompleted
            End If
            Me.InvokeAsync("OutlookGetWebUserFavorites", New Object() {webUserId}, Me.OutlookGetWebUserFavoritesOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion handler for the favorites DataSet variant.
        ''' </summary>
        Private Sub OnOutlookGetWebUserFavoritesOperationCompleted(ByVal arg As Object)
            If (Not (Me.OutlookGetWebUserFavoritesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent OutlookGetWebUserFavoritesCompleted(Me, New OutlookGetWebUserFavoritesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Byte form of the favorites lookup, base64-decoded by the serializer.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.bookingservice.example/OutlookGetWebUserFavoritesBin", RequestNamespace:="http://www.bookingservice.example/", ResponseNamespace:="http://www.bookingservice.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function OutlookGetWebUserFavoritesBin(ByVal webUserId As Integer) As <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> Byte()
            Dim results() As Object = Me.Invoke("OutlookGetWebUserFavoritesBin", New Object() {webUserId})
            Return CType(results(0),Byte())
        End Function
        
        ''' <summary>
        ''' Short async overload for the byte favorites variant.
        ''' </summary>
        Public Overloads Sub OutlookGetWebUserFavoritesBinAsync(ByVal webUserId As Integer)
            Me.OutlookGetWebUserFavoritesBinAsync(webUserId, Nothing)
        End Sub
        
        ''' <summary>
        ''' Async byte favorites lookup, with its own lazily created callback.
        ''' </summary>
        Public Overloads Sub OutlookGetWebUserFavoritesBinAsync(ByVal webUserId As Integer, ByVal userState As Object)
            If (Me.OutlookGetWebUserFavoritesBinOperationCompleted Is Nothing) Then
                Me.OutlookGetWebUserFavoritesBinOperationCompleted = AddressOf Me.OnOutlookGetWebUserFavoritesBinOperationCompleted
            End If
            Me.InvokeAsync("OutlookGetWebUserFavoritesBin", New Object() {webUserId}, Me.OutlookGetWebUserFavoritesBinOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion handler for the favorites byte variant.
        ''' </summary>
        Private Sub OnOutlookGetWebUserFavoritesBinOperationCompleted(ByVal arg As Object)
            If (Not (Me.OutlookGetWebUserFavoritesBinCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent OutlookGetWebUserFavoritesBinCompleted(Me, New OutlookGetWebUserFavoritesBinCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' String form of the favorites lookup.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.bookingservice.example/OutlookGetWebUserFavoritesJson", RequestNamespace:="http://www.bookingservice.example/", ResponseNamespace:="http://www.bookingservice.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function OutlookGetWebUserFavoritesJson(ByVal webUserId As Integer) As String
            Dim results() As Object = Me.Invoke("OutlookGetWebUserFavoritesJson", New Object() {webUserId})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub OutlookGetWebUserFavoritesJsonAsync(ByVal webUserId As Integer)
            Me.OutlookGetWebUserFavoritesJsonAsync(webUserId, Nothing)
        End Sub
        
        ''' <summary>
        ''' Async string favorites lookup.
        ''' </summary>
        Public Overloads Sub OutlookGetWebUserFavoritesJsonAsync(ByVal webUserId As Integer, ByVal userState As Object)
            If (Me.OutlookGetWebUserFavoritesJsonOperationCompleted Is Nothing) Then
                Me.OutlookGetWebUserFavoritesJsonOperationCompleted = AddressOf Me.OnOutlookGetWebUserFavoritesJsonOperationCompleted
            End If
            Me.InvokeAsync("OutlookGetWebUserFavoritesJson", New Object() {webUserId}, Me.OutlookGetWebUserFavoritesJsonOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion handler for the favorites string variant.
        ''' </summary>
        Private Sub OnOutlookGetWebUserFavoritesJsonOperationCompleted(ByVal arg As Object)
            If (Not (Me.OutlookGetWebUserFavoritesJsonCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent OutlookGetWebUserFavoritesJsonCompleted(Me, New OutlookGetWebUserFavoritesJsonCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' A favorite view lookup per web user that comes only in byte form. There is no DataSet or
        ''' string variant of this operation in the class.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.bookingservice.example/OutlookGetWebUserFavoriteViewBin", RequestNamespace:="http://www.bookingservice.example/", ResponseNamespace:="http://www.bookingservice.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function OutlookGetWebUserFavoriteViewBin(ByVal webUserId As Integer) As <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> Byte()
            ' Sends {webUserId}, the same single argument as the favorites lookups, under a
            ' different operation name.
            Dim results() As Object = Me.Invoke("OutlookGetWebUserFavoriteViewBin", New Object() {webUserId})
            ' Returns the decoded bytes, or Nothing on a nil reply.
            Return CType(results(0),Byte())
        End Function
        
        Public Overloads Sub OutlookGetWebUserFavoriteViewBinAsync(ByVal webUserId As Integer)
            Me.OutlookGetWebUserFavoriteViewBinAsync(webUserId, Nothing)
        End Sub
        
        ''' <summary>
        ''' Async form of the favorite view lookup.
        ''' </summary>
        Public Overloads Sub OutlookGetWebUserFavoriteViewBinAsync(ByVal webUserId As Integer, ByVal userState As Object)
            If (Me.OutlookGetWebUserFavoriteViewBinOperationCompleted Is Nothing) Then
                Me.OutlookGetWebUserFavoriteViewBinOperationCompleted = AddressOf Me.OnOutlookGetWebUserFavoriteViewBinOperationCompleted
            End If
            Me.InvokeAsync("OutlookGetWebUserFavoriteViewBin", New Object() {webUserId}, Me.OutlookGetWebUserFavoriteViewBinOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion handler for the favorite view lookup.
        ''' </summary>
        Private Sub OnOutlookGetWebUserFavoriteViewBinOperationCompleted(ByVal arg As Object)
            If (Not (Me.OutlookGetWebUserFavoriteViewBinCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent OutlookGetWebUserFavoriteViewBinCompleted(Me, New OutlookGetWebUserFavoriteViewBinCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Rooms for a web user, available only as a DataSet. This is the one user-scoped lookup in
        ''' the class without byte or string variants.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.bookingservice.example/OutlookGetWebUserRooms", RequestNamespace:="http://www.bookingservice.example/", ResponseNamespace:="http://www.bookingservice.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function OutlookGetWebUserRooms(ByVal webUserId As Integer) As System.Data.DataSet
            ' A single-element array: user 8 is sent as {8}.
            Dim results() As Object = Me.Invoke("OutlookGetWebUserRooms", New Object() {webUserId})
            ' The caller receives a new DataSet built from the reply's schema and data.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Overloads Sub OutlookGetWebUserRoomsAsync(ByVal webUserId As Integer)
            Me.OutlookGetWebUserRoomsAsync(webUserId, Nothing)
        End Sub
        
        ''' <summary>
        ''' Async rooms lookup, completing on the context that started it.
        ''' </summary>
        Public Overloads Sub OutlookGetWebUserRoomsAsync(ByVal webUserId As Integer, ByVal userState As Object)
            If (Me.OutlookGetWebUserRoomsOperationCompleted Is Nothing) Then
                Me.OutlookGetWebUserRoomsOperationCompleted = AddressOf Me.OnOutlookGetWebUserRoomsOperationCompleted
            End If
            Me.InvokeAsync("OutlookGetWebUserRooms", New Object() {webUserId}, Me.OutlookGetWebUserRoomsOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' The last completion handler. Like the others, it builds args only when a handler is
        ''' attached.
        ''' </summary>
        Private Sub OnOutlookGetWebUserRoomsOperationCompleted(ByVal arg As Object)
            If (Not (Me.OutlookGetWebUserRoomsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent OutlookGetWebUserRoomsCompleted(Me, New OutlookGetWebUserRoomsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
    End Class
    
End Namespace
