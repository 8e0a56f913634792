' Exposes a remote SOAP service as ordinary method calls for template parameters, additional
' template information (per template or per template and user), recurrence-exception edit data and
' available room services. Most operations come in variants that take identical arguments and
' differ only in return type: a DataSet, a base64-decoded byte array, or a String. Each variant
' has a blocking function that hands its arguments to the inherited Invoke and casts the first
' result. Each also has a pair of Async overloads that start the call with InvokeAsync; a lazily
' created completion delegate then routes the finished call to a private handler, which raises the
' matching Completed event. The only per-instance state here is those delegate fields and the
' event subscriptions. A Completed handler must be attached by the time a call finishes, or its
' result is not delivered.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace PAMWebService
    
    Partial Public Class Service
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' The SOAPAction in this attribute is sent as a request header. With Literal use and
        ''' Wrapped style, the serializer puts processTemplateId inside an element named after the
        ''' method, in the given namespace. Renaming the method or its parameter therefore changes
        ''' the message the server receives.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.vendor.example/OutlookGetTemplateParametersBin", RequestNamespace:="http://www.vendor.example/", ResponseNamespace:="http://www.vendor.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function OutlookGetTemplateParametersBin(ByVal processTemplateId As Integer) As <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> Byte()
            ' Invoke finds this method's metadata by the name string, so the string must match the
            ' method name exactly, and the array must list values in declared parameter order. The
            ' call blocks until the response arrives and throws a SoapException when the server
            ' returns a fault.
            Dim results() As Object = Me.Invoke("OutlookGetTemplateParametersBin", New Object() {processTemplateId})
            ' The response element is decoded from base64 text into bytes. An absent element
            ' leaves results(0) as Nothing, which the cast passes through, so callers must handle
            ' Nothing as well as a zero-length array.
            Return CType(results(0),Byte())
        End Function
        
        ''' <summary>
        ''' Starts the call with no user state, so the Completed event later reports UserState as
        ''' Nothing.
        ''' </summary>
        Public Overloads Sub OutlookGetTemplateParametersBinAsync(ByVal processTemplateId As Integer)
            Me.OutlookGetTemplateParametersBinAsync(processTemplateId, Nothing)
        End Sub
        
        Public Overloads Sub OutlookGetTemplateParametersBinAsync(ByVal processTemplateId As Integer, ByVal userState As Object)
            ' The completion delegate is created on the first async call of this operation and
            ' kept in a field, so every later call reuses it instead of allocating a new one.
            If (Me.OutlookGetTemplateParametersBinOperationCompleted Is Nothing) Then
                Me.OutlookGetTemplateParametersBinOperationCompleted = AddressOf Me.OnOutlookGetTemplateParametersBinOperationCompleted
            End If
            ' InvokeAsync returns at once. The callback is posted through the synchronization
            ' context captured here, so in a UI application the Completed event is raised on the
            ' UI thread. userState travels with the call unchanged and is the key CancelAsync uses
            ' to find it.
            Me.InvokeAsync("OutlookGetTemplateParametersBin", New Object() {processTemplateId}, Me.OutlookGetTemplateParametersBinOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Runs once per finished async call of this operation. The event's backing field is
        ''' checked first, so no event args are built when nobody has subscribed; in that case the
        ''' result, including any error, goes nowhere.
        ''' </summary>
        Private Sub OnOutlookGetTemplateParametersBinOperationCompleted(ByVal arg As Object)
            If (Not (Me.OutlookGetTemplateParametersBinCompletedEvent) Is Nothing) Then
                ' InvokeAsync always hands its callback an InvokeCompletedEventArgs, so this cast
                ' holds for every call started by the overloads above.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' On success, Results holds the decoded return value at index 0. Error and
                ' Cancelled report failure or cancellation, and UserState is the object given when
                ' the call was started.
                RaiseEvent OutlookGetTemplateParametersBinCompleted(Me, New OutlookGetTemplateParametersBinCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The request has the same shape as the byte-array variant; only the response differs,
        ''' because its element is read as plain XML text into a String.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.vendor.example/OutlookGetTemplateParametersJson", RequestNamespace:="http://www.vendor.example/", ResponseNamespace:="http://www.vendor.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function OutlookGetTemplateParametersJson(ByVal processTemplateId As Integer) As String
            ' Under the wrapped style the operation name also becomes the request element name, so
            ' it must keep exactly the spelling used here.
            Dim results() As Object = Me.Invoke("OutlookGetTemplateParametersJson", New Object() {processTemplateId})
            ' A missing response element gives Nothing rather than an empty string. The text is
            ' returned as received and is not parsed here.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Forwards with Nothing as user state, matching the shorter overload of every other
        ''' operation.
        ''' </summary>
        Public Overloads Sub OutlookGetTemplateParametersJsonAsync(ByVal processTemplateId As Integer)
            Me.OutlookGetTemplateParametersJsonAsync(processTemplateId, Nothing)
        End Sub
        
        Public Overloads Sub OutlookGetTemplateParametersJsonAsync(ByVal processTemplateId As Integer, ByVal userState As Object)
            ' This field is separate from the byte-array variant's field, so completions of each
            ' operation reach only their own event.
            If (Me.OutlookGetTemplateParametersJsonOperationCompleted Is Nothing) Then
                Me.OutlookGetTemplateParametersJsonOperationCompleted = AddressOf Me.OnOutlookGetTemplateParametersJsonOperationCompleted
            End If
            ' Concurrent calls of this operation share the one delegate, so inside the handler
            ' only the user state tells their completions apart.
            Me.InvokeAsync("OutlookGetTemplateParametersJson", New Object() {processTemplateId}, Me.OutlookGetTemplateParametersJsonOperationCompleted, userState)
        End Sub
        
        Private Sub OnOutlookGetTemplateParametersJsonOperationCompleted(ByVal arg As Object)
            ' The check happens at completion time, not at start, so a handler attached after the
            ' call began but before it finished still gets the result.
            If (Not (Me.OutlookGetTemplateParametersJsonCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent OutlookGetTemplateParametersJsonCompleted(Me, New OutlookGetTemplateParametersJsonCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The DataSet is read from the response as an inline schema followed by the data, so its
        ''' tables and columns come entirely from what the server sends.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.vendor.example/OutlookGetAddintionalInfoForTemplate", RequestNamespace:="http://www.vendor.example/", ResponseNamespace:="http://www.vendor.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function OutlookGetAddintionalInfoForTemplate(ByVal processTemplateId As Integer) As System.Data.DataSet
            ' The request carries only processTemplateId, the same as the Bin and Json variants of
            ' this operation.
            Dim results() As Object = Me.Invoke("OutlookGetAddintionalInfoForTemplate", New Object() {processTemplateId})
            ' The result is Nothing when the response carries no DataSet; otherwise it is a
            ' freshly deserialized instance that the caller owns.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Overloads Sub OutlookGetAddintionalInfoForTemplateAsync(ByVal processTemplateId As Integer)
            Me.OutlookGetAddintionalInfoForTemplateAsync(processTemplateId, Nothing)
        End Sub
        
        ''' <summary>
        ''' Follows the same lazy-delegate and InvokeAsync pattern as every other operation; only
        ''' the operation name and the completion handler differ.
        ''' </summary>
        Public Overloads Sub OutlookGetAddintionalInfoForTemplateAsync(ByVal processTemplateId As Integer, ByVal userState As Object)
            If (Me.OutlookGetAddintionalInfoForTemplateOperationCompleted Is Nothing) Then
                Me.OutlookGetAddintionalInfoForTemplateOperationCompleted = AddressOf Me.OnOutlookGetAddintionalInfoForTemplateOperationCompleted
            End If
            Me.InvokeAsync("OutlookGetAddintionalInfoForTemplate", New Object() {processTemplateId}, Me.OutlookGetAddintionalInfoForTemplateOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' The handler wraps the untyped Results array in this operation's own event args type, so
        ''' subscribers read a typed value instead of indexing results themselves.
        ''' </summary>
        Private Sub OnOutlookGetAddintionalInfoForTemplateOperationCompleted(ByVal arg As Object)
            If (Not (Me.OutlookGetAddintionalInfoForTemplateCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent OutlookGetAddintionalInfoForTemplateCompleted(Me, New OutlookGetAddintionalInfoForTemplateCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Returns the same kind of information as the DataSet variant above, but as base64Binary,
        ''' which arrives here as a Byte array.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.vendor.example/OutlookGetAddintionalInfoForTemplateBin", RequestNamespace:="http://www.vendor.example/", ResponseNamespace:="http://www.vendor.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function OutlookGetAddintionalInfoForTemplateBin(ByVal processTemplateId As Integer) As <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> Byte()
            ' The name string selects this exact variant; passing the DataSet variant's name here
            ' would make Invoke use that method's metadata and return a DataSet instead.
            Dim results() As Object = Me.Invoke("OutlookGetAddintionalInfoForTemplateBin", New Object() {processTemplateId})
            ' If Invoke returned a DataSet, this cast would throw at run time rather than at
            ' compile time, because results is typed Object.
            Return CType(results(0),Byte())
        End Function
        
        Public Overloads Sub OutlookGetAddintionalInfoForTemplateBinAsync(ByVal processTemplateId As Integer)
            Me.OutlookGetAddintionalInfoForTemplateBinAsync(processTemplateId, Nothing)
        End Sub
        
        ''' <summary>
        ''' Each call passes a fresh argument array, so later changes to processTemplateId by the
        ''' caller cannot affect a call already in flight.
        ''' </summary>
        Public Overloads Sub OutlookGetAddintionalInfoForTemplateBinAsync(ByVal processTemplateId As Integer, ByVal userState As Object)
            If (Me.OutlookGetAddintionalInfoForTemplateBinOperationCompleted Is Nothing) Then
                Me.OutlookGetAddintionalInfoForTemplateBinOperationCompleted = AddressOf Me.OnOutlookGetAddintionalInfoForTemplateBinOperationCompleted
            End If
            Me.InvokeAsync("OutlookGetAddintionalInfoForTemplateBin", New Object() {processTemplateId}, Me.OutlookGetAddintionalInfoForTemplateBinOperationCompleted, userState)
        End Sub
        
        Private Sub OnOutlookGetAddintionalInfoForTemplateBinOperationCompleted(ByVal arg As Object)
            ' Without subscribers nothing is raised. A caller relying only on the Async overloads
            ' therefore must subscribe to this variant's own Completed event, not to the DataSet
            ' variant's.
            If (Not (Me.OutlookGetAddintionalInfoForTemplateBinCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent OutlookGetAddintionalInfoForTemplateBinCompleted(Me, New OutlookGetAddintionalInfoForTemplateBinCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The String variant of the additional template information; the request element carries
        ''' only processTemplateId, like its siblings.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.vendor.example/OutlookGetAddintionalInfoForTemplateJson", RequestNamespace:="http://www.vendor.example/", ResponseNamespace:="http://www.vendor.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function OutlookGetAddintionalInfoForTemplateJson(ByVal processTemplateId As Integer) As String
            Dim results() As Object = Me.Invoke("OutlookGetAddintionalInfoForTemplateJson", New Object() {processTemplateId})
            ' Nothing and the empty string are distinct outcomes here: the first means no response
            ' element, the second an empty one.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub OutlookGetAddintionalInfoForTemplateJsonAsync(ByVal processTemplateId As Integer)
            Me.OutlookGetAddintionalInfoForTemplateJsonAsync(processTemplateId, Nothing)
        End Sub
        
        Public Overloads Sub OutlookGetAddintionalInfoForTemplateJsonAsync(ByVal processTemplateId As Integer, ByVal userState As Object)
            If (Me.OutlookGetAddintionalInfoForTemplateJsonOperationCompleted Is Nothing) Then
                Me.OutlookGetAddintionalInfoForTemplateJsonOperationCompleted = AddressOf Me.OnOutlookGetAddintionalInfoForTemplateJsonOperationCompleted
            End If
            ' Once created, this field is never reset here, so it stays bound to this instance's
            ' handler for the instance's lifetime.
            Me.InvokeAsync("OutlookGetAddintionalInfoForTemplateJson", New Object() {processTemplateId}, Me.OutlookGetAddintionalInfoForTemplateJsonOperationCompleted, userState)
        End Sub
        
        Private Sub OnOutlookGetAddintionalInfoForTemplateJsonOperationCompleted(ByVal arg As Object)
            If (Not (Me.OutlookGetAddintionalInfoForTemplateJsonCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Error set on the incoming args means the call failed; Results is then not a
                ' valid return value for subscribers to read.
                RaiseEvent OutlookGetAddintionalInfoForTemplateJsonCompleted(Me, New OutlookGetAddintionalInfoForTemplateJsonCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Adds webUserId as a second child element of the wrapped request, after
        ''' processTemplateId.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.vendor.example/OutlookGetAddintionalInfoForTemplateAndUser", RequestNamespace:="http://www.vendor.example/", ResponseNamespace:="http://www.vendor.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function OutlookGetAddintionalInfoForTemplateAndUser(ByVal processTemplateId As Integer, ByVal webUserId As Integer) As System.Data.DataSet
            ' Both arguments are Integer, so swapping them compiles yet sends wrong values. For
            ' example, template 7 and user 42 must go as {7, 42}; {42, 7} asks for template 42.
            Dim results() As Object = Me.Invoke("OutlookGetAddintionalInfoForTemplateAndUser", New Object() {processTemplateId, webUserId})
            ' The result is a caller-owned DataSet, or Nothing when the response has no element.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' The two-argument form fixes the user state at Nothing and delegates to the
        ''' three-argument overload.
        ''' </summary>
        Public Overloads Sub OutlookGetAddintionalInfoForTemplateAndUserAsync(ByVal processTemplateId As Integer, ByVal webUserId As Integer)
            Me.OutlookGetAddintionalInfoForTemplateAndUserAsync(processTemplateId, webUserId, Nothing)
        End Sub
        
        Public Overloads Sub OutlookGetAddintionalInfoForTemplateAndUserAsync(ByVal processTemplateId As Integer, ByVal webUserId As Integer, ByVal userState As Object)
            If (Me.OutlookGetAddintionalInfoForTemplateAndUserOperationCompleted Is Nothing) Then
                Me.OutlookGetAddintionalInfoForTemplateAndUserOperationCompleted = AddressOf Me.OnOutlookGetAddintionalInfoForTemplateAndUserOperationCompleted
            End If
            ' The array order here must match the synchronous function's order exactly, because
            ' both build the same wrapped request under this name.
            Me.InvokeAsync("OutlookGetAddintionalInfoForTemplateAndUser", New Object() {processTemplateId, webUserId}, Me.OutlookGetAddintionalInfoForTemplateAndUserOperationCompleted, userState)
        End Sub
        
        Private Sub OnOutlookGetAddintionalInfoForTemplateAndUserOperationCompleted(ByVal arg As Object)
            If (Not (Me.OutlookGetAddintionalInfoForTemplateAndUserCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The event args type is specific to this per-user operation, so its subscribers
                ' are separate from those of the template-only operation.
                RaiseEvent OutlookGetAddintionalInfoForTemplateAndUserCompleted(Me, New OutlookGetAddintionalInfoForTemplateAndUserCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The byte-array form of the per-user additional information, with the same two integer
        ''' arguments in the same order.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.vendor.example/OutlookGetAddintionalInfoForTemplateAndUserBin", RequestNamespace:="http://www.vendor.example/", ResponseNamespace:="http://www.vendor.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function OutlookGetAddintionalInfoForTemplateAndUserBin(ByVal processTemplateId As Integer, ByVal webUserId As Integer) As <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> Byte()
            ' The name string and array order must both stay in step with the declared signature;
            ' a mismatch yields a wrong request, not a compile error.
            Dim results() As Object = Me.Invoke("OutlookGetAddintionalInfoForTemplateAndUserBin", New Object() {processTemplateId, webUserId})
            ' Bytes are decoded from base64 by the serializer before the cast, so callers never
            ' see the encoded text.
            Return CType(results(0),Byte())
        End Function
        
        Public Overloads Sub OutlookGetAddintionalInfoForTemplateAndUserBinAsync(ByVal processTemplateId As Integer, ByVal webUserId As Integer)
            Me.OutlookGetAddintionalInfoForTemplateAndUserBinAsync(processTemplateId, webUserId, Nothing)
        End Sub
        
        ''' <summary>
        ''' The same lazy delegate setup as the other variants; the field is only assigned while it
        ''' is Nothing.
        ''' </summary>
        Public Overloads Sub OutlookGetAddintionalInfoForTemplateAndUserBinAsync(ByVal processTemplateId As Integer, ByVal webUserId As Integer, ByVal userState As Object)
            If (Me.OutlookGetAddintionalInfoForTemplateAndUserBinOperationCompleted Is Nothing) Then
                Me.OutlookGetAddintionalInfoForTemplateAndUserBinOperationCompleted = AddressOf Me.OnOutlookGetAddintionalInfoForTemplateAndUserBinOperationCompleted
            End If
            Me.InvokeAsync("OutlookGetAddintionalInfoForTemplateAndUserBin", New Object() {processTemplateId, webUserId}, Me.OutlookGetAddintionalInfoForTemplateAndUserBinOperationCompleted, userState)
        End Sub
        
        Private Sub OnOutlookGetAddintionalInfoForTemplateAndUserBinOperationCompleted(ByVal arg As Object)
            ' With no subscriber, the decoded bytes from the finished call are not delivered
            ' anywhere.
            If (Not (Me.OutlookGetAddintionalInfoForTemplateAndUserBinCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent OutlookGetAddintionalInfoForTemplateAndUserBinCompleted(Me, New OutlookGetAddintionalInfoForTemplateAndUserBinCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The String form of the per-user additional information.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.vendor.example/OutlookGetAddintionalInfoForTemplateAndUserJson", RequestNamespace:="http://www.vendor.example/", ResponseNamespace:="http://www.vendor.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function OutlookGetAddintionalInfoForTemplateAndUserJson(ByVal processTemplateId As Integer, ByVal webUserId As Integer) As String
            ' The same two arguments, in the same order as the DataSet and Bin forms of this
            ' operation.
            Dim results() As Object = Me.Invoke("OutlookGetAddintionalInfoForTemplateAndUserJson", New Object() {processTemplateId, webUserId})
            ' The string is returned as received; any interpretation of its content is left to the
            ' caller.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub OutlookGetAddintionalInfoForTemplateAndUserJsonAsync(ByVal processTemplateId As Integer, ByVal webUserId As Integer)
            Me.OutlookGetAddintionalInfoForTemplateAndUserJsonAsync(processTemplateId, webUserId, Nothing)
        End Sub
        
        Public Overloads Sub OutlookGetAddintionalInfoForTemplateAndUserJsonAsync(ByVal processTemplateId As Integer, ByVal webUserId As Integer, ByVal userState As Object)
            If (Me.OutlookGetAddintionalInfoForTemplateAndUserJsonOperationCompleted Is Nothing) Then
                Me.OutlookGetAddintionalInfoForTemplateAndUserJsonOperationCompleted = AddressOf Me.OnOutlookGetAddintionalInfoForTemplateAndUserJsonOperationCompleted
            End If
            ' Several overlapping calls of this operation are told apart only by the user state
            ' each was started with.
            Me.InvokeAsync("OutlookGetAddintionalInfoForTemplateAndUserJson", New Object() {processTemplateId, webUserId}, Me.OutlookGetAddintionalInfoForTemplateAndUserJsonOperationCompleted, userState)
        End Sub
        
        Private Sub OnOutlookGetAddintionalInfoForTemplateAndUserJsonOperationCompleted(ByVal arg As Object)
            ' The subscriber check runs on the thread the completion was posted to, not the thread
            ' that started the call.
            If (Not (Me.OutlookGetAddintionalInfoForTemplateAndUserJsonCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent OutlookGetAddintionalInfoForTemplateAndUserJsonCompleted(Me, New OutlookGetAddintionalInfoForTemplateAndUserJsonCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes a reservation, a user and two Date values. The serializer writes each Date as
        ''' xs:dateTime, and its Kind decides the offset: Local sends the machine offset, Utc sends
        ''' Z, Unspecified sends none. For example, 14:00 local at UTC+1 goes out as
        ''' T14:00:00+01:00.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.vendor.example/OutlookEditBookingRecurrenceExcpetionData", RequestNamespace:="http://www.vendor.example/", ResponseNamespace:="http://www.vendor.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function OutlookEditBookingRecurrenceExcpetionData(ByVal reservationId As Integer, ByVal webUserId As Integer, ByVal originalOutlookDate As Date, ByVal newStart As Date) As System.Data.DataSet
            ' The four values must stay in declared order; originalOutlookDate precedes newStart,
            ' and swapping the two Date values would still compile.
            Dim results() As Object = Me.Invoke("OutlookEditBookingRecurrenceExcpetionData", New Object() {reservationId, webUserId, originalOutlookDate, newStart})
            ' The DataSet is built from the server's response, so its content depends entirely on
            ' what the service returns.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Overloads Sub OutlookEditBookingRecurrenceExcpetionDataAsync(ByVal reservationId As Integer, ByVal webUserId As Integer, ByVal originalOutlookDate As Date, ByVal newStart As Date)
            Me.OutlookEditBookingRecurrenceExcpetionDataAsync(reservationId, webUserId, originalOutlookDate, newStart, Nothing)
        End Sub
        
        ''' <summary>
        ''' Both Date arguments are boxed into the array when the call starts, so the values sent
        ''' are the ones the caller held at that moment.
        ''' </summary>
        Public Overloads Sub OutlookEditBookingRecurrenceExcpetionDataAsync(ByVal reservationId As Integer, ByVal webUserId As Integer, ByVal originalOutlookDate As Date, ByVal newStart As Date, ByVal userState As Object)
            If (Me.OutlookEditBookingRecurrenceExcpetionDataOperationCompleted Is Nothing) Then
                Me.OutlookEditBookingRecurrenceExcpetionDataOperationCompleted = AddressOf Me.OnOutlookEditBookingRecurrenceExcpetionDataOperationCompleted
            End If
            Me.InvokeAsync("OutlookEditBookingRecurrenceExcpetionData", New Object() {reservationId, webUserId, originalOutlookDate, newStart}, Me.OutlookEditBookingRecurrenceExcpetionDataOperationCompleted, userState)
        End Sub
        
        Private Sub OnOutlookEditBookingRecurrenceExcpetionDataOperationCompleted(ByVal arg As Object)
            ' This check mirrors the other handlers. A failed edit request raises the event with
            ' Error set only if someone is subscribed.
            If (Not (Me.OutlookEditBookingRecurrenceExcpetionDataCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent OutlookEditBookingRecurrenceExcpetionDataCompleted(Me, New OutlookEditBookingRecurrenceExcpetionDataCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The byte-array form of the recurrence-exception edit, with identical arguments and
        ''' identical Date serialization rules.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.vendor.example/OutlookEditBookingRecurrenceExcpetionDataBin", RequestNamespace:="http://www.vendor.example/", ResponseNamespace:="http://www.vendor.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function OutlookEditBookingRecurrenceExcpetionDataBin(ByVal reservationId As Integer, ByVal webUserId As Integer, ByVal originalOutlookDate As Date, ByVal newStart As Date) As <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> Byte()
            ' The name string must match this method exactly, including its spelling, for Invoke
            ' to find the right metadata.
            Dim results() As Object = Me.Invoke("OutlookEditBookingRecurrenceExcpetionDataBin", New Object() {reservationId, webUserId, originalOutlookDate, newStart})
            ' A missing response element yields Nothing here rather than an empty array.
            Return CType(results(0),Byte())
        End Function
        
        Public Overloads Sub OutlookEditBookingRecurrenceExcpetionDataBinAsync(ByVal reservationId As Integer, ByVal webUserId As Integer, ByVal originalOutlookDate As Date, ByVal newStart As Date)
            Me.OutlookEditBookingRecurrenceExcpetionDataBinAsync(reservationId, webUserId, originalOutlookDate, newStart, Nothing)
        End Sub
        
        ''' <summary>
        ''' The user state passed here comes back unchanged in the Completed event, which lets a
        ''' caller match the result to the exception being edited.
        ''' </summary>
        Public Overloads Sub OutlookEditBookingRecurrenceExcpetionDataBinAsync(ByVal reservationId As Integer, ByVal webUserId As Integer, ByVal originalOutlookDate As Date, ByVal newStart As Date, ByVal userState As Object)
            If (Me.OutlookEditBookingRecurrenceExcpetionDataBinOperationCompleted Is Nothing) Then
                Me.OutlookEditBookingRecurrenceExcpetionDataBinOperationCompleted = AddressOf Me.OnOutlookEditBookingRecurrenceExcpetionDataBinOperationCompleted
            End If
            Me.InvokeAsync("OutlookEditBookingRecurrenceExcpetionDataBin", New Object() {reservationId, webUserId, originalOutlookDate, newStart}, Me.OutlookEditBookingRecurrenceExcpetionDataBinOperationCompleted, userState)
        End Sub
        
        Private Sub OnOutlookEditBookingRecurrenceExcpetionDataBinOperationCompleted(ByVal arg As Object)
            If (Not (Me.OutlookEditBookingRecurrenceExcpetionDataBinCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent OutlookEditBookingRecurrenceExcpetionDataBinCompleted(Me, New OutlookEditBookingRecurrenceExcpetionDataBinCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The String form of the recurrence-exception edit, taking the same four arguments.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.vendor.example/OutlookEditBookingRecurrenceExcpetionDataJson", RequestNamespace:="http://www.vendor.example/", ResponseNamespace:="http://www.vendor.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function OutlookEditBookingRecurrenceExcpetionDataJson(ByVal reservationId As Integer, ByVal webUserId As Integer, ByVal originalOutlookDate As Date, ByVal newStart As Date) As String
            ' The request is identical to the DataSet and Bin forms; only the response element is
            ' read as text.
            Dim results() As Object = Me.Invoke("OutlookEditBookingRecurrenceExcpetionDataJson", New Object() {reservationId, webUserId, originalOutlookDate, newStart})
            ' The text is returned unparsed; Nothing means the response had no element.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub OutlookEditBookingRecurrenceExcpetionDataJsonAsync(ByVal reservationId As Integer, ByVal webUserId As Integer, ByVal originalOutlookDate As Date, ByVal newStart As Date)
            Me.OutlookEditBookingRecurrenceExcpetionDataJsonAsync(reservationId, webUserId, originalOutlookDate, newStart, Nothing)
        End Sub
        
        ''' <summary>
        ''' Overlapping edits of different reservations can run at once; only the user state
        ''' distinguishes their completions.
        ''' </summary>
        Public Overloads Sub OutlookEditBookingRecurrenceExcpetionDataJsonAsync(ByVal reservationId As Integer, ByVal webUserId As Integer, ByVal originalOutlookDate As Date, ByVal newStart As Date, ByVal userState As Object)
            If (Me.OutlookEditBookingRecurrenceExcpetionDataJsonOperationCompleted Is Nothing) Then
                Me.OutlookEditBookingRecurrenceExcpetionDataJsonOperationCompleted = AddressOf Me.OnOutlookEditBookingRecurrenceExcpetionDataJsonOperationCompleted
            End If
            Me.InvokeAsync("OutlookEditBookingRecurrenceExcpetionDataJson", New Object() {reservationId, webUserId, originalOutlookDate, newStart}, Me.OutlookEditBookingRecurrenceExcpetionDataJsonOperationCompleted, userState)
        End Sub
        
        Private Sub OnOutlookEditBookingRecurrenceExcpetionDataJsonOperationCompleted(ByVal arg As Object)
            If (Not (Me.OutlookEditBookingRecurrenceExcpetionDataJsonCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent OutlookEditBookingRecurrenceExcpetionDataJsonCompleted(Me, New OutlookEditBookingRecurrenceExcpetionDataJsonCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes three integers, processTemplateId, roomId and bookingId, sent as three child
        ''' elements in that order.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.vendor.example/OutlookGetAvailableServicesForRoom", RequestNamespace:="http://www.vendor.example/", ResponseNamespace:="http://www.vendor.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function OutlookGetAvailableServicesForRoom(ByVal processTemplateId As Integer, ByVal roomId As Integer, ByVal bookingId As Integer) As System.Data.DataSet
            ' Swapping any two of these Integer values compiles but asks for a different template,
            ' room or booking; keep the array in signature order.
            Dim results() As Object = Me.Invoke("OutlookGetAvailableServicesForRoom", New Object() {processTemplateId, roomId, bookingId})
            ' The result is a caller-owned DataSet, or Nothing when the response has no element.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Overloads Sub OutlookGetAvailableServicesForRoomAsync(ByVal processTemplateId As Integer, ByVal roomId As Integer, ByVal bookingId As Integer)
            Me.OutlookGetAvailableServicesForRoomAsync(processTemplateId, roomId, bookingId, Nothing)
        End Sub
        
        ''' <summary>
        ''' The lazy delegate for this operation is independent of the byte-array variant's, so each
        ''' raises only its own Completed event.
        ''' </summary>
        Public Overloads Sub OutlookGetAvailableServicesForRoomAsync(ByVal processTemplateId As Integer, ByVal roomId As Integer, ByVal bookingId As Integer, ByVal userState As Object)
            If (Me.OutlookGetAvailableServicesForRoomOperationCompleted Is Nothing) Then
                Me.OutlookGetAvailableServicesForRoomOperationCompleted = AddressOf Me.OnOutlookGetAvailableServicesForRoomOperationCompleted
            End If
            Me.InvokeAsync("OutlookGetAvailableServicesForRoom", New Object() {processTemplateId, roomId, bookingId}, Me.OutlookGetAvailableServicesForRoomOperationCompleted, userState)
        End Sub
        
        Private Sub OnOutlookGetAvailableServicesForRoomOperationCompleted(ByVal arg As Object)
            ' The result of a call finishing with no subscriber is dropped, as with every other
            ' operation here.
            If (Not (Me.OutlookGetAvailableServicesForRoomCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent OutlookGetAvailableServicesForRoomCompleted(Me, New OutlookGetAvailableServicesForRoomCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The byte-array form of the available-services request, with the same three integer
        ''' arguments.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.vendor.example/OutlookGetAvailableServicesForRoomBin", RequestNamespace:="http://www.vendor.example/", ResponseNamespace:="http://www.vendor.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function OutlookGetAvailableServicesForRoomBin(ByVal processTemplateId As Integer, ByVal roomId As Integer, ByVal bookingId As Integer) As <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> Byte()
            ' The name string selects this variant's metadata; it must stay identical to the
            ' method name.
            Dim results() As Object = Me.Invoke("OutlookGetAvailableServicesForRoomBin", New Object() {processTemplateId, roomId, bookingId})
            ' The response is decoded from base64, so callers receive raw bytes or Nothing.
            Return CType(results(0),Byte())
        End Function
        
        Public Overloads Sub OutlookGetAvailableServicesForRoomBinAsync(ByVal processTemplateId As Integer, ByVal roomId As Integer, ByVal bookingId As Integer)
            Me.OutlookGetAvailableServicesForRoomBinAsync(processTemplateId, roomId, bookingId, Nothing)
        End Sub
        
        ''' <summary>
        ''' Both Async overloads of this variant end in the same InvokeAsync call, differing only in
        ''' the user state.
        ''' </summary>
        Public Overloads Sub OutlookGetAvailableServicesForRoomBinAsync(ByVal processTemplateId As Integer, ByVal roomId As Integer, ByVal bookingId As Integer, ByVal userState As Object)
            If (Me.OutlookGetAvailableServicesForRoomBinOperationCompleted Is Nothing) Then
                Me.OutlookGetAvailableServicesForRoomBinOperationCompleted = AddressOf Me.OnOutlookGetAvailableServicesForRoomBinOperationCompleted
            End If
            Me.InvokeAsync("OutlookGetAvailableServicesForRoomBin", New Object() {processTemplateId, roomId, bookingId}, Me.OutlookGetAvailableServicesForRoomBinOperationCompleted, userState)
        End Sub
        
        Private Sub OnOutlookGetAvailableServicesForRoomBinOperationCompleted(ByVal arg As Object)
            ' As in every handler, raising the event depends on at least one subscriber being
            ' attached when the call completes.
            If (Not (Me.OutlookGetAvailableServicesForRoomBinCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent OutlookGetAvailableServicesForRoomBinCompleted(Me, New OutlookGetAvailableServicesForRoomBinCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
    End Class
    
End Namespace
