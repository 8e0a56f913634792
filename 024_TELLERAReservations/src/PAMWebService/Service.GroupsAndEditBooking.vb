' Wraps remote SOAP operations as client proxy methods on the Service class: billing-reference
' checks, booking cancellation, group membership, conference details, edit-booking data and
' location availability. Each operation has a blocking method and a pair of asynchronous
' overloads. The blocking method calls the inherited Invoke with the operation name and an
' argument array, then casts the first result. The asynchronous overloads start InvokeAsync and
' report back through a per-operation completion handler and event. Each handler delegate is
' created on first asynchronous use and kept in a field that later calls share. Some queries come
' in a DataSet, a byte-array and a string form that take the same parameters.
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
        ''' Runs when the plain billing-reference validation call started through InvokeAsync
        ''' finishes. InvokeAsync posts this callback through the synchronization context captured
        ''' when the call began, so subscribers run there, for example on a UI thread. If nothing is
        ''' subscribed to the completion event, its backing field is Nothing and the outcome is
        ''' dropped without notice, including any error held in invokeArgs.Error.
        ''' </summary>
        Private Sub OnOutlookValidateBillingReferenceAndPONumberOperationCompleted(ByVal arg As Object)
            If (Not (Me.OutlookValidateBillingReferenceAndPONumberCompletedEvent) Is Nothing) Then
                ' The callback signature takes Object, so this cast recovers the
                ' InvokeCompletedEventArgs that InvokeAsync built. That object carries the
                ' deserialized return values together with the error, cancel flag and user state.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The raw Results array is handed on untouched. Only the operation-specific args
                ' type turns it into a typed value that subscribers can read.
                RaiseEvent OutlookValidateBillingReferenceAndPONumberCompleted(Me, New OutlookValidateBillingReferenceAndPONumberCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.vendor.example/OutlookValidateBillingReferenceAndPONumberBin", RequestNamespace:="http://www.vendor.example/", ResponseNamespace:="http://www.vendor.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function OutlookValidateBillingReferenceAndPONumberBin(ByVal billingReference As String, ByVal poNumber As String, ByVal groupId As Integer) As <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> Byte()
            ' Invoke looks up this method by the name given here to read its SOAP attribute and
            ' parameter metadata. The string must therefore stay equal to the method name, and the
            ' array must list the arguments in the declared parameter order. Server faults and
            ' transport failures surface as exceptions thrown from this call, not as a special
            ' return value.
            Dim results() As Object = Me.Invoke("OutlookValidateBillingReferenceAndPONumberBin", New Object() {billingReference, poNumber, groupId})
            ' results(0) holds the deserialized return element. The base64Binary attribute on the
            ' return type makes the serializer decode the XML text into this byte array. A
            ' response element of another type would make CType throw InvalidCastException.
            Return CType(results(0),Byte())
        End Function
        
        '''<remarks/>
        Public Overloads Sub OutlookValidateBillingReferenceAndPONumberBinAsync(ByVal billingReference As String, ByVal poNumber As String, ByVal groupId As Integer)
            ' Passing Nothing as user state leaves UserState Nothing in the completion event.
            ' Overlapping calls made through this overload therefore cannot be told apart by state
            ' in the handler.
            Me.OutlookValidateBillingReferenceAndPONumberBinAsync(billingReference, poNumber, groupId, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub OutlookValidateBillingReferenceAndPONumberBinAsync(ByVal billingReference As String, ByVal poNumber As String, ByVal groupId As Integer, ByVal userState As Object)
            ' The completion delegate is created lazily on the first asynchronous call and reused
            ' afterwards, so every call of this operation routes to the same handler. The check
            ' avoids building a fresh delegate per call.
            If (Me.OutlookValidateBillingReferenceAndPONumberBinOperationCompleted Is Nothing) Then
                Me.OutlookValidateBillingReferenceAndPONumberBinOperationCompleted = AddressOf Me.OnOutlookValidateBillingReferenceAndPONumberBinOperationCompleted
            End If
            ' InvokeAsync returns at once and does its work in the background. The name and
            ' argument order follow the same rules as the blocking call. userState travels
            ' unchanged to the event args, so the caller can match each result to its request; the
            ' inherited CancelAsync also takes that state to pick the call to cancel.
            Me.InvokeAsync("OutlookValidateBillingReferenceAndPONumberBin", New Object() {billingReference, poNumber, groupId}, Me.OutlookValidateBillingReferenceAndPONumberBinOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion handler for the byte-array validation variant. It wraps the results in the
        ''' Bin-specific args type, so subscribers read decoded bytes from a typed property instead
        ''' of an untyped array.
        ''' </summary>
        Private Sub OnOutlookValidateBillingReferenceAndPONumberBinOperationCompleted(ByVal arg As Object)
            If (Not (Me.OutlookValidateBillingReferenceAndPONumberBinCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Error and Cancelled are forwarded alongside Results, so a subscriber checks them
                ' before using the returned bytes.
                RaiseEvent OutlookValidateBillingReferenceAndPONumberBinCompleted(Me, New OutlookValidateBillingReferenceAndPONumberBinCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.vendor.example/OutlookValidateBillingReferenceAndPONumberJson", RequestNamespace:="http://www.vendor.example/", ResponseNamespace:="http://www.vendor.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function OutlookValidateBillingReferenceAndPONumberJson(ByVal billingReference As String, ByVal poNumber As String, ByVal groupId As Integer) As String
            ' Sends the same three inputs as the byte-array variant, but the response element is
            ' read as text. The layout of that text is decided by the service, and nothing here
            ' parses it.
            Dim results() As Object = Me.Invoke("OutlookValidateBillingReferenceAndPONumberJson", New Object() {billingReference, poNumber, groupId})
            ' The caller receives the string exactly as deserialized and owns any further parsing.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub OutlookValidateBillingReferenceAndPONumberJsonAsync(ByVal billingReference As String, ByVal poNumber As String, ByVal groupId As Integer)
            ' Convenience overload for callers that need no correlation state. It forwards to the
            ' full overload so both share one delegate field and one event.
            Me.OutlookValidateBillingReferenceAndPONumberJsonAsync(billingReference, poNumber, groupId, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub OutlookValidateBillingReferenceAndPONumberJsonAsync(ByVal billingReference As String, ByVal poNumber As String, ByVal groupId As Integer, ByVal userState As Object)
            ' Kept apart from the Bin variant's field, so a subscriber to one variant's event is
            ' never raised for the other.
            If (Me.OutlookValidateBillingReferenceAndPONumberJsonOperationCompleted Is Nothing) Then
                Me.OutlookValidateBillingReferenceAndPONumberJsonOperationCompleted = AddressOf Me.OnOutlookValidateBillingReferenceAndPONumberJsonOperationCompleted
            End If
            ' The operation name selects the string-returning remote method. Reusing the Bin name
            ' here would deserialize a byte array and break the cast in the event args.
            Me.InvokeAsync("OutlookValidateBillingReferenceAndPONumberJson", New Object() {billingReference, poNumber, groupId}, Me.OutlookValidateBillingReferenceAndPONumberJsonOperationCompleted, userState)
        End Sub
        
        Private Sub OnOutlookValidateBillingReferenceAndPONumberJsonOperationCompleted(ByVal arg As Object)
            If (Not (Me.OutlookValidateBillingReferenceAndPONumberJsonCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Subscribers get the string through the Json-specific args type built from the
                ' untouched Results array.
                RaiseEvent OutlookValidateBillingReferenceAndPONumberJsonCompleted(Me, New OutlookValidateBillingReferenceAndPONumberJsonCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.vendor.example/OutlookCancelAllBookings", RequestNamespace:="http://www.vendor.example/", ResponseNamespace:="http://www.vendor.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Sub OutlookCancelAllBookings(ByVal reservationId As Integer, ByVal webUserId As Integer, ByVal auditName As String)
            ' This operation has no return value, so the array returned by Invoke is ignored.
            ' Success is signalled only by Invoke returning without an exception. auditName is
            ' sent as given, with no check here for Nothing or empty text.
            Me.Invoke("OutlookCancelAllBookings", New Object() {reservationId, webUserId, auditName})
        End Sub
        
        '''<remarks/>
        Public Overloads Sub OutlookCancelAllBookingsAsync(ByVal reservationId As Integer, ByVal webUserId As Integer, ByVal auditName As String)
            ' Forwards with Nothing state, so a handler sees no user state for cancellations
            ' started through this overload.
            Me.OutlookCancelAllBookingsAsync(reservationId, webUserId, auditName, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub OutlookCancelAllBookingsAsync(ByVal reservationId As Integer, ByVal webUserId As Integer, ByVal auditName As String, ByVal userState As Object)
            If (Me.OutlookCancelAllBookingsOperationCompleted Is Nothing) Then
                Me.OutlookCancelAllBookingsOperationCompleted = AddressOf Me.OnOutlookCancelAllBookingsOperationCompleted
            End If
            ' Same three identifiers in the same order as the blocking call. The request is queued
            ' and this method returns before the remote cancellation has taken place.
            Me.InvokeAsync("OutlookCancelAllBookings", New Object() {reservationId, webUserId, auditName}, Me.OutlookCancelAllBookingsOperationCompleted, userState)
        End Sub
        
        Private Sub OnOutlookCancelAllBookingsOperationCompleted(ByVal arg As Object)
            If (Not (Me.OutlookCancelAllBookingsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' With no return value, the plain AsyncCompletedEventArgs is used and
                ' invokeArgs.Results is not passed on. Subscribers learn the outcome only from
                ' Error and Cancelled.
                RaiseEvent OutlookCancelAllBookingsCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.vendor.example/OutlookGetGroupsAvailableForUser", RequestNamespace:="http://www.vendor.example/", ResponseNamespace:="http://www.vendor.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function OutlookGetGroupsAvailableForUser(ByVal searchText As String, ByVal webUserId As Integer) As Data.DataSet
            ' searchText and webUserId are sent in this order. No trimming, empty check or null
            ' check happens in the proxy, so the service decides how such values filter the
            ' groups.
            Dim results() As Object = Me.Invoke("OutlookGetGroupsAvailableForUser", New Object() {searchText, webUserId})
            ' The DataSet is rebuilt from the response XML together with the schema the service
            ' sends. Its tables and columns are decided remotely, not by this proxy.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub OutlookGetGroupsAvailableForUserAsync(ByVal searchText As String, ByVal webUserId As Integer)
            ' Each of the three group-query forms keeps its own delegate field, event and args
            ' type. A handler on the DataSet form is not raised by the Bin or Json forms.
            Me.OutlookGetGroupsAvailableForUserAsync(searchText, webUserId, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub OutlookGetGroupsAvailableForUserAsync(ByVal searchText As String, ByVal webUserId As Integer, ByVal userState As Object)
            If (Me.OutlookGetGroupsAvailableForUserOperationCompleted Is Nothing) Then
                Me.OutlookGetGroupsAvailableForUserOperationCompleted = AddressOf Me.OnOutlookGetGroupsAvailableForUserOperationCompleted
            End If
            ' Starts the DataSet form of the group search. The deserialized DataSet reaches
            ' subscribers only through the completion event's args, never as a return value here.
            Me.InvokeAsync("OutlookGetGroupsAvailableForUser", New Object() {searchText, webUserId}, Me.OutlookGetGroupsAvailableForUserOperationCompleted, userState)
        End Sub
        
        Private Sub OnOutlookGetGroupsAvailableForUserOperationCompleted(ByVal arg As Object)
            If (Not (Me.OutlookGetGroupsAvailableForUserCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Wraps the results in the DataSet-specific args type so subscribers get the
                ' groups already cast.
                RaiseEvent OutlookGetGroupsAvailableForUserCompleted(Me, New OutlookGetGroupsAvailableForUserCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.vendor.example/OutlookGetGroupsAvailableForUserBin", RequestNamespace:="http://www.vendor.example/", ResponseNamespace:="http://www.vendor.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function OutlookGetGroupsAvailableForUserBin(ByVal searchText As String, ByVal webUserId As Integer) As <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> Byte()
            ' Same inputs as the DataSet form. The reply is a base64 element that the serializer
            ' decodes into raw bytes; their format is not interpreted by this proxy.
            Dim results() As Object = Me.Invoke("OutlookGetGroupsAvailableForUserBin", New Object() {searchText, webUserId})
            ' Returns the decoded bytes as received. A caller needs to know the service's encoding
            ' to turn them back into data.
            Return CType(results(0),Byte())
        End Function
        
        '''<remarks/>
        Public Overloads Sub OutlookGetGroupsAvailableForUserBinAsync(ByVal searchText As String, ByVal webUserId As Integer)
            Me.OutlookGetGroupsAvailableForUserBinAsync(searchText, webUserId, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub OutlookGetGroupsAvailableForUserBinAsync(ByVal searchText As String, ByVal webUserId As Integer, ByVal userState As Object)
            If (Me.OutlookGetGroupsAvailableForUserBinOperationCompleted Is Nothing) Then
                ' Points the Bin search at its own completion handler. It is set once per proxy
                ' instance and then shared by every later asynchronous Bin search on it.
                Me.OutlookGetGroupsAvailableForUserBinOperationCompleted = AddressOf Me.OnOutlookGetGroupsAvailableForUserBinOperationCompleted
            End If
            Me.InvokeAsync("OutlookGetGroupsAvailableForUserBin", New Object() {searchText, webUserId}, Me.OutlookGetGroupsAvailableForUserBinOperationCompleted, userState)
        End Sub
        
        Private Sub OnOutlookGetGroupsAvailableForUserBinOperationCompleted(ByVal arg As Object)
            If (Not (Me.OutlookGetGroupsAvailableForUserBinCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Subscribers receive the decoded bytes through the Bin-specific args; Error is
                ' set instead when the call failed.
                RaiseEvent OutlookGetGroupsAvailableForUserBinCompleted(Me, New OutlookGetGroupsAvailableForUserBinCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.vendor.example/OutlookGetGroupsAvailableForUserJson", RequestNamespace:="http://www.vendor.example/", ResponseNamespace:="http://www.vendor.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function OutlookGetGroupsAvailableForUserJson(ByVal searchText As String, ByVal webUserId As Integer) As String
            ' Same search inputs again, with the reply read as a string element rather than a
            ' DataSet or bytes.
            Dim results() As Object = Me.Invoke("OutlookGetGroupsAvailableForUserJson", New Object() {searchText, webUserId})
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub OutlookGetGroupsAvailableForUserJsonAsync(ByVal searchText As String, ByVal webUserId As Integer)
            Me.OutlookGetGroupsAvailableForUserJsonAsync(searchText, webUserId, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub OutlookGetGroupsAvailableForUserJsonAsync(ByVal searchText As String, ByVal webUserId As Integer, ByVal userState As Object)
            If (Me.OutlookGetGroupsAvailableForUserJsonOperationCompleted Is Nothing) Then
                Me.OutlookGetGroupsAvailableForUserJsonOperationCompleted = AddressOf Me.OnOutlookGetGroupsAvailableForUserJsonOperationCompleted
            End If
            ' Queues the string form of the group search. Results arrive later through
            ' OutlookGetGroupsAvailableForUserJsonCompleted, and only if a handler is attached by
            ' then.
            Me.InvokeAsync("OutlookGetGroupsAvailableForUserJson", New Object() {searchText, webUserId}, Me.OutlookGetGroupsAvailableForUserJsonOperationCompleted, userState)
        End Sub
        
        Private Sub OnOutlookGetGroupsAvailableForUserJsonOperationCompleted(ByVal arg As Object)
            If (Not (Me.OutlookGetGroupsAvailableForUserJsonCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent OutlookGetGroupsAvailableForUserJsonCompleted(Me, New OutlookGetGroupsAvailableForUserJsonCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.vendor.example/OutlookAddGroupToWebUser", RequestNamespace:="http://www.vendor.example/", ResponseNamespace:="http://www.vendor.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Sub OutlookAddGroupToWebUser(ByVal groupId As Integer, ByVal webUserId As Integer, ByVal processTemplateId As Integer)
            ' Three integers are sent in the fixed order group, web user, process template. All
            ' are Integer, so swapping two still compiles and serializes, and the argument order
            ' is the only guard.
            Me.Invoke("OutlookAddGroupToWebUser", New Object() {groupId, webUserId, processTemplateId})
        End Sub
        
        '''<remarks/>
        Public Overloads Sub OutlookAddGroupToWebUserAsync(ByVal groupId As Integer, ByVal webUserId As Integer, ByVal processTemplateId As Integer)
            ' Delegates to the full overload with no state. Each add request then looks the same
            ' in the completion event.
            Me.OutlookAddGroupToWebUserAsync(groupId, webUserId, processTemplateId, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub OutlookAddGroupToWebUserAsync(ByVal groupId As Integer, ByVal webUserId As Integer, ByVal processTemplateId As Integer, ByVal userState As Object)
            If (Me.OutlookAddGroupToWebUserOperationCompleted Is Nothing) Then
                Me.OutlookAddGroupToWebUserOperationCompleted = AddressOf Me.OnOutlookAddGroupToWebUserOperationCompleted
            End If
            ' The membership change is requested in the background, and the caller learns of
            ' failure only through the Error of the completion event.
            Me.InvokeAsync("OutlookAddGroupToWebUser", New Object() {groupId, webUserId, processTemplateId}, Me.OutlookAddGroupToWebUserOperationCompleted, userState)
        End Sub
        
        Private Sub OnOutlookAddGroupToWebUserOperationCompleted(ByVal arg As Object)
            If (Not (Me.OutlookAddGroupToWebUserCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' No value comes back from this operation, so only the error, cancel flag and user
                ' state reach subscribers.
                RaiseEvent OutlookAddGroupToWebUserCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.vendor.example/OutlookRemoveGroupFromWebUser", RequestNamespace:="http://www.vendor.example/", ResponseNamespace:="http://www.vendor.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Sub OutlookRemoveGroupFromWebUser(ByVal groupId As Integer, ByVal webUserId As Integer, ByVal processTemplateId As Integer)
            ' Mirrors the add call with the same three integer parameters in the same order. Only
            ' the operation name differs, and it selects the remote removal instead of the
            ' addition.
            Me.Invoke("OutlookRemoveGroupFromWebUser", New Object() {groupId, webUserId, processTemplateId})
        End Sub
        
        '''<remarks/>
        Public Overloads Sub OutlookRemoveGroupFromWebUserAsync(ByVal groupId As Integer, ByVal webUserId As Integer, ByVal processTemplateId As Integer)
            Me.OutlookRemoveGroupFromWebUserAsync(groupId, webUserId, processTemplateId, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub OutlookRemoveGroupFromWebUserAsync(ByVal groupId As Integer, ByVal webUserId As Integer, ByVal processTemplateId As Integer, ByVal userState As Object)
            If (Me.OutlookRemoveGroupFromWebUserOperationCompleted Is Nothing) Then
                Me.OutlookRemoveGroupFromWebUserOperationCompleted = AddressOf Me.OnOutlookRemoveGroupFromWebUserOperationCompleted
            End If
            ' Queues the removal under its own operation name and delegate field. An add and a
            ' remove in flight together therefore report through separate events.
            Me.InvokeAsync("OutlookRemoveGroupFromWebUser", New Object() {groupId, webUserId, processTemplateId}, Me.OutlookRemoveGroupFromWebUserOperationCompleted, userState)
        End Sub
        
        Private Sub OnOutlookRemoveGroupFromWebUserOperationCompleted(ByVal arg As Object)
            If (Not (Me.OutlookRemoveGroupFromWebUserCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' As with the add operation, there is no result to forward, so the plain
                ' completion args are enough.
                RaiseEvent OutlookRemoveGroupFromWebUserCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.vendor.example/OutlookEditConferenceDetails", RequestNamespace:="http://www.vendor.example/", ResponseNamespace:="http://www.vendor.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function OutlookEditConferenceDetails(ByVal reservationId As Integer, ByVal webUserId As Integer, ByVal conferenceCode As String, ByVal conferenceUrl As String) As Boolean
            ' Sends the reservation, user and two conference strings in this order. Both strings
            ' are String, so swapping code and URL compiles and serializes unnoticed.
            Dim results() As Object = Me.Invoke("OutlookEditConferenceDetails", New Object() {reservationId, webUserId, conferenceCode, conferenceUrl})
            ' The service reports the outcome as a Boolean in the first result slot, and the proxy
            ' adds no meaning to True or False. A fault raised by the service arrives as an
            ' exception from Invoke, not as False.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub OutlookEditConferenceDetailsAsync(ByVal reservationId As Integer, ByVal webUserId As Integer, ByVal conferenceCode As String, ByVal conferenceUrl As String)
            Me.OutlookEditConferenceDetailsAsync(reservationId, webUserId, conferenceCode, conferenceUrl, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub OutlookEditConferenceDetailsAsync(ByVal reservationId As Integer, ByVal webUserId As Integer, ByVal conferenceCode As String, ByVal conferenceUrl As String, ByVal userState As Object)
            If (Me.OutlookEditConferenceDetailsOperationCompleted Is Nothing) Then
                Me.OutlookEditConferenceDetailsOperationCompleted = AddressOf Me.OnOutlookEditConferenceDetailsOperationCompleted
            End If
            ' Starts the conference edit without blocking. The Boolean outcome is read later from
            ' the args of OutlookEditConferenceDetailsCompleted.
            Me.InvokeAsync("OutlookEditConferenceDetails", New Object() {reservationId, webUserId, conferenceCode, conferenceUrl}, Me.OutlookEditConferenceDetailsOperationCompleted, userState)
        End Sub
        
        Private Sub OnOutlookEditConferenceDetailsOperationCompleted(ByVal arg As Object)
            If (Not (Me.OutlookEditConferenceDetailsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The Boolean in Results is exposed through the conference-specific args type.
                RaiseEvent OutlookEditConferenceDetailsCompleted(Me, New OutlookEditConferenceDetailsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.vendor.example/OutlookEditBookingLoadData", RequestNamespace:="http://www.vendor.example/", ResponseNamespace:="http://www.vendor.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function OutlookEditBookingLoadData(ByVal reservationId As Integer, ByVal webUserId As Integer, ByVal eventGmtStart As Date, ByVal eventGmtEnd As Date, ByVal editingRecurringSeries As Boolean) As Data.DataSet
            ' eventGmtStart and eventGmtEnd are passed through with no time-zone conversion.
            ' XmlSerializer writes them as xs:dateTime, and whether a zone designator appears
            ' depends on each value's Kind, so callers must supply the instants the service
            ' expects. editingRecurringSeries is sent as the fifth element.
            Dim results() As Object = Me.Invoke("OutlookEditBookingLoadData", New Object() {reservationId, webUserId, eventGmtStart, eventGmtEnd, editingRecurringSeries})
            ' Casts the deserialized DataSet describing the booking to be edited. Its tables and
            ' columns are whatever the service returns for these inputs.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub OutlookEditBookingLoadDataAsync(ByVal reservationId As Integer, ByVal webUserId As Integer, ByVal eventGmtStart As Date, ByVal eventGmtEnd As Date, ByVal editingRecurringSeries As Boolean)
            ' Keeps the five-argument shape of the blocking call and adds only the Nothing state.
            Me.OutlookEditBookingLoadDataAsync(reservationId, webUserId, eventGmtStart, eventGmtEnd, editingRecurringSeries, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub OutlookEditBookingLoadDataAsync(ByVal reservationId As Integer, ByVal webUserId As Integer, ByVal eventGmtStart As Date, ByVal eventGmtEnd As Date, ByVal editingRecurringSeries As Boolean, ByVal userState As Object)
            If (Me.OutlookEditBookingLoadDataOperationCompleted Is Nothing) Then
                Me.OutlookEditBookingLoadDataOperationCompleted = AddressOf Me.OnOutlookEditBookingLoadDataOperationCompleted
            End If
            ' The five values are packed in the same order as the blocking form. InvokeAsync
            ' captures the current synchronization context here, and the completion handler later
            ' runs in it.
            Me.InvokeAsync("OutlookEditBookingLoadData", New Object() {reservationId, webUserId, eventGmtStart, eventGmtEnd, editingRecurringSeries}, Me.OutlookEditBookingLoadDataOperationCompleted, userState)
        End Sub
        
        Private Sub OnOutlookEditBookingLoadDataOperationCompleted(ByVal arg As Object)
            If (Not (Me.OutlookEditBookingLoadDataCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Hands the booking DataSet to subscribers through its dedicated args type.
                RaiseEvent OutlookEditBookingLoadDataCompleted(Me, New OutlookEditBookingLoadDataCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.vendor.example/OutlookEditBookingLoadDataBin", RequestNamespace:="http://www.vendor.example/", ResponseNamespace:="http://www.vendor.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function OutlookEditBookingLoadDataBin(ByVal reservationId As Integer, ByVal webUserId As Integer, ByVal eventGmtStart As Date, ByVal eventGmtEnd As Date, ByVal editingRecurringSeries As Boolean) As <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> Byte()
            ' Byte-array form of the edit-booking load, with identical inputs. The base64 element
            ' in the reply is decoded by the serializer before the cast below.
            Dim results() As Object = Me.Invoke("OutlookEditBookingLoadDataBin", New Object() {reservationId, webUserId, eventGmtStart, eventGmtEnd, editingRecurringSeries})
            ' Returns the decoded bytes. The date handling above applies unchanged, because the
            ' request side is the same.
            Return CType(results(0),Byte())
        End Function
        
        '''<remarks/>
        Public Overloads Sub OutlookEditBookingLoadDataBinAsync(ByVal reservationId As Integer, ByVal webUserId As Integer, ByVal eventGmtStart As Date, ByVal eventGmtEnd As Date, ByVal editingRecurringSeries As Boolean)
            Me.OutlookEditBookingLoadDataBinAsync(reservationId, webUserId, eventGmtStart, eventGmtEnd, editingRecurringSeries, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub OutlookEditBookingLoadDataBinAsync(ByVal reservationId As Integer, ByVal webUserId As Integer, ByVal eventGmtStart As Date, ByVal eventGmtEnd As Date, ByVal editingRecurringSeries As Boolean, ByVal userState As Object)
            If (Me.OutlookEditBookingLoadDataBinOperationCompleted Is Nothing) Then
                Me.OutlookEditBookingLoadDataBinOperationCompleted = AddressOf Me.OnOutlookEditBookingLoadDataBinOperationCompleted
            End If
            ' Uses its own operation name and delegate field, so the Bin load cannot be confused
            ' with the DataSet or string load in flight at the same time.
            Me.InvokeAsync("OutlookEditBookingLoadDataBin", New Object() {reservationId, webUserId, eventGmtStart, eventGmtEnd, editingRecurringSeries}, Me.OutlookEditBookingLoadDataBinOperationCompleted, userState)
        End Sub
        
        Private Sub OnOutlookEditBookingLoadDataBinOperationCompleted(ByVal arg As Object)
            If (Not (Me.OutlookEditBookingLoadDataBinCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Subscribers read the decoded bytes through the Bin-specific edit-booking args.
                RaiseEvent OutlookEditBookingLoadDataBinCompleted(Me, New OutlookEditBookingLoadDataBinCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.vendor.example/OutlookEditBookingLoadDataJson", RequestNamespace:="http://www.vendor.example/", ResponseNamespace:="http://www.vendor.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function OutlookEditBookingLoadDataJson(ByVal reservationId As Integer, ByVal webUserId As Integer, ByVal eventGmtStart As Date, ByVal eventGmtEnd As Date, ByVal editingRecurringSeries As Boolean) As String
            ' String form of the edit-booking load. It shares the five inputs and their order with
            ' the other two forms, while the response element is read as text.
            Dim results() As Object = Me.Invoke("OutlookEditBookingLoadDataJson", New Object() {reservationId, webUserId, eventGmtStart, eventGmtEnd, editingRecurringSeries})
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub OutlookEditBookingLoadDataJsonAsync(ByVal reservationId As Integer, ByVal webUserId As Integer, ByVal eventGmtStart As Date, ByVal eventGmtEnd As Date, ByVal editingRecurringSeries As Boolean)
            Me.OutlookEditBookingLoadDataJsonAsync(reservationId, webUserId, eventGmtStart, eventGmtEnd, editingRecurringSeries, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub OutlookEditBookingLoadDataJsonAsync(ByVal reservationId As Integer, ByVal webUserId As Integer, ByVal eventGmtStart As Date, ByVal eventGmtEnd As Date, ByVal editingRecurringSeries As Boolean, ByVal userState As Object)
            If (Me.OutlookEditBookingLoadDataJsonOperationCompleted Is Nothing) Then
                Me.OutlookEditBookingLoadDataJsonOperationCompleted = AddressOf Me.OnOutlookEditBookingLoadDataJsonOperationCompleted
            End If
            ' Queues the string form. Its completion is routed through the Json handler assigned
            ' just above on first use.
            Me.InvokeAsync("OutlookEditBookingLoadDataJson", New Object() {reservationId, webUserId, eventGmtStart, eventGmtEnd, editingRecurringSeries}, Me.OutlookEditBookingLoadDataJsonOperationCompleted, userState)
        End Sub
        
        Private Sub OnOutlookEditBookingLoadDataJsonOperationCompleted(ByVal arg As Object)
            If (Not (Me.OutlookEditBookingLoadDataJsonCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The string result reaches subscribers only through the Json-specific args type.
                RaiseEvent OutlookEditBookingLoadDataJsonCompleted(Me, New OutlookEditBookingLoadDataJsonCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.vendor.example/OutlookGetAvailabilityForLocationAndTime", RequestNamespace:="http://www.vendor.example/", ResponseNamespace:="http://www.vendor.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function OutlookGetAvailabilityForLocationAndTime(ByVal bookingId As Integer, ByVal reservationId As Integer, ByVal gmtStart As Date, ByVal gmtEnd As Date, ByVal buildingId As Integer) As Data.DataSet
            ' bookingId and reservationId come first, then the time range, then buildingId. Three
            ' of the parameters are Integer and two are Date, so a swapped pair within either
            ' group compiles unnoticed. The range is sent as given; nothing here checks that
            ' gmtStart precedes gmtEnd.
            Dim results() As Object = Me.Invoke("OutlookGetAvailabilityForLocationAndTime", New Object() {bookingId, reservationId, gmtStart, gmtEnd, buildingId})
            ' Returns the availability DataSet built by the service for that building and time
            ' span, cast from the first result element.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub OutlookGetAvailabilityForLocationAndTimeAsync(ByVal bookingId As Integer, ByVal reservationId As Integer, ByVal gmtStart As Date, ByVal gmtEnd As Date, ByVal buildingId As Integer)
            ' Forwards with no user state, so concurrent availability checks through this overload
            ' cannot be distinguished in the handler.
            Me.OutlookGetAvailabilityForLocationAndTimeAsync(bookingId, reservationId, gmtStart, gmtEnd, buildingId, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub OutlookGetAvailabilityForLocationAndTimeAsync(ByVal bookingId As Integer, ByVal reservationId As Integer, ByVal gmtStart As Date, ByVal gmtEnd As Date, ByVal buildingId As Integer, ByVal userState As Object)
            If (Me.OutlookGetAvailabilityForLocationAndTimeOperationCompleted Is Nothing) Then
                Me.OutlookGetAvailabilityForLocationAndTimeOperationCompleted = AddressOf Me.OnOutlookGetAvailabilityForLocationAndTimeOperationCompleted
            End If
            ' Queues the availability query with the same argument order as the blocking call. The
            ' result arrives only through OutlookGetAvailabilityForLocationAndTimeCompleted.
            Me.InvokeAsync("OutlookGetAvailabilityForLocationAndTime", New Object() {bookingId, reservationId, gmtStart, gmtEnd, buildingId}, Me.OutlookGetAvailabilityForLocationAndTimeOperationCompleted, userState)
        End Sub
        
        Private Sub OnOutlookGetAvailabilityForLocationAndTimeOperationCompleted(ByVal arg As Object)
            If (Not (Me.OutlookGetAvailabilityForLocationAndTimeCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Wraps the availability DataSet and any error in the operation-specific args
                ' before raising the event.
                RaiseEvent OutlookGetAvailabilityForLocationAndTimeCompleted(Me, New OutlookGetAvailabilityForLocationAndTimeCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
    End Class
    
End Namespace
