' Wraps a remote SOAP service's operations for room booking data, facility filters, room details,
' recurring-master updates and template parameters as client methods on a SoapHttpClientProtocol
' subclass. Each operation can be called two ways. A blocking function calls Invoke and casts the
' first result. A pair of Async subs starts a non-blocking call: the short overload forwards
' Nothing as user state to the long one, which calls InvokeAsync with a completion delegate cached
' in a field. When the exchange ends, the private completion handler repacks the framework's
' InvokeCompletedEventArgs into an operation-specific args object and raises the matching
' Completed event, but only if a handler is attached. Most operations come in variants returning a
' DataSet, a String or a base64 Byte array, and the variants of one operation send identical
' parameter lists.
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
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.vendor.example/OutlookGetBookDataBin", RequestNamespace:="http://www.vendor.example/", ResponseNamespace:="http://www.vendor.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function OutlookGetBookDataBin(ByVal buildingId As Integer, ByVal roomTypeId As Integer, ByVal floorId As Integer, ByVal processTemplateId As Integer, ByVal startDate As Date, ByVal endDate As Date, ByVal timezone As String, ByVal reservationId As Integer, ByVal webUserId As Integer, ByVal featuresXml As String, ByVal capacity As Integer, ByVal facilitiesXml As String, ByVal roomIds As String) As <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> Byte()
            ' Invoke blocks until the response arrives. It writes a wrapped document-literal body:
            ' one element named after the operation, whose children are these 13 values. The array
            ' is matched to this method's parameters by position, so reordering it, or adding a
            ' parameter to the signature but not here, sends wrong values or fails serialization.
            ' startDate and endDate go out as the Date values passed; nothing here converts them
            ' to the timezone string, which travels as a separate value.
            Dim results() As Object = Me.Invoke("OutlookGetBookDataBin", New Object() {buildingId, roomTypeId, floorId, processTemplateId, startDate, endDate, timezone, reservationId, webUserId, featuresXml, capacity, facilitiesXml, roomIds})
            ' results holds the return value first, then any out parameters; this operation has
            ' none, so index 0 is the whole answer. Because the return is marked base64Binary, the
            ' bytes travel as base64 text and are decoded before the cast, so a 300-byte payload
            ' arrives as 400 characters. A missing result yields Nothing here rather than an
            ' exception, so callers must check it.
            Return CType(results(0),Byte())
        End Function
        
        '''<remarks/>
        Public Overloads Sub OutlookGetBookDataBinAsync(ByVal buildingId As Integer, ByVal roomTypeId As Integer, ByVal floorId As Integer, ByVal processTemplateId As Integer, ByVal startDate As Date, ByVal endDate As Date, ByVal timezone As String, ByVal reservationId As Integer, ByVal webUserId As Integer, ByVal featuresXml As String, ByVal capacity As Integer, ByVal facilitiesXml As String, ByVal roomIds As String)
            ' Forwards Nothing as user state, so this call has no token that CancelAsync could
            ' target on its own.
            Me.OutlookGetBookDataBinAsync(buildingId, roomTypeId, floorId, processTemplateId, startDate, endDate, timezone, reservationId, webUserId, featuresXml, capacity, facilitiesXml, roomIds, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub OutlookGetBookDataBinAsync(ByVal buildingId As Integer, ByVal roomTypeId As Integer, ByVal floorId As Integer, ByVal processTemplateId As Integer, ByVal startDate As Date, ByVal endDate As Date, ByVal timezone As String, ByVal reservationId As Integer, ByVal webUserId As Integer, ByVal featuresXml As String, ByVal capacity As Integer, ByVal facilitiesXml As String, ByVal roomIds As String, ByVal userState As Object)
            ' The completion delegate is created only when the field is still Nothing and is then
            ' reused by every later asynchronous call on this proxy instance, instead of a new
            ' delegate being allocated each time.
            If (Me.OutlookGetBookDataBinOperationCompleted Is Nothing) Then
                Me.OutlookGetBookDataBinOperationCompleted = AddressOf Me.OnOutlookGetBookDataBinOperationCompleted
            End If
            ' InvokeAsync returns at once. When the exchange ends with success, a fault or a
            ' cancellation, the delegate runs through the synchronization context captured here,
            ' so a UI caller gets the Completed event on its own thread. A non-Nothing userState
            ' must not already belong to a pending call on this proxy, or InvokeAsync throws.
            Me.InvokeAsync("OutlookGetBookDataBin", New Object() {buildingId, roomTypeId, floorId, processTemplateId, startDate, endDate, timezone, reservationId, webUserId, featuresXml, capacity, facilitiesXml, roomIds}, Me.OutlookGetBookDataBinOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Reached only through the delegate handed to InvokeAsync, which is why arg can be cast to
        ''' InvokeCompletedEventArgs below without a type check.
        ''' </summary>
        Private Sub OnOutlookGetBookDataBinOperationCompleted(ByVal arg As Object)
            ' OutlookGetBookDataBinCompletedEvent is the event's hidden backing delegate, so it is
            ' Nothing while no handler is attached; in that case the outcome of the call,
            ' including any error, is silently dropped.
            If (Not (Me.OutlookGetBookDataBinCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results, Error, Cancelled and UserState pass through unchanged. A handler should
                ' therefore check Error and Cancelled first, because after a failure Results
                ' carries no usable answer.
                RaiseEvent OutlookGetBookDataBinCompleted(Me, New OutlookGetBookDataBinCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.vendor.example/OutlookGetBookDataJson", RequestNamespace:="http://www.vendor.example/", ResponseNamespace:="http://www.vendor.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function OutlookGetBookDataJson(ByVal buildingId As Integer, ByVal roomTypeId As Integer, ByVal floorId As Integer, ByVal processTemplateId As Integer, ByVal startDate As Date, ByVal endDate As Date, ByVal timezone As String, ByVal reservationId As Integer, ByVal webUserId As Integer, ByVal featuresXml As String, ByVal capacity As Integer, ByVal facilitiesXml As String, ByVal roomIds As String) As String
            ' Sends the same 13 parameters in the same order as OutlookGetBookDataBin; only the
            ' operation name and the return type differ, so a parameter added to one must be added
            ' to both.
            Dim results() As Object = Me.Invoke("OutlookGetBookDataJson", New Object() {buildingId, roomTypeId, floorId, processTemplateId, startDate, endDate, timezone, reservationId, webUserId, featuresXml, capacity, facilitiesXml, roomIds})
            ' The String is returned exactly as deserialized. Nothing here parses or validates it,
            ' so empty or malformed text reaches the caller unchanged, and a missing result comes
            ' back as Nothing.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub OutlookGetBookDataJsonAsync(ByVal buildingId As Integer, ByVal roomTypeId As Integer, ByVal floorId As Integer, ByVal processTemplateId As Integer, ByVal startDate As Date, ByVal endDate As Date, ByVal timezone As String, ByVal reservationId As Integer, ByVal webUserId As Integer, ByVal featuresXml As String, ByVal capacity As Integer, ByVal facilitiesXml As String, ByVal roomIds As String)
            ' Convenience overload for callers that never need to tell concurrent requests apart.
            Me.OutlookGetBookDataJsonAsync(buildingId, roomTypeId, floorId, processTemplateId, startDate, endDate, timezone, reservationId, webUserId, featuresXml, capacity, facilitiesXml, roomIds, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub OutlookGetBookDataJsonAsync(ByVal buildingId As Integer, ByVal roomTypeId As Integer, ByVal floorId As Integer, ByVal processTemplateId As Integer, ByVal startDate As Date, ByVal endDate As Date, ByVal timezone As String, ByVal reservationId As Integer, ByVal webUserId As Integer, ByVal featuresXml As String, ByVal capacity As Integer, ByVal facilitiesXml As String, ByVal roomIds As String, ByVal userState As Object)
            ' The cached field is per instance, so two Service objects each build their own
            ' completion delegate on first use.
            If (Me.OutlookGetBookDataJsonOperationCompleted Is Nothing) Then
                Me.OutlookGetBookDataJsonOperationCompleted = AddressOf Me.OnOutlookGetBookDataJsonOperationCompleted
            End If
            ' This argument array must match the synchronous call's array element for element,
            ' because both are serialized from the same method description looked up by the
            ' operation name.
            Me.InvokeAsync("OutlookGetBookDataJson", New Object() {buildingId, roomTypeId, floorId, processTemplateId, startDate, endDate, timezone, reservationId, webUserId, featuresXml, capacity, facilitiesXml, roomIds}, Me.OutlookGetBookDataJsonOperationCompleted, userState)
        End Sub
        
        Private Sub OnOutlookGetBookDataJsonOperationCompleted(ByVal arg As Object)
            ' With no subscriber the JSON response is discarded here.
            If (Not (Me.OutlookGetBookDataJsonCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The userState given to the long Async overload comes back unchanged, so a
                ' handler can match this response to its request when several are in flight.
                RaiseEvent OutlookGetBookDataJsonCompleted(Me, New OutlookGetBookDataJsonCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.vendor.example/OutlookGetFiltersForFacilities", RequestNamespace:="http://www.vendor.example/", ResponseNamespace:="http://www.vendor.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function OutlookGetFiltersForFacilities(ByVal facilitiesXml As String, ByVal processTemplateId As Integer, ByVal webUserId As Integer) As System.Data.DataSet
            ' facilitiesXml is sent as ordinary text, so its markup is escaped on the wire. "<a/>"
            ' travels as "&lt;a/&gt;" and is never merged into the SOAP body.
            Dim results() As Object = Me.Invoke("OutlookGetFiltersForFacilities", New Object() {facilitiesXml, processTemplateId, webUserId})
            ' The DataSet is rebuilt by the serializer from the schema and rows in the response.
            ' Its tables and columns are decided by the service, so callers must not assume a
            ' layout this client does not define.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub OutlookGetFiltersForFacilitiesAsync(ByVal facilitiesXml As String, ByVal processTemplateId As Integer, ByVal webUserId As Integer)
            ' Passes Nothing as userState; two overlapping calls made this way cannot be told
            ' apart in the Completed handler except by their results.
            Me.OutlookGetFiltersForFacilitiesAsync(facilitiesXml, processTemplateId, webUserId, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub OutlookGetFiltersForFacilitiesAsync(ByVal facilitiesXml As String, ByVal processTemplateId As Integer, ByVal webUserId As Integer, ByVal userState As Object)
            ' The completion field is filled on the first asynchronous call and kept for the
            ' lifetime of the proxy.
            If (Me.OutlookGetFiltersForFacilitiesOperationCompleted Is Nothing) Then
                Me.OutlookGetFiltersForFacilitiesOperationCompleted = AddressOf Me.OnOutlookGetFiltersForFacilitiesOperationCompleted
            End If
            ' Three values, in declaration order: facilitiesXml, processTemplateId, webUserId.
            ' Swapping the two Integer values would still serialize but would query with the wrong
            ' ids.
            Me.InvokeAsync("OutlookGetFiltersForFacilities", New Object() {facilitiesXml, processTemplateId, webUserId}, Me.OutlookGetFiltersForFacilitiesOperationCompleted, userState)
        End Sub
        
        Private Sub OnOutlookGetFiltersForFacilitiesOperationCompleted(ByVal arg As Object)
            ' Nothing is raised and no args object is built when no handler is subscribed.
            If (Not (Me.OutlookGetFiltersForFacilitiesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The cast above assumes the framework's completion args type; the repacked args
                ' keep its Error so a failed request is still reported to the handler.
                RaiseEvent OutlookGetFiltersForFacilitiesCompleted(Me, New OutlookGetFiltersForFacilitiesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.vendor.example/OutlookGetFiltersForFacilitiesJson", RequestNamespace:="http://www.vendor.example/", ResponseNamespace:="http://www.vendor.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function OutlookGetFiltersForFacilitiesJson(ByVal facilitiesXml As String, ByVal processTemplateId As Integer, ByVal webUserId As Integer) As String
            ' Same request as OutlookGetFiltersForFacilities, so facilitiesXml is sent the same
            ' way. Only the operation name and the String return type differ.
            Dim results() As Object = Me.Invoke("OutlookGetFiltersForFacilitiesJson", New Object() {facilitiesXml, processTemplateId, webUserId})
            ' Returns Nothing if the response carried no value; the text is not checked here.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub OutlookGetFiltersForFacilitiesJsonAsync(ByVal facilitiesXml As String, ByVal processTemplateId As Integer, ByVal webUserId As Integer)
            ' Delegates to the four-argument overload with no user state.
            Me.OutlookGetFiltersForFacilitiesJsonAsync(facilitiesXml, processTemplateId, webUserId, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub OutlookGetFiltersForFacilitiesJsonAsync(ByVal facilitiesXml As String, ByVal processTemplateId As Integer, ByVal webUserId As Integer, ByVal userState As Object)
            ' Creates the completion delegate once per proxy.
            If (Me.OutlookGetFiltersForFacilitiesJsonOperationCompleted Is Nothing) Then
                Me.OutlookGetFiltersForFacilitiesJsonOperationCompleted = AddressOf Me.OnOutlookGetFiltersForFacilitiesJsonOperationCompleted
            End If
            ' The operation name string must equal the name of the synchronous method declared for
            ' it, since InvokeAsync uses it to find the SOAP description and parameter layout.
            Me.InvokeAsync("OutlookGetFiltersForFacilitiesJson", New Object() {facilitiesXml, processTemplateId, webUserId}, Me.OutlookGetFiltersForFacilitiesJsonOperationCompleted, userState)
        End Sub
        
        Private Sub OnOutlookGetFiltersForFacilitiesJsonOperationCompleted(ByVal arg As Object)
            ' Skips the event when nobody listens.
            If (Not (Me.OutlookGetFiltersForFacilitiesJsonCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' A handler reading the result must first check Error, which holds any SOAP fault
                ' or transport failure from the exchange.
                RaiseEvent OutlookGetFiltersForFacilitiesJsonCompleted(Me, New OutlookGetFiltersForFacilitiesJsonCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.vendor.example/OutlookGetFiltersForFacilitiesBin", RequestNamespace:="http://www.vendor.example/", ResponseNamespace:="http://www.vendor.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function OutlookGetFiltersForFacilitiesBin(ByVal facilitiesXml As String, ByVal processTemplateId As Integer, ByVal webUserId As Integer) As <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> Byte()
            ' Identical three-value request to the DataSet and JSON variants of this operation.
            Dim results() As Object = Me.Invoke("OutlookGetFiltersForFacilitiesBin", New Object() {facilitiesXml, processTemplateId, webUserId})
            ' The base64 text in the response is decoded into this array before it reaches the
            ' caller; every 4 characters of text become at most 3 bytes.
            Return CType(results(0),Byte())
        End Function
        
        '''<remarks/>
        Public Overloads Sub OutlookGetFiltersForFacilitiesBinAsync(ByVal facilitiesXml As String, ByVal processTemplateId As Integer, ByVal webUserId As Integer)
            ' No user state, so this request cannot be cancelled on its own through CancelAsync.
            Me.OutlookGetFiltersForFacilitiesBinAsync(facilitiesXml, processTemplateId, webUserId, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub OutlookGetFiltersForFacilitiesBinAsync(ByVal facilitiesXml As String, ByVal processTemplateId As Integer, ByVal webUserId As Integer, ByVal userState As Object)
            ' The field stays set after the first call, so later calls skip this branch.
            If (Me.OutlookGetFiltersForFacilitiesBinOperationCompleted Is Nothing) Then
                Me.OutlookGetFiltersForFacilitiesBinOperationCompleted = AddressOf Me.OnOutlookGetFiltersForFacilitiesBinOperationCompleted
            End If
            ' Starts the request and returns immediately; the result arrives only through
            ' OutlookGetFiltersForFacilitiesBinCompleted.
            Me.InvokeAsync("OutlookGetFiltersForFacilitiesBin", New Object() {facilitiesXml, processTemplateId, webUserId}, Me.OutlookGetFiltersForFacilitiesBinOperationCompleted, userState)
        End Sub
        
        Private Sub OnOutlookGetFiltersForFacilitiesBinOperationCompleted(ByVal arg As Object)
            ' Without a subscriber the decoded bytes are discarded.
            If (Not (Me.OutlookGetFiltersForFacilitiesBinCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Cancelled is True when the call was aborted through CancelAsync; the result must
                ' not be read then.
                RaiseEvent OutlookGetFiltersForFacilitiesBinCompleted(Me, New OutlookGetFiltersForFacilitiesBinCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.vendor.example/OutlookGetRoomDetails", RequestNamespace:="http://www.vendor.example/", ResponseNamespace:="http://www.vendor.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function OutlookGetRoomDetails(ByVal roomId As Integer, ByVal webUserId As Integer) As System.Data.DataSet
            ' With roomId 5 and webUserId 12 the wrapper element carries two children holding 5
            ' and 12. Integers are written in invariant form, so the client's locale does not
            ' affect them.
            Dim results() As Object = Me.Invoke("OutlookGetRoomDetails", New Object() {roomId, webUserId})
            ' The room's data comes back as a DataSet whose tables the service defines.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub OutlookGetRoomDetailsAsync(ByVal roomId As Integer, ByVal webUserId As Integer)
            ' Short overload; forwards Nothing as user state.
            Me.OutlookGetRoomDetailsAsync(roomId, webUserId, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub OutlookGetRoomDetailsAsync(ByVal roomId As Integer, ByVal webUserId As Integer, ByVal userState As Object)
            ' First asynchronous call on this instance binds the completion handler.
            If (Me.OutlookGetRoomDetailsOperationCompleted Is Nothing) Then
                Me.OutlookGetRoomDetailsOperationCompleted = AddressOf Me.OnOutlookGetRoomDetailsOperationCompleted
            End If
            ' Sends the two ids in the same order as the synchronous OutlookGetRoomDetails.
            Me.InvokeAsync("OutlookGetRoomDetails", New Object() {roomId, webUserId}, Me.OutlookGetRoomDetailsOperationCompleted, userState)
        End Sub
        
        Private Sub OnOutlookGetRoomDetailsOperationCompleted(ByVal arg As Object)
            ' No event args are created when no handler is attached.
            If (Not (Me.OutlookGetRoomDetailsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Wraps the framework's completion data in the room-details args type for
                ' subscribers.
                RaiseEvent OutlookGetRoomDetailsCompleted(Me, New OutlookGetRoomDetailsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.vendor.example/OutlookGetRoomDetailsBin", RequestNamespace:="http://www.vendor.example/", ResponseNamespace:="http://www.vendor.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function OutlookGetRoomDetailsBin(ByVal roomId As Integer, ByVal webUserId As Integer) As <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> Byte()
            ' Same two-value request as OutlookGetRoomDetails; only the encoding of the answer
            ' differs.
            Dim results() As Object = Me.Invoke("OutlookGetRoomDetailsBin", New Object() {roomId, webUserId})
            ' A 0-length array and Nothing are distinct outcomes and should be handled separately
            ' by callers.
            Return CType(results(0),Byte())
        End Function
        
        '''<remarks/>
        Public Overloads Sub OutlookGetRoomDetailsBinAsync(ByVal roomId As Integer, ByVal webUserId As Integer)
            ' Forwards with no user state.
            Me.OutlookGetRoomDetailsBinAsync(roomId, webUserId, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub OutlookGetRoomDetailsBinAsync(ByVal roomId As Integer, ByVal webUserId As Integer, ByVal userState As Object)
            ' Reuses the cached delegate once set.
            If (Me.OutlookGetRoomDetailsBinOperationCompleted Is Nothing) Then
                Me.OutlookGetRoomDetailsBinOperationCompleted = AddressOf Me.OnOutlookGetRoomDetailsBinOperationCompleted
            End If
            ' Returns at once; the bytes arrive through OutlookGetRoomDetailsBinCompleted.
            Me.InvokeAsync("OutlookGetRoomDetailsBin", New Object() {roomId, webUserId}, Me.OutlookGetRoomDetailsBinOperationCompleted, userState)
        End Sub
        
        Private Sub OnOutlookGetRoomDetailsBinOperationCompleted(ByVal arg As Object)
            ' Dropped silently when unsubscribed.
            If (Not (Me.OutlookGetRoomDetailsBinCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Error, Cancelled and UserState are copied as received.
                RaiseEvent OutlookGetRoomDetailsBinCompleted(Me, New OutlookGetRoomDetailsBinCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.vendor.example/OutlookGetRoomDetailsJson", RequestNamespace:="http://www.vendor.example/", ResponseNamespace:="http://www.vendor.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function OutlookGetRoomDetailsJson(ByVal roomId As Integer, ByVal webUserId As Integer) As String
            ' Same request as the DataSet and binary room-details variants.
            Dim results() As Object = Me.Invoke("OutlookGetRoomDetailsJson", New Object() {roomId, webUserId})
            ' The text is returned as is, without parsing.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub OutlookGetRoomDetailsJsonAsync(ByVal roomId As Integer, ByVal webUserId As Integer)
            ' Forwards Nothing as user state.
            Me.OutlookGetRoomDetailsJsonAsync(roomId, webUserId, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub OutlookGetRoomDetailsJsonAsync(ByVal roomId As Integer, ByVal webUserId As Integer, ByVal userState As Object)
            ' Binds the completion delegate on first use only.
            If (Me.OutlookGetRoomDetailsJsonOperationCompleted Is Nothing) Then
                Me.OutlookGetRoomDetailsJsonOperationCompleted = AddressOf Me.OnOutlookGetRoomDetailsJsonOperationCompleted
            End If
            ' Parameters here must mirror OutlookGetRoomDetailsJson.
            Me.InvokeAsync("OutlookGetRoomDetailsJson", New Object() {roomId, webUserId}, Me.OutlookGetRoomDetailsJsonOperationCompleted, userState)
        End Sub
        
        Private Sub OnOutlookGetRoomDetailsJsonOperationCompleted(ByVal arg As Object)
            ' No subscriber means no event and no args object.
            If (Not (Me.OutlookGetRoomDetailsJsonCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Delivered on the context captured when the Async call was made.
                RaiseEvent OutlookGetRoomDetailsJsonCompleted(Me, New OutlookGetRoomDetailsJsonCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.vendor.example/OutlookUpdateRecurringMaster", RequestNamespace:="http://www.vendor.example/", ResponseNamespace:="http://www.vendor.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function OutlookUpdateRecurringMaster(ByVal reservationId As Integer, ByVal recurrencePatternChanged As Boolean, ByVal bookingsXml As String, ByVal canceledAndNewBookingsXml As String, ByVal webUserId As Integer, ByVal auditName As String, ByVal eventTypeId As Integer, ByVal eventName As String, ByVal attendance As Integer, ByVal billingReference As String, ByVal poNumber As String, ByVal billingShown As Boolean, ByVal poShown As Boolean, ByVal groupId As Integer) As System.Data.DataSet
            ' Fourteen values in declaration order. Booleans are written as true or false, so
            ' recurrencePatternChanged True travels as "true". bookingsXml and
            ' canceledAndNewBookingsXml are plain string parameters, so their markup is escaped as
            ' text, just like facilitiesXml. Reordering the several adjacent String or Boolean
            ' values would still serialize, but would send them into the wrong fields.
            Dim results() As Object = Me.Invoke("OutlookUpdateRecurringMaster", New Object() {reservationId, recurrencePatternChanged, bookingsXml, canceledAndNewBookingsXml, webUserId, auditName, eventTypeId, eventName, attendance, billingReference, poNumber, billingShown, poShown, groupId})
            ' The service's reply to the update comes back as a DataSet; this method does not
            ' inspect it to judge success.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub OutlookUpdateRecurringMasterAsync(ByVal reservationId As Integer, ByVal recurrencePatternChanged As Boolean, ByVal bookingsXml As String, ByVal canceledAndNewBookingsXml As String, ByVal webUserId As Integer, ByVal auditName As String, ByVal eventTypeId As Integer, ByVal eventName As String, ByVal attendance As Integer, ByVal billingReference As String, ByVal poNumber As String, ByVal billingShown As Boolean, ByVal poShown As Boolean, ByVal groupId As Integer)
            ' Passes all fourteen values through unchanged and adds Nothing as user state.
            Me.OutlookUpdateRecurringMasterAsync(reservationId, recurrencePatternChanged, bookingsXml, canceledAndNewBookingsXml, webUserId, auditName, eventTypeId, eventName, attendance, billingReference, poNumber, billingShown, poShown, groupId, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub OutlookUpdateRecurringMasterAsync(ByVal reservationId As Integer, ByVal recurrencePatternChanged As Boolean, ByVal bookingsXml As String, ByVal canceledAndNewBookingsXml As String, ByVal webUserId As Integer, ByVal auditName As String, ByVal eventTypeId As Integer, ByVal eventName As String, ByVal attendance As Integer, ByVal billingReference As String, ByVal poNumber As String, ByVal billingShown As Boolean, ByVal poShown As Boolean, ByVal groupId As Integer, ByVal userState As Object)
            ' Cached completion delegate, created on the first asynchronous update.
            If (Me.OutlookUpdateRecurringMasterOperationCompleted Is Nothing) Then
                Me.OutlookUpdateRecurringMasterOperationCompleted = AddressOf Me.OnOutlookUpdateRecurringMasterOperationCompleted
            End If
            ' A single pending call per non-Nothing userState; reusing a token before its
            ' Completed event fires makes InvokeAsync throw.
            Me.InvokeAsync("OutlookUpdateRecurringMaster", New Object() {reservationId, recurrencePatternChanged, bookingsXml, canceledAndNewBookingsXml, webUserId, auditName, eventTypeId, eventName, attendance, billingReference, poNumber, billingShown, poShown, groupId}, Me.OutlookUpdateRecurringMasterOperationCompleted, userState)
        End Sub
        
        Private Sub OnOutlookUpdateRecurringMasterOperationCompleted(ByVal arg As Object)
            ' An unsubscribed completion discards the update's outcome, including any fault.
            If (Not (Me.OutlookUpdateRecurringMasterCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Handlers should check Error before treating the update as applied.
                RaiseEvent OutlookUpdateRecurringMasterCompleted(Me, New OutlookUpdateRecurringMasterCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.vendor.example/OutlookUpdateRecurringMasterBin", RequestNamespace:="http://www.vendor.example/", ResponseNamespace:="http://www.vendor.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function OutlookUpdateRecurringMasterBin(ByVal reservationId As Integer, ByVal recurrencePatternChanged As Boolean, ByVal bookingsXml As String, ByVal canceledAndNewBookingsXml As String, ByVal webUserId As Integer, ByVal auditName As String, ByVal eventTypeId As Integer, ByVal eventName As String, ByVal attendance As Integer, ByVal billingReference As String, ByVal poNumber As String, ByVal billingShown As Boolean, ByVal poShown As Boolean, ByVal groupId As Integer) As <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> Byte()
            ' Same fourteen-value request as OutlookUpdateRecurringMaster, with the answer
            ' returned as decoded base64 bytes.
            Dim results() As Object = Me.Invoke("OutlookUpdateRecurringMasterBin", New Object() {reservationId, recurrencePatternChanged, bookingsXml, canceledAndNewBookingsXml, webUserId, auditName, eventTypeId, eventName, attendance, billingReference, poNumber, billingShown, poShown, groupId})
            ' Nothing if the response held no value.
            Return CType(results(0),Byte())
        End Function
        
        '''<remarks/>
        Public Overloads Sub OutlookUpdateRecurringMasterBinAsync(ByVal reservationId As Integer, ByVal recurrencePatternChanged As Boolean, ByVal bookingsXml As String, ByVal canceledAndNewBookingsXml As String, ByVal webUserId As Integer, ByVal auditName As String, ByVal eventTypeId As Integer, ByVal eventName As String, ByVal attendance As Integer, ByVal billingReference As String, ByVal poNumber As String, ByVal billingShown As Boolean, ByVal poShown As Boolean, ByVal groupId As Integer)
            ' Forwards with no user state.
            Me.OutlookUpdateRecurringMasterBinAsync(reservationId, recurrencePatternChanged, bookingsXml, canceledAndNewBookingsXml, webUserId, auditName, eventTypeId, eventName, attendance, billingReference, poNumber, billingShown, poShown, groupId, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub OutlookUpdateRecurringMasterBinAsync(ByVal reservationId As Integer, ByVal recurrencePatternChanged As Boolean, ByVal bookingsXml As String, ByVal canceledAndNewBookingsXml As String, ByVal webUserId As Integer, ByVal auditName As String, ByVal eventTypeId As Integer, ByVal eventName As String, ByVal attendance As Integer, ByVal billingReference As String, ByVal poNumber As String, ByVal billingShown As Boolean, ByVal poShown As Boolean, ByVal groupId As Integer, ByVal userState As Object)
            ' Created once per proxy.
            If (Me.OutlookUpdateRecurringMasterBinOperationCompleted Is Nothing) Then
                Me.OutlookUpdateRecurringMasterBinOperationCompleted = AddressOf Me.OnOutlookUpdateRecurringMasterBinOperationCompleted
            End If
            ' Array order must stay in step with OutlookUpdateRecurringMasterBin.
            Me.InvokeAsync("OutlookUpdateRecurringMasterBin", New Object() {reservationId, recurrencePatternChanged, bookingsXml, canceledAndNewBookingsXml, webUserId, auditName, eventTypeId, eventName, attendance, billingReference, poNumber, billingShown, poShown, groupId}, Me.OutlookUpdateRecurringMasterBinOperationCompleted, userState)
        End Sub
        
        Private Sub OnOutlookUpdateRecurringMasterBinOperationCompleted(ByVal arg As Object)
            ' No event without a subscriber.
            If (Not (Me.OutlookUpdateRecurringMasterBinCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Passes the framework's completion data through unchanged.
                RaiseEvent OutlookUpdateRecurringMasterBinCompleted(Me, New OutlookUpdateRecurringMasterBinCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.vendor.example/OutlookUpdateRecurringMasterJson", RequestNamespace:="http://www.vendor.example/", ResponseNamespace:="http://www.vendor.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function OutlookUpdateRecurringMasterJson(ByVal reservationId As Integer, ByVal recurrencePatternChanged As Boolean, ByVal bookingsXml As String, ByVal canceledAndNewBookingsXml As String, ByVal webUserId As Integer, ByVal auditName As String, ByVal eventTypeId As Integer, ByVal eventName As String, ByVal attendance As Integer, ByVal billingReference As String, ByVal poNumber As String, ByVal billingShown As Boolean, ByVal poShown As Boolean, ByVal groupId As Integer) As String
            ' Same fourteen-value request again, answered as text.
            Dim results() As Object = Me.Invoke("OutlookUpdateRecurringMasterJson", New Object() {reservationId, recurrencePatternChanged, bookingsXml, canceledAndNewBookingsXml, webUserId, auditName, eventTypeId, eventName, attendance, billingReference, poNumber, billingShown, poShown, groupId})
            ' Returned without parsing or validation.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub OutlookUpdateRecurringMasterJsonAsync(ByVal reservationId As Integer, ByVal recurrencePatternChanged As Boolean, ByVal bookingsXml As String, ByVal canceledAndNewBookingsXml As String, ByVal webUserId As Integer, ByVal auditName As String, ByVal eventTypeId As Integer, ByVal eventName As String, ByVal attendance As Integer, ByVal billingReference As String, ByVal poNumber As String, ByVal billingShown As Boolean, ByVal poShown As Boolean, ByVal groupId As Integer)
            ' Forwards Nothing as user state.
            Me.OutlookUpdateRecurringMasterJsonAsync(reservationId, recurrencePatternChanged, bookingsXml, canceledAndNewBookingsXml, webUserId, auditName, eventTypeId, eventName, attendance, billingReference, poNumber, billingShown, poShown, groupId, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub OutlookUpdateRecurringMasterJsonAsync(ByVal reservationId As Integer, ByVal recurrencePatternChanged As Boolean, ByVal bookingsXml As String, ByVal canceledAndNewBookingsXml As String, ByVal webUserId As Integer, ByVal auditName As String, ByVal eventTypeId As Integer, ByVal eventName As String, ByVal attendance As Integer, ByVal billingReference As String, ByVal poNumber As String, ByVal billingShown As Boolean, ByVal poShown As Boolean, ByVal groupId As Integer, ByVal userState As Object)
            ' Bound on first asynchronous use.
            If (Me.OutlookUpdateRecurringMasterJsonOperationCompleted Is Nothing) Then
                Me.OutlookUpdateRecurringMasterJsonOperationCompleted = AddressOf Me.OnOutlookUpdateRecurringMasterJsonOperationCompleted
            End If
            ' Must match OutlookUpdateRecurringMasterJson's parameter order.
            Me.InvokeAsync("OutlookUpdateRecurringMasterJson", New Object() {reservationId, recurrencePatternChanged, bookingsXml, canceledAndNewBookingsXml, webUserId, auditName, eventTypeId, eventName, attendance, billingReference, poNumber, billingShown, poShown, groupId}, Me.OutlookUpdateRecurringMasterJsonOperationCompleted, userState)
        End Sub
        
        Private Sub OnOutlookUpdateRecurringMasterJsonOperationCompleted(ByVal arg As Object)
            ' Skipped when no handler is attached.
            If (Not (Me.OutlookUpdateRecurringMasterJsonCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' UserState returns here unchanged so the handler can match request and reply.
                RaiseEvent OutlookUpdateRecurringMasterJsonCompleted(Me, New OutlookUpdateRecurringMasterJsonCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.vendor.example/OutlookGetTemplateParameters", RequestNamespace:="http://www.vendor.example/", ResponseNamespace:="http://www.vendor.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function OutlookGetTemplateParameters(ByVal processTemplateId As Integer) As System.Data.DataSet
            ' The simplest request here: one Integer in the wrapper element, so processTemplateId
            ' 7 is sent as a single child holding 7.
            Dim results() As Object = Me.Invoke("OutlookGetTemplateParameters", New Object() {processTemplateId})
            ' Only a DataSet form of this operation is offered; there is no String or byte
            ' variant.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub OutlookGetTemplateParametersAsync(ByVal processTemplateId As Integer)
            ' Forwards Nothing as user state.
            Me.OutlookGetTemplateParametersAsync(processTemplateId, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub OutlookGetTemplateParametersAsync(ByVal processTemplateId As Integer, ByVal userState As Object)
            ' Creates the completion delegate on the first call only.
            If (Me.OutlookGetTemplateParametersOperationCompleted Is Nothing) Then
                Me.OutlookGetTemplateParametersOperationCompleted = AddressOf Me.OnOutlookGetTemplateParametersOperationCompleted
            End If
            ' Starts the one-parameter request and returns immediately.
            Me.InvokeAsync("OutlookGetTemplateParameters", New Object() {processTemplateId}, Me.OutlookGetTemplateParametersOperationCompleted, userState)
        End Sub
        
        Private Sub OnOutlookGetTemplateParametersOperationCompleted(ByVal arg As Object)
            ' The template parameters are dropped if nothing is subscribed.
            If (Not (Me.OutlookGetTemplateParametersCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The repacked args carry any error from the exchange, so a handler must check it
                ' before reading the result.
                RaiseEvent OutlookGetTemplateParametersCompleted(Me, New OutlookGetTemplateParametersCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
    End Class
    
End Namespace
