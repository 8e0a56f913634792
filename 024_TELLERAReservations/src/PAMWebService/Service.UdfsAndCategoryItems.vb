' Client-side proxy calls to a SOAP web service for room services, category items,
' user-defined-field (UDF) editing and building category restrictions, added to the Service class
' as one part of a partial class built on SoapHttpClientProtocol. Each remote operation has the
' same four pieces: a blocking function that calls Invoke, a short async overload that passes no
' user state, a full async overload that calls InvokeAsync, and a private callback that turns the
' base class's completion into a typed event. Most operations come in threes: a DataSet result, a
' Bin variant returning base64-decoded bytes, and a Json variant returning a string. The lazily
' filled delegate fields and the completion events are shared per Service instance. A caller using
' the async forms must attach the matching Completed handler before starting the call, or the
' result is dropped.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace PAMWebService

    Partial Public Class Service
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol

        ''' <summary>
        ''' Document/literal with Wrapped parameters means the request body is one element named
        ''' after the operation, with one child element per parameter named after the VB parameter,
        ''' so renaming a parameter here changes what goes on the wire. The attribute also fixes the
        ''' SOAPAction header and the namespaces for request and response.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.vendor.example/OutlookGetAvailableServicesForRoomJson", RequestNamespace:="http://www.vendor.example/", ResponseNamespace:="http://www.vendor.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function OutlookGetAvailableServicesForRoomJson(ByVal processTemplateId As Integer, ByVal roomId As Integer, ByVal bookingId As Integer) As String
            ' Invoke finds the method's SOAP settings by the string name, so the string must match
            ' this function's own name. The array must follow the parameter order exactly. The
            ' call blocks until the response arrives; a SOAP fault surfaces as a SoapException and
            ' a transport failure as a WebException.
            Dim results() As Object = Me.Invoke("OutlookGetAvailableServicesForRoomJson", New Object() {processTemplateId, roomId, bookingId})
            ' The first slot of the results array holds the operation's return value. Any further
            ' slots would be out parameters, and this operation has none.
            Return CType(results(0), String)
        End Function

        ''' <summary>
        ''' Passing Nothing as user state lets several of these calls be outstanding at once. They
        ''' cannot be told apart in the Completed handler, and CancelAsync cannot target any one of
        ''' them.
        ''' </summary>
        Public Overloads Sub OutlookGetAvailableServicesForRoomJsonAsync(ByVal processTemplateId As Integer, ByVal roomId As Integer, ByVal bookingId As Integer)
            Me.OutlookGetAvailableServicesForRoomJsonAsync(processTemplateId, roomId, bookingId, Nothing)
        End Sub

        Public Overloads Sub OutlookGetAvailableServicesForRoomJsonAsync(ByVal processTemplateId As Integer, ByVal roomId As Integer, ByVal bookingId As Integer, ByVal userState As Object)
            ' The callback delegate is created on the first async call and then reused for every
            ' later call on this instance, so no new delegate is allocated per request.
            If (Me.OutlookGetAvailableServicesForRoomJsonOperationCompleted Is Nothing) Then
                Me.OutlookGetAvailableServicesForRoomJsonOperationCompleted = AddressOf Me.OnOutlookGetAvailableServicesForRoomJsonOperationCompleted
            End If
            ' InvokeAsync returns at once and later hands an InvokeCompletedEventArgs to the
            ' delegate above. A non-Nothing userState must be unique among this instance's
            ' outstanding calls; the base class rejects a duplicate.
            Me.InvokeAsync("OutlookGetAvailableServicesForRoomJson", New Object() {processTemplateId, roomId, bookingId}, Me.OutlookGetAvailableServicesForRoomJsonOperationCompleted, userState)
        End Sub

        ''' <summary>
        ''' Runs when the async call finishes, whether it succeeded, faulted or was cancelled. It
        ''' adapts the untyped completion argument into the operation-specific event.
        ''' </summary>
        Private Sub OnOutlookGetAvailableServicesForRoomJsonOperationCompleted(ByVal arg As Object)
            ' OutlookGetAvailableServicesForRoomJsonCompletedEvent is the hidden backing field VB
            ' creates for the event. If it is Nothing, no handler is attached, and the result,
            ' including any error, is silently discarded.
            If (Not (Me.OutlookGetAvailableServicesForRoomJsonCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results, Error, Cancelled and UserState are passed through unchanged. A handler
                ' should check Error and Cancelled before using the result, and can use UserState
                ' to match this completion to the call that started it.
                RaiseEvent OutlookGetAvailableServicesForRoomJsonCompleted(Me, New OutlookGetAvailableServicesForRoomJsonCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' This operation returns the category's items as a DataSet. It takes eight arguments that
        ''' describe the category, the room, the event window, the process template, the setup
        ''' count, the web user and the reservation.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.vendor.example/OutlookGetItemsForCategory", RequestNamespace:="http://www.vendor.example/", ResponseNamespace:="http://www.vendor.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function OutlookGetItemsForCategory(ByVal categoryId As Integer, ByVal roomId As Integer, ByVal eventStart As Date, ByVal eventEnd As Date, ByVal processTemplateId As Integer, ByVal setupCount As Integer, ByVal webUserId As Integer, ByVal reservationId As Integer) As System.Data.DataSet
            ' The two Date arguments are sent as xsd:dateTime. Their DateTime Kind decides whether
            ' a time-zone offset is written, so Local, Utc and Unspecified values of the same
            ' clock time can reach the server differently.
            Dim results() As Object = Me.Invoke("OutlookGetItemsForCategory", New Object() {categoryId, roomId, eventStart, eventEnd, processTemplateId, setupCount, webUserId, reservationId})
            ' The DataSet is rebuilt from the schema and data carried in the response XML. A null
            ' response element gives Nothing, so callers should check before reading tables.
            Return CType(results(0), System.Data.DataSet)
        End Function

        ''' <summary>
        ''' This is the convenience form with no user state. It forwards all eight values in the
        ''' same order to the full overload.
        ''' </summary>
        Public Overloads Sub OutlookGetItemsForCategoryAsync(ByVal categoryId As Integer, ByVal roomId As Integer, ByVal eventStart As Date, ByVal eventEnd As Date, ByVal processTemplateId As Integer, ByVal setupCount As Integer, ByVal webUserId As Integer, ByVal reservationId As Integer)
            Me.OutlookGetItemsForCategoryAsync(categoryId, roomId, eventStart, eventEnd, processTemplateId, setupCount, webUserId, reservationId, Nothing)
        End Sub

        ''' <summary>
        ''' This is the full async form. The argument array built below must stay in step with the
        ''' synchronous version's array, because both go to the same remote operation through the
        ''' same Invoke pipeline.
        ''' </summary>
        Public Overloads Sub OutlookGetItemsForCategoryAsync(ByVal categoryId As Integer, ByVal roomId As Integer, ByVal eventStart As Date, ByVal eventEnd As Date, ByVal processTemplateId As Integer, ByVal setupCount As Integer, ByVal webUserId As Integer, ByVal reservationId As Integer, ByVal userState As Object)
            ' The delegate field is created lazily, as in the other operations. Each operation
            ' keeps its own field, so completions of different operations never share a callback.
            If (Me.OutlookGetItemsForCategoryOperationCompleted Is Nothing) Then
                Me.OutlookGetItemsForCategoryOperationCompleted = AddressOf Me.OnOutlookGetItemsForCategoryOperationCompleted
            End If
            ' Completion arrives through OnOutlookGetItemsForCategoryOperationCompleted.
            ' Parameters are matched by position, so swapping eventStart and eventEnd here would
            ' send the dates to the wrong elements without any error.
            Me.InvokeAsync("OutlookGetItemsForCategory", New Object() {categoryId, roomId, eventStart, eventEnd, processTemplateId, setupCount, webUserId, reservationId}, Me.OutlookGetItemsForCategoryOperationCompleted, userState)
        End Sub

        Private Sub OnOutlookGetItemsForCategoryOperationCompleted(ByVal arg As Object)
            ' If no OutlookGetItemsForCategoryCompleted handler is attached, both the DataSet and
            ' any fault are dropped.
            If (Not (Me.OutlookGetItemsForCategoryCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The typed event args wrap the raw Results array. The DataSet is the first
                ' element of that array.
                RaiseEvent OutlookGetItemsForCategoryCompleted(Me, New OutlookGetItemsForCategoryCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' The Bin variant of the category-items call takes the same eight arguments. The
        ''' base64Binary data type on the return value makes the serializer decode the response
        ''' element's base64 text into the returned byte array.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.vendor.example/OutlookGetItemsForCategoryBin", RequestNamespace:="http://www.vendor.example/", ResponseNamespace:="http://www.vendor.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function OutlookGetItemsForCategoryBin(ByVal categoryId As Integer, ByVal roomId As Integer, ByVal eventStart As Date, ByVal eventEnd As Date, ByVal processTemplateId As Integer, ByVal setupCount As Integer, ByVal webUserId As Integer, ByVal reservationId As Integer) As <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> Byte()
            ' The operation name and argument order repeat the DataSet variant's. Only the action
            ' and the return type differ, so the three variants must be changed together.
            Dim results() As Object = Me.Invoke("OutlookGetItemsForCategoryBin", New Object() {categoryId, roomId, eventStart, eventEnd, processTemplateId, setupCount, webUserId, reservationId})
            ' The cast gives the decoded bytes as they are. How those bytes are laid out is not
            ' interpreted anywhere in this class.
            Return CType(results(0), Byte())
        End Function

        ''' <summary>
        ''' This overload passes Nothing as state to the full overload. Every call made this way
        ''' reports completion with a Nothing UserState.
        ''' </summary>
        Public Overloads Sub OutlookGetItemsForCategoryBinAsync(ByVal categoryId As Integer, ByVal roomId As Integer, ByVal eventStart As Date, ByVal eventEnd As Date, ByVal processTemplateId As Integer, ByVal setupCount As Integer, ByVal webUserId As Integer, ByVal reservationId As Integer)
            Me.OutlookGetItemsForCategoryBinAsync(categoryId, roomId, eventStart, eventEnd, processTemplateId, setupCount, webUserId, reservationId, Nothing)
        End Sub

        ''' <summary>
        ''' This is the full async Bin call. A caller that runs several category lookups at once
        ''' should pass a distinct userState to each, so completions can be matched.
        ''' </summary>
        Public Overloads Sub OutlookGetItemsForCategoryBinAsync(ByVal categoryId As Integer, ByVal roomId As Integer, ByVal eventStart As Date, ByVal eventEnd As Date, ByVal processTemplateId As Integer, ByVal setupCount As Integer, ByVal webUserId As Integer, ByVal reservationId As Integer, ByVal userState As Object)
            ' The first Bin async call on the instance creates the delegate, and later calls reuse
            ' it.
            If (Me.OutlookGetItemsForCategoryBinOperationCompleted Is Nothing) Then
                Me.OutlookGetItemsForCategoryBinOperationCompleted = AddressOf Me.OnOutlookGetItemsForCategoryBinOperationCompleted
            End If
            ' The operation name string selects the Bin method's SOAP settings, so it must stay
            ' identical to the synchronous function's name.
            Me.InvokeAsync("OutlookGetItemsForCategoryBin", New Object() {categoryId, roomId, eventStart, eventEnd, processTemplateId, setupCount, webUserId, reservationId}, Me.OutlookGetItemsForCategoryBinOperationCompleted, userState)
        End Sub

        Private Sub OnOutlookGetItemsForCategoryBinOperationCompleted(ByVal arg As Object)
            ' The completion is dropped when no OutlookGetItemsForCategoryBinCompleted handler
            ' exists.
            If (Not (Me.OutlookGetItemsForCategoryBinCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The byte array, if any, stays inside Results until the handler reads it through
                ' the typed args.
                RaiseEvent OutlookGetItemsForCategoryBinCompleted(Me, New OutlookGetItemsForCategoryBinCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' The Json variant returns the service's JSON text as a plain string. Nothing in this
        ''' class parses or validates it.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.vendor.example/OutlookGetItemsForCategoryJson", RequestNamespace:="http://www.vendor.example/", ResponseNamespace:="http://www.vendor.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function OutlookGetItemsForCategoryJson(ByVal categoryId As Integer, ByVal roomId As Integer, ByVal eventStart As Date, ByVal eventEnd As Date, ByVal processTemplateId As Integer, ByVal setupCount As Integer, ByVal webUserId As Integer, ByVal reservationId As Integer) As String
            ' Same eight arguments in the same order as the other two category-item variants.
            Dim results() As Object = Me.Invoke("OutlookGetItemsForCategoryJson", New Object() {categoryId, roomId, eventStart, eventEnd, processTemplateId, setupCount, webUserId, reservationId})
            ' A null response element gives Nothing, not an empty string.
            Return CType(results(0), String)
        End Function

        ''' <summary>
        ''' The no-state overload simply delegates to the full one.
        ''' </summary>
        Public Overloads Sub OutlookGetItemsForCategoryJsonAsync(ByVal categoryId As Integer, ByVal roomId As Integer, ByVal eventStart As Date, ByVal eventEnd As Date, ByVal processTemplateId As Integer, ByVal setupCount As Integer, ByVal webUserId As Integer, ByVal reservationId As Integer)
            Me.OutlookGetItemsForCategoryJsonAsync(categoryId, roomId, eventStart, eventEnd, processTemplateId, setupCount, webUserId, reservationId, Nothing)
        End Sub

        ''' <summary>
        ''' This is the full async Json call. Its argument array must match the one in
        ''' OutlookGetItemsForCategoryJson.
        ''' </summary>
        Public Overloads Sub OutlookGetItemsForCategoryJsonAsync(ByVal categoryId As Integer, ByVal roomId As Integer, ByVal eventStart As Date, ByVal eventEnd As Date, ByVal processTemplateId As Integer, ByVal setupCount As Integer, ByVal webUserId As Integer, ByVal reservationId As Integer, ByVal userState As Object)
            ' The delegate is created lazily and kept for the instance's lifetime.
            If (Me.OutlookGetItemsForCategoryJsonOperationCompleted Is Nothing) Then
                Me.OutlookGetItemsForCategoryJsonOperationCompleted = AddressOf Me.OnOutlookGetItemsForCategoryJsonOperationCompleted
            End If
            ' InvokeAsync returns immediately. The JSON text arrives later in
            ' OutlookGetItemsForCategoryJsonCompleted.
            Me.InvokeAsync("OutlookGetItemsForCategoryJson", New Object() {categoryId, roomId, eventStart, eventEnd, processTemplateId, setupCount, webUserId, reservationId}, Me.OutlookGetItemsForCategoryJsonOperationCompleted, userState)
        End Sub

        Private Sub OnOutlookGetItemsForCategoryJsonOperationCompleted(ByVal arg As Object)
            ' With no handler attached, the JSON result and any error are ignored.
            If (Not (Me.OutlookGetItemsForCategoryJsonCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The event args keep the raw result array, whose first element is the JSON
                ' string.
                RaiseEvent OutlookGetItemsForCategoryJsonCompleted(Me, New OutlookGetItemsForCategoryJsonCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' This single-argument operation returns a Boolean for a web template id. It has no
        ''' DataSet, Bin or Json siblings.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.vendor.example/OutlookCanEditReservationUdfs", RequestNamespace:="http://www.vendor.example/", ResponseNamespace:="http://www.vendor.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function OutlookCanEditReservationUdfs(ByVal webTemplateId As Integer) As Boolean
            ' The one-element array carries webTemplateId as the only child of the wrapped request
            ' element.
            Dim results() As Object = Me.Invoke("OutlookCanEditReservationUdfs", New Object() {webTemplateId})
            ' CType unboxes the Boolean that the response deserializer produced.
            Return CType(results(0), Boolean)
        End Function

        ''' <summary>
        ''' Passes Nothing as userState, so overlapping calls made this way cannot be told apart on
        ''' completion.
        ''' </summary>
        Public Overloads Sub OutlookCanEditReservationUdfsAsync(ByVal webTemplateId As Integer)
            Me.OutlookCanEditReservationUdfsAsync(webTemplateId, Nothing)
        End Sub

        ''' <summary>
        ''' This is the full async form of the Boolean check. Start it only after attaching
        ''' OutlookCanEditReservationUdfsCompleted.
        ''' </summary>
        Public Overloads Sub OutlookCanEditReservationUdfsAsync(ByVal webTemplateId As Integer, ByVal userState As Object)
            ' The delegate field is created lazily, once per instance.
            If (Me.OutlookCanEditReservationUdfsOperationCompleted Is Nothing) Then
                Me.OutlookCanEditReservationUdfsOperationCompleted = AddressOf Me.OnOutlookCanEditReservationUdfsOperationCompleted
            End If
            ' Completion is routed to OnOutlookCanEditReservationUdfsOperationCompleted below.
            Me.InvokeAsync("OutlookCanEditReservationUdfs", New Object() {webTemplateId}, Me.OutlookCanEditReservationUdfsOperationCompleted, userState)
        End Sub

        Private Sub OnOutlookCanEditReservationUdfsOperationCompleted(ByVal arg As Object)
            ' If no handler is attached, the Boolean answer never reaches any caller.
            If (Not (Me.OutlookCanEditReservationUdfsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' A handler must check Error before trusting the Boolean, because a failed call
                ' carries no valid result.
                RaiseEvent OutlookCanEditReservationUdfsCompleted(Me, New OutlookCanEditReservationUdfsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' This operation returns a DataSet for a parent id, a parent type id and a list of UDF
        ''' items. The list is passed as a single XML string rather than as typed objects.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.vendor.example/OutlookEditDependentUDFs", RequestNamespace:="http://www.vendor.example/", ResponseNamespace:="http://www.vendor.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function OutlookEditDependentUDFs(ByVal parentId As Integer, ByVal parentTypeId As Integer, ByVal udfItemsListXml As String) As System.Data.DataSet
            ' udfItemsListXml travels as string content, so the serializer escapes its markup
            ' inside the parameter element. The server receives it as text, not as nested XML
            ' nodes.
            Dim results() As Object = Me.Invoke("OutlookEditDependentUDFs", New Object() {parentId, parentTypeId, udfItemsListXml})
            ' The result comes back as a DataSet built from the response. Check for Nothing when
            ' the service returns no element.
            Return CType(results(0), System.Data.DataSet)
        End Function

        ''' <summary>
        ''' This overload forwards with Nothing state.
        ''' </summary>
        Public Overloads Sub OutlookEditDependentUDFsAsync(ByVal parentId As Integer, ByVal parentTypeId As Integer, ByVal udfItemsListXml As String)
            Me.OutlookEditDependentUDFsAsync(parentId, parentTypeId, udfItemsListXml, Nothing)
        End Sub

        ''' <summary>
        ''' This is the full async form. The XML string is sent as is, with no check here that it is
        ''' well formed.
        ''' </summary>
        Public Overloads Sub OutlookEditDependentUDFsAsync(ByVal parentId As Integer, ByVal parentTypeId As Integer, ByVal udfItemsListXml As String, ByVal userState As Object)
            ' The delegate is created on first use and then reused.
            If (Me.OutlookEditDependentUDFsOperationCompleted Is Nothing) Then
                Me.OutlookEditDependentUDFsOperationCompleted = AddressOf Me.OnOutlookEditDependentUDFsOperationCompleted
            End If
            ' The argument order (parentId, parentTypeId, udfItemsListXml) must match the
            ' synchronous call.
            Me.InvokeAsync("OutlookEditDependentUDFs", New Object() {parentId, parentTypeId, udfItemsListXml}, Me.OutlookEditDependentUDFsOperationCompleted, userState)
        End Sub

        Private Sub OnOutlookEditDependentUDFsOperationCompleted(ByVal arg As Object)
            ' Without an OutlookEditDependentUDFsCompleted handler, the DataSet and any error are
            ' dropped.
            If (Not (Me.OutlookEditDependentUDFsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results are passed through untouched, with the DataSet in the first slot.
                RaiseEvent OutlookEditDependentUDFsCompleted(Me, New OutlookEditDependentUDFsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' The Bin variant of the dependent-UDF call returns bytes decoded from the base64Binary
        ''' response element.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.vendor.example/OutlookEditDependentUDFsBin", RequestNamespace:="http://www.vendor.example/", ResponseNamespace:="http://www.vendor.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function OutlookEditDependentUDFsBin(ByVal parentId As Integer, ByVal parentTypeId As Integer, ByVal udfItemsListXml As String) As <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> Byte()
            ' Same three arguments as the DataSet and Json variants, in the same order.
            Dim results() As Object = Me.Invoke("OutlookEditDependentUDFsBin", New Object() {parentId, parentTypeId, udfItemsListXml})
            ' The decoded byte array is returned without further processing.
            Return CType(results(0), Byte())
        End Function

        ''' <summary>
        ''' The no-state overload delegates to the full Bin async overload.
        ''' </summary>
        Public Overloads Sub OutlookEditDependentUDFsBinAsync(ByVal parentId As Integer, ByVal parentTypeId As Integer, ByVal udfItemsListXml As String)
            Me.OutlookEditDependentUDFsBinAsync(parentId, parentTypeId, udfItemsListXml, Nothing)
        End Sub

        ''' <summary>
        ''' This is the full async Bin call for dependent UDFs. Use a unique userState when several
        ''' of these calls overlap.
        ''' </summary>
        Public Overloads Sub OutlookEditDependentUDFsBinAsync(ByVal parentId As Integer, ByVal parentTypeId As Integer, ByVal udfItemsListXml As String, ByVal userState As Object)
            ' The delegate is created lazily, per instance.
            If (Me.OutlookEditDependentUDFsBinOperationCompleted Is Nothing) Then
                Me.OutlookEditDependentUDFsBinOperationCompleted = AddressOf Me.OnOutlookEditDependentUDFsBinOperationCompleted
            End If
            ' The string name selects the Bin operation's SOAP settings and must match the
            ' synchronous function's name.
            Me.InvokeAsync("OutlookEditDependentUDFsBin", New Object() {parentId, parentTypeId, udfItemsListXml}, Me.OutlookEditDependentUDFsBinOperationCompleted, userState)
        End Sub

        Private Sub OnOutlookEditDependentUDFsBinOperationCompleted(ByVal arg As Object)
            ' Completion is ignored if no handler is attached.
            If (Not (Me.OutlookEditDependentUDFsBinCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The bytes sit in the first element of Results inside the typed args.
                RaiseEvent OutlookEditDependentUDFsBinCompleted(Me, New OutlookEditDependentUDFsBinCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' The Json variant returns the service's JSON text unparsed.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.vendor.example/OutlookEditDependentUDFsJson", RequestNamespace:="http://www.vendor.example/", ResponseNamespace:="http://www.vendor.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function OutlookEditDependentUDFsJson(ByVal parentId As Integer, ByVal parentTypeId As Integer, ByVal udfItemsListXml As String) As String
            ' Same argument list as the other dependent-UDF variants. The XML string is escaped in
            ' transit, as with them.
            Dim results() As Object = Me.Invoke("OutlookEditDependentUDFsJson", New Object() {parentId, parentTypeId, udfItemsListXml})
            ' A null response element gives Nothing rather than an empty string.
            Return CType(results(0), String)
        End Function

        ''' <summary>
        ''' This overload forwards with Nothing state.
        ''' </summary>
        Public Overloads Sub OutlookEditDependentUDFsJsonAsync(ByVal parentId As Integer, ByVal parentTypeId As Integer, ByVal udfItemsListXml As String)
            Me.OutlookEditDependentUDFsJsonAsync(parentId, parentTypeId, udfItemsListXml, Nothing)
        End Sub

        ''' <summary>
        ''' This is the full async Json form. Attach OutlookEditDependentUDFsJsonCompleted before
        ''' calling it.
        ''' </summary>
        Public Overloads Sub OutlookEditDependentUDFsJsonAsync(ByVal parentId As Integer, ByVal parentTypeId As Integer, ByVal udfItemsListXml As String, ByVal userState As Object)
            ' The delegate is built on first use and then reused.
            If (Me.OutlookEditDependentUDFsJsonOperationCompleted Is Nothing) Then
                Me.OutlookEditDependentUDFsJsonOperationCompleted = AddressOf Me.OnOutlookEditDependentUDFsJsonOperationCompleted
            End If
            ' The call returns immediately, and the JSON string arrives later through the
            ' completion event.
            Me.InvokeAsync("OutlookEditDependentUDFsJson", New Object() {parentId, parentTypeId, udfItemsListXml}, Me.OutlookEditDependentUDFsJsonOperationCompleted, userState)
        End Sub

        Private Sub OnOutlookEditDependentUDFsJsonOperationCompleted(ByVal arg As Object)
            ' With no handler, the JSON result is dropped.
            If (Not (Me.OutlookEditDependentUDFsJsonCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The JSON string is the first element of the forwarded Results.
                RaiseEvent OutlookEditDependentUDFsJsonCompleted(Me, New OutlookEditDependentUDFsJsonCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' This operation returns a DataSet of definition edit items for a UDF type. showNone is
        ''' sent to the server as an xsd:boolean value.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.vendor.example/OutlookUDFDefinitionEditItems", RequestNamespace:="http://www.vendor.example/", ResponseNamespace:="http://www.vendor.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function OutlookUDFDefinitionEditItems(ByVal udfTypeId As Integer, ByVal showNone As Boolean) As System.Data.DataSet
            ' The array order is udfTypeId then showNone, matching the wrapped request's child
            ' elements.
            Dim results() As Object = Me.Invoke("OutlookUDFDefinitionEditItems", New Object() {udfTypeId, showNone})
            ' The result is the DataSet read from the response, or Nothing if the element is null.
            Return CType(results(0), System.Data.DataSet)
        End Function

        ''' <summary>
        ''' This overload supplies Nothing as user state.
        ''' </summary>
        Public Overloads Sub OutlookUDFDefinitionEditItemsAsync(ByVal udfTypeId As Integer, ByVal showNone As Boolean)
            Me.OutlookUDFDefinitionEditItemsAsync(udfTypeId, showNone, Nothing)
        End Sub

        ''' <summary>
        ''' This is the full async DataSet form of the UDF definition lookup.
        ''' </summary>
        Public Overloads Sub OutlookUDFDefinitionEditItemsAsync(ByVal udfTypeId As Integer, ByVal showNone As Boolean, ByVal userState As Object)
            ' The delegate field is filled once per instance.
            If (Me.OutlookUDFDefinitionEditItemsOperationCompleted Is Nothing) Then
                Me.OutlookUDFDefinitionEditItemsOperationCompleted = AddressOf Me.OnOutlookUDFDefinitionEditItemsOperationCompleted
            End If
            ' The result is delivered to OnOutlookUDFDefinitionEditItemsOperationCompleted.
            Me.InvokeAsync("OutlookUDFDefinitionEditItems", New Object() {udfTypeId, showNone}, Me.OutlookUDFDefinitionEditItemsOperationCompleted, userState)
        End Sub

        Private Sub OnOutlookUDFDefinitionEditItemsOperationCompleted(ByVal arg As Object)
            ' No attached handler means the DataSet and any fault are discarded.
            If (Not (Me.OutlookUDFDefinitionEditItemsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Typed args wrap the raw result array, error, cancel flag and state.
                RaiseEvent OutlookUDFDefinitionEditItemsCompleted(Me, New OutlookUDFDefinitionEditItemsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' The Bin variant's response element is base64 text that the serializer decodes into the
        ''' returned byte array.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.vendor.example/OutlookUDFDefinitionEditItemsBin", RequestNamespace:="http://www.vendor.example/", ResponseNamespace:="http://www.vendor.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function OutlookUDFDefinitionEditItemsBin(ByVal udfTypeId As Integer, ByVal showNone As Boolean) As <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> Byte()
            ' Same two arguments, in the same order, as the DataSet and Json siblings.
            Dim results() As Object = Me.Invoke("OutlookUDFDefinitionEditItemsBin", New Object() {udfTypeId, showNone})
            ' The decoded bytes are returned uninterpreted.
            Return CType(results(0), Byte())
        End Function

        ''' <summary>
        ''' This overload forwards with Nothing state.
        ''' </summary>
        Public Overloads Sub OutlookUDFDefinitionEditItemsBinAsync(ByVal udfTypeId As Integer, ByVal showNone As Boolean)
            Me.OutlookUDFDefinitionEditItemsBinAsync(udfTypeId, showNone, Nothing)
        End Sub

        ''' <summary>
        ''' This is the full async Bin form. Pass a distinct userState per call when calls overlap.
        ''' </summary>
        Public Overloads Sub OutlookUDFDefinitionEditItemsBinAsync(ByVal udfTypeId As Integer, ByVal showNone As Boolean, ByVal userState As Object)
            ' The delegate is created lazily.
            If (Me.OutlookUDFDefinitionEditItemsBinOperationCompleted Is Nothing) Then
                Me.OutlookUDFDefinitionEditItemsBinOperationCompleted = AddressOf Me.OnOutlookUDFDefinitionEditItemsBinOperationCompleted
            End If
            ' The operation name string must match the synchronous Bin function's name.
            Me.InvokeAsync("OutlookUDFDefinitionEditItemsBin", New Object() {udfTypeId, showNone}, Me.OutlookUDFDefinitionEditItemsBinOperationCompleted, userState)
        End Sub

        Private Sub OnOutlookUDFDefinitionEditItemsBinOperationCompleted(ByVal arg As Object)
            ' Completion is dropped without a handler.
            If (Not (Me.OutlookUDFDefinitionEditItemsBinCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The bytes travel in the first slot of Results.
                RaiseEvent OutlookUDFDefinitionEditItemsBinCompleted(Me, New OutlookUDFDefinitionEditItemsBinCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' The Json variant returns JSON text that is not parsed here.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.vendor.example/OutlookUDFDefinitionEditItemsJson", RequestNamespace:="http://www.vendor.example/", ResponseNamespace:="http://www.vendor.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function OutlookUDFDefinitionEditItemsJson(ByVal udfTypeId As Integer, ByVal showNone As Boolean) As String
            ' Same two arguments as the sibling variants.
            Dim results() As Object = Me.Invoke("OutlookUDFDefinitionEditItemsJson", New Object() {udfTypeId, showNone})
            ' A null response element gives Nothing.
            Return CType(results(0), String)
        End Function

        ''' <summary>
        ''' This overload forwards with Nothing state.
        ''' </summary>
        Public Overloads Sub OutlookUDFDefinitionEditItemsJsonAsync(ByVal udfTypeId As Integer, ByVal showNone As Boolean)
            Me.OutlookUDFDefinitionEditItemsJsonAsync(udfTypeId, showNone, Nothing)
        End Sub

        ''' <summary>
        ''' This is the full async Json form of the UDF definition lookup.
        ''' </summary>
        Public Overloads Sub OutlookUDFDefinitionEditItemsJsonAsync(ByVal udfTypeId As Integer, ByVal showNone As Boolean, ByVal userState As Object)
            ' The delegate is created once per instance.
            If (Me.OutlookUDFDefinitionEditItemsJsonOperationCompleted Is Nothing) Then
                Me.OutlookUDFDefinitionEditItemsJsonOperationCompleted = AddressOf Me.OnOutlookUDFDefinitionEditItemsJsonOperationCompleted
            End If
            ' The JSON result arrives later through OutlookUDFDefinitionEditItemsJsonCompleted.
            Me.InvokeAsync("OutlookUDFDefinitionEditItemsJson", New Object() {udfTypeId, showNone}, Me.OutlookUDFDefinitionEditItemsJsonOperationCompleted, userState)
        End Sub

        Private Sub OnOutlookUDFDefinitionEditItemsJsonOperationCompleted(ByVal arg As Object)
            ' With no handler attached, the JSON result is ignored.
            If (Not (Me.OutlookUDFDefinitionEditItemsJsonCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The JSON string is the first element of the forwarded Results.
                RaiseEvent OutlookUDFDefinitionEditItemsJsonCompleted(Me, New OutlookUDFDefinitionEditItemsJsonCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' This operation sends a set of rooms as an XML string, plus a category id and a process
        ''' template id, and returns a DataSet.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.vendor.example/OutlookApplyBuildingCategoryRestriction", RequestNamespace:="http://www.vendor.example/", ResponseNamespace:="http://www.vendor.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function OutlookApplyBuildingCategoryRestriction(ByVal roomsXml As String, ByVal categoryId As Integer, ByVal processTemplateId As Integer) As System.Data.DataSet
            ' roomsXml is sent as escaped string content, not as structured XML. The first array
            ' slot must stay roomsXml to match the first child element the server expects.
            Dim results() As Object = Me.Invoke("OutlookApplyBuildingCategoryRestriction", New Object() {roomsXml, categoryId, processTemplateId})
            ' The DataSet is deserialized from the response, or Nothing when the element is null.
            Return CType(results(0), System.Data.DataSet)
        End Function

        ''' <summary>
        ''' This overload supplies Nothing as user state.
        ''' </summary>
        Public Overloads Sub OutlookApplyBuildingCategoryRestrictionAsync(ByVal roomsXml As String, ByVal categoryId As Integer, ByVal processTemplateId As Integer)
            Me.OutlookApplyBuildingCategoryRestrictionAsync(roomsXml, categoryId, processTemplateId, Nothing)
        End Sub

        ''' <summary>
        ''' This is the full async DataSet form. Attach its Completed handler before calling.
        ''' </summary>
        Public Overloads Sub OutlookApplyBuildingCategoryRestrictionAsync(ByVal roomsXml As String, ByVal categoryId As Integer, ByVal processTemplateId As Integer, ByVal userState As Object)
            ' The delegate is created lazily and reused.
            If (Me.OutlookApplyBuildingCategoryRestrictionOperationCompleted Is Nothing) Then
                Me.OutlookApplyBuildingCategoryRestrictionOperationCompleted = AddressOf Me.OnOutlookApplyBuildingCategoryRestrictionOperationCompleted
            End If
            ' Argument order roomsXml, categoryId, processTemplateId must match the synchronous
            ' call.
            Me.InvokeAsync("OutlookApplyBuildingCategoryRestriction", New Object() {roomsXml, categoryId, processTemplateId}, Me.OutlookApplyBuildingCategoryRestrictionOperationCompleted, userState)
        End Sub

        Private Sub OnOutlookApplyBuildingCategoryRestrictionOperationCompleted(ByVal arg As Object)
            ' Without an OutlookApplyBuildingCategoryRestrictionCompleted handler, the result is
            ' dropped.
            If (Not (Me.OutlookApplyBuildingCategoryRestrictionCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results pass through with the DataSet in the first slot.
                RaiseEvent OutlookApplyBuildingCategoryRestrictionCompleted(Me, New OutlookApplyBuildingCategoryRestrictionCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' The Bin variant returns bytes decoded from the base64Binary response element. It takes
        ''' the same three arguments as the DataSet form.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.vendor.example/OutlookApplyBuildingCategoryRestrictionBin", RequestNamespace:="http://www.vendor.example/", ResponseNamespace:="http://www.vendor.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function OutlookApplyBuildingCategoryRestrictionBin(ByVal roomsXml As String, ByVal categoryId As Integer, ByVal processTemplateId As Integer) As <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> Byte()
            ' The operation name and argument order must stay in step with the DataSet and async
            ' Bin calls.
            Dim results() As Object = Me.Invoke("OutlookApplyBuildingCategoryRestrictionBin", New Object() {roomsXml, categoryId, processTemplateId})
            ' The decoded bytes are returned as they are.
            Return CType(results(0), Byte())
        End Function

        ''' <summary>
        ''' This overload forwards with Nothing state.
        ''' </summary>
        Public Overloads Sub OutlookApplyBuildingCategoryRestrictionBinAsync(ByVal roomsXml As String, ByVal categoryId As Integer, ByVal processTemplateId As Integer)
            Me.OutlookApplyBuildingCategoryRestrictionBinAsync(roomsXml, categoryId, processTemplateId, Nothing)
        End Sub

        ''' <summary>
        ''' This is the full async Bin form. Overlapping calls each need their own non-Nothing
        ''' userState if they are to be told apart.
        ''' </summary>
        Public Overloads Sub OutlookApplyBuildingCategoryRestrictionBinAsync(ByVal roomsXml As String, ByVal categoryId As Integer, ByVal processTemplateId As Integer, ByVal userState As Object)
            ' The delegate is created on first use.
            If (Me.OutlookApplyBuildingCategoryRestrictionBinOperationCompleted Is Nothing) Then
                Me.OutlookApplyBuildingCategoryRestrictionBinOperationCompleted = AddressOf Me.OnOutlookApplyBuildingCategoryRestrictionBinOperationCompleted
            End If
            ' The call returns immediately, and completion is routed to the private callback
            ' below.
            Me.InvokeAsync("OutlookApplyBuildingCategoryRestrictionBin", New Object() {roomsXml, categoryId, processTemplateId}, Me.OutlookApplyBuildingCategoryRestrictionBinOperationCompleted, userState)
        End Sub

        Private Sub OnOutlookApplyBuildingCategoryRestrictionBinOperationCompleted(ByVal arg As Object)
            ' This is the last operation in this part of the class. As with the others, no handler
            ' means the bytes and any error are discarded.
            If (Not (Me.OutlookApplyBuildingCategoryRestrictionBinCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The typed args carry the raw Results, with the byte array first, along with
                ' Error, Cancelled and the caller's UserState.
                RaiseEvent OutlookApplyBuildingCategoryRestrictionBinCompleted(Me, New OutlookApplyBuildingCategoryRestrictionBinCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

    End Class

End Namespace
