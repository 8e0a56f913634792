' Exposes the room-booking SOAP operations (calendar and attendee updates, invite status, licence
' and user checks, template filters and room availability) as methods on the Service proxy. Most
' operations repeat one pattern. A blocking method hands its arguments in declared order to Invoke
' and casts element 0 of the returned array. A pair of Async overloads, the shorter one forwarding
' Nothing as userState, creates a per-operation completion delegate on first use and calls
' InvokeAsync. A private handler then turns the InvokeCompletedEventArgs into event args and
' raises that operation's completed event. Several queries come in DataSet, base64 Byte() and JSON
' String forms with identical parameters.
Option Strict Off
Option Explicit On

Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace PAMWebService
    
    Partial Public Class Service
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Each Date is written with its Kind: Utc gets a Z suffix, Local gets this machine's
        ''' offset and Unspecified gets none. Set the Kind deliberately on the gmt values, because
        ''' the same clock time can reach the service as different instants.
        ''' </summary>
        Public Overloads Sub UpdateCalendarItemAsync(ByVal userName As String, ByVal password As String, ByVal emailOfUserMakingRequest As String, ByVal customCalendarOverride As String, ByVal itemId As String, ByVal changeKey As String, ByVal location As String, ByVal eventStart As Date, ByVal eventEnd As Date, ByVal originalGmtStart As Date, ByVal attendeeEmailAddresses() As String, ByVal messageBody As String, ByVal subject As String, ByVal sendUpdatesToAll As Boolean, ByVal reservationId As Integer, ByVal gmtEventStart As Date, ByVal gmtEventEnd As Date, ByVal originalAttendees() As String, ByVal userState As Object)
            ' The completion delegate is created on first use and reused for every later call on
            ' this instance.
            If (Me.UpdateCalendarItemOperationCompleted Is Nothing) Then
                ' AddressOf Me binds the delegate to this instance, so every completion started
                ' through this proxy returns to this instance's handler, which then raises this
                ' instance's event.
                Me.UpdateCalendarItemOperationCompleted = AddressOf Me.OnUpdateCalendarItemOperationCompleted
            End If
            ' The values map to UpdateCalendarItem's declared parameters by position, so the array
            ' must keep exactly that order. A swapped pair of Date or String values still compiles
            ' and goes out under the wrong element names.
            Me.InvokeAsync("UpdateCalendarItem", New Object() {userName, password, emailOfUserMakingRequest, customCalendarOverride, itemId, changeKey, location, eventStart, eventEnd, originalGmtStart, attendeeEmailAddresses, messageBody, subject, sendUpdatesToAll, reservationId, gmtEventStart, gmtEventEnd, originalAttendees}, Me.UpdateCalendarItemOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' This runs on the SynchronizationContext captured when InvokeAsync was called. If the
        ''' call started on a Windows Forms UI thread, handlers of the completed event may touch
        ''' controls directly.
        ''' </summary>
        Private Sub OnUpdateCalendarItemOperationCompleted(ByVal arg As Object)
            ' With no handler attached, the outcome is dropped, including any error, and nothing
            ' is thrown.
            If (Not (Me.UpdateCalendarItemCompletedEvent) Is Nothing) Then
                ' InvokeAsync hands its callback an InvokeCompletedEventArgs typed as Object, so
                ' this direct cast succeeds for completions routed through the delegate above.
                ' Calling the handler with any other type would throw InvalidCastException here.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' UpdateCalendarItem returns nothing, so the plain AsyncCompletedEventArgs carries
                ' only the error, the cancellation flag and userState. Failures arrive in Error
                ' instead of being thrown.
                RaiseEvent UpdateCalendarItemCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The SOAP action and both namespaces must match the service contract exactly. In wrapped
        ''' style the request element is named after the operation and each child after a parameter.
        ''' Renaming a parameter therefore changes what goes on the wire, even though the positional
        ''' array is untouched.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.roombooking.example/UpdateAttendees", RequestNamespace:="http://www.roombooking.example/", ResponseNamespace:="http://www.roombooking.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Sub UpdateAttendees(ByVal userName As String, ByVal password As String, ByVal emailOfUserMakingRequest As String, ByVal customCalendarOverride As String, ByVal itemId As String, ByVal changeKey As String, ByVal attendeeEmailAddresses() As String, ByVal sendUpdatesToAll As Boolean, ByVal reservationId As Integer, ByVal originalAttendees() As String, ByVal gmtStart As Date)
            ' Invoke finds this method by the name in the string, to read its SOAP attribute and
            ' parameter list. The string must stay equal to the method name, because a rename of
            ' one without the other fails at run time, not at compile time. The call blocks until
            ' a response arrives or Timeout elapses, so on a Windows Forms UI thread the window
            ' freezes until then. A SOAP fault is thrown as SoapException and a transport failure
            ' as WebException.
            Me.Invoke("UpdateAttendees", New Object() {userName, password, emailOfUserMakingRequest, customCalendarOverride, itemId, changeKey, attendeeEmailAddresses, sendUpdatesToAll, reservationId, originalAttendees, gmtStart})
        End Sub
        
        ''' <summary>
        ''' This overload passes Nothing as userState. The base class rejects a new asynchronous
        ''' call while another with the same userState is still pending. So calls through the
        ''' stateless overloads cannot overlap on one proxy instance, across all operations; pass a
        ''' distinct userState to run calls side by side.
        ''' </summary>
        Public Overloads Sub UpdateAttendeesAsync(ByVal userName As String, ByVal password As String, ByVal emailOfUserMakingRequest As String, ByVal customCalendarOverride As String, ByVal itemId As String, ByVal changeKey As String, ByVal attendeeEmailAddresses() As String, ByVal sendUpdatesToAll As Boolean, ByVal reservationId As Integer, ByVal originalAttendees() As String, ByVal gmtStart As Date)
            ' Delegates to the userState overload below, so the completion arrives with UserState
            ' set to Nothing and handlers cannot tell two such calls apart by their state.
            Me.UpdateAttendeesAsync(userName, password, emailOfUserMakingRequest, customCalendarOverride, itemId, changeKey, attendeeEmailAddresses, sendUpdatesToAll, reservationId, originalAttendees, gmtStart, Nothing)
        End Sub
        
        ''' <summary>
        ''' userState comes back unchanged in the completed event. While the call is pending it is
        ''' also the key CancelAsync uses to find it.
        ''' </summary>
        Public Overloads Sub UpdateAttendeesAsync(ByVal userName As String, ByVal password As String, ByVal emailOfUserMakingRequest As String, ByVal customCalendarOverride As String, ByVal itemId As String, ByVal changeKey As String, ByVal attendeeEmailAddresses() As String, ByVal sendUpdatesToAll As Boolean, ByVal reservationId As Integer, ByVal originalAttendees() As String, ByVal gmtStart As Date, ByVal userState As Object)
            ' Same lazy creation as for UpdateCalendarItem. The test and the assignment are not
            ' locked, but if two threads reach this point together both store a delegate to the
            ' same method of the same instance, so whichever assignment lands last behaves
            ' identically.
            If (Me.UpdateAttendeesOperationCompleted Is Nothing) Then
                Me.UpdateAttendeesOperationCompleted = AddressOf Me.OnUpdateAttendeesOperationCompleted
            End If
            ' InvokeAsync looks up the UpdateAttendees method by this name string and pairs each
            ' value with its parameter by position. This eleven-element array and the one in the
            ' blocking UpdateAttendees must therefore change together, in the same order.
            Me.InvokeAsync("UpdateAttendees", New Object() {userName, password, emailOfUserMakingRequest, customCalendarOverride, itemId, changeKey, attendeeEmailAddresses, sendUpdatesToAll, reservationId, originalAttendees, gmtStart}, Me.UpdateAttendeesOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion callback for UpdateAttendeesAsync. The operation returns nothing, so, as for
        ''' UpdateCalendarItem, only Error, Cancelled and UserState are passed on and no Results
        ''' array is read.
        ''' </summary>
        Private Sub OnUpdateAttendeesOperationCompleted(ByVal arg As Object)
            ' Not binds more loosely than Is, so this reads Not (x Is Nothing) and is true only
            ' when at least one handler is attached. UpdateAttendeesCompletedEvent is the hidden
            ' delegate field Visual Basic creates behind the UpdateAttendeesCompleted event.
            If (Not (Me.UpdateAttendeesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' On success Error is Nothing. A SoapException or WebException that the blocking
                ' UpdateAttendees would have thrown is delivered in Error here instead, so
                ' handlers must check it before treating the update as done.
                RaiseEvent UpdateAttendeesCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' XmlSerializer turns the children of the response element into an array of InviteStatus
        ''' objects. The public members of that type, and their names, therefore have to line up
        ''' with the response schema for values to be filled in.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.roombooking.example/GetInviteStatus", RequestNamespace:="http://www.roombooking.example/", ResponseNamespace:="http://www.roombooking.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetInviteStatus(ByVal username As String, ByVal password As String, ByVal emailOfUserMakingRequest As String, ByVal itemId As String, ByVal changeKey As String) As InviteStatus()
            ' The return value sits at index 0 of results. Output parameters, had the operation
            ' any, would follow it.
            Dim results() As Object = Me.Invoke("GetInviteStatus", New Object() {username, password, emailOfUserMakingRequest, itemId, changeKey})
            ' CType passes Nothing through unchanged, so callers should test the array for Nothing
            ' before use.
            Return CType(results(0),InviteStatus())
        End Function
        
        ''' <summary>
        ''' Forwards with Nothing as userState, so the overlap rule described for
        ''' UpdateAttendeesAsync applies to every call made through this overload.
        ''' </summary>
        Public Overloads Sub GetInviteStatusAsync(ByVal username As String, ByVal password As String, ByVal emailOfUserMakingRequest As String, ByVal itemId As String, ByVal changeKey As String)
            Me.GetInviteStatusAsync(username, password, emailOfUserMakingRequest, itemId, changeKey, Nothing)
        End Sub
        
        Public Overloads Sub GetInviteStatusAsync(ByVal username As String, ByVal password As String, ByVal emailOfUserMakingRequest As String, ByVal itemId As String, ByVal changeKey As String, ByVal userState As Object)
            ' Created once per proxy and reused by every later GetInviteStatusAsync call, whatever
            ' userState each call carries.
            If (Me.GetInviteStatusOperationCompleted Is Nothing) Then
                Me.GetInviteStatusOperationCompleted = AddressOf Me.OnGetInviteStatusOperationCompleted
            End If
            ' Sends the same five values in the same order as the blocking GetInviteStatus, so
            ' both paths produce the same request body.
            Me.InvokeAsync("GetInviteStatus", New Object() {username, password, emailOfUserMakingRequest, itemId, changeKey}, Me.GetInviteStatusOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion callback for GetInviteStatusAsync; it runs on the context captured when
        ''' InvokeAsync was called, as described for the UpdateCalendarItem handler.
        ''' </summary>
        Private Sub OnGetInviteStatusOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetInviteStatusCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Unlike the UpdateAttendees handler, this one passes Results whole, so the event
                ' args can reach the InviteStatus array in element 0, the same slot
                ' GetInviteStatus reads.
                RaiseEvent GetInviteStatusCompleted(Me, New GetInviteStatusCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Mapped to the ValidateLicense action. The single child of the response is deserialized
        ''' as an xsd boolean and handed back as results(0).
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.roombooking.example/ValidateLicense", RequestNamespace:="http://www.roombooking.example/", ResponseNamespace:="http://www.roombooking.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ValidateLicense() As Boolean
            ' New Object(-1) {} declares an upper bound of -1, a zero-length array, so the request
            ' element is sent with no children.
            Dim results() As Object = Me.Invoke("ValidateLicense", New Object(-1) {})
            ' CType converts Nothing to False.
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub ValidateLicenseAsync()
            ' Supplies Nothing as userState; there are no operation arguments to forward.
            Me.ValidateLicenseAsync(Nothing)
        End Sub
        
        Public Overloads Sub ValidateLicenseAsync(ByVal userState As Object)
            ' Same create-once completion delegate as the other operations, here for
            ' ValidateLicense.
            If (Me.ValidateLicenseOperationCompleted Is Nothing) Then
                Me.ValidateLicenseOperationCompleted = AddressOf Me.OnValidateLicenseOperationCompleted
            End If
            ' The zero-length argument array matches ValidateLicense's empty parameter list,
            ' exactly as in the blocking call.
            Me.InvokeAsync("ValidateLicense", New Object(-1) {}, Me.ValidateLicenseOperationCompleted, userState)
        End Sub
        
        Private Sub OnValidateLicenseOperationCompleted(ByVal arg As Object)
            If (Not (Me.ValidateLicenseCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' ValidateLicenseCompletedEventArgs receives Results, so the Boolean in element 0
                ' can be exposed to handlers; Error still has to be checked first.
                RaiseEvent ValidateLicenseCompleted(Me, New ValidateLicenseCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' First of four networkId lookups: ValidateUser, ValidateUserJson, ValidateUserBin and
        ''' ValidateWebUser. They differ only in the action called and the result shape (DataSet,
        ''' JSON text, base64 bytes or a plain String). The DataSet here is rebuilt from the XML in
        ''' the response, so its tables and columns are whatever the service sent.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.roombooking.example/ValidateUser", RequestNamespace:="http://www.roombooking.example/", ResponseNamespace:="http://www.roombooking.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ValidateUser(ByVal networkId As String) As System.Data.DataSet
            ' networkId is the only positional argument, so the array has exactly one element and
            ' the request exactly one child element.
            Dim results() As Object = Me.Invoke("ValidateUser", New Object() {networkId})
            ' A Nothing value passes through the cast unchanged, so test the DataSet before
            ' reading its tables.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Overloads Sub ValidateUserAsync(ByVal networkId As String)
            ' Passes Nothing as userState, which puts it under the same one-pending-call rule as
            ' the other stateless overloads.
            Me.ValidateUserAsync(networkId, Nothing)
        End Sub
        
        Public Overloads Sub ValidateUserAsync(ByVal networkId As String, ByVal userState As Object)
            ' The ValidateUser completion delegate is stored on first use and shared by every
            ' later ValidateUserAsync call on this proxy.
            If (Me.ValidateUserOperationCompleted Is Nothing) Then
                Me.ValidateUserOperationCompleted = AddressOf Me.OnValidateUserOperationCompleted
            End If
            ' Same one-element array as the blocking ValidateUser, so both paths send identical
            ' requests.
            Me.InvokeAsync("ValidateUser", New Object() {networkId}, Me.ValidateUserOperationCompleted, userState)
        End Sub
        
        Private Sub OnValidateUserOperationCompleted(ByVal arg As Object)
            If (Not (Me.ValidateUserCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results goes to ValidateUserCompletedEventArgs so handlers can reach the DataSet
                ' in element 0; on failure Error is set instead.
                RaiseEvent ValidateUserCompleted(Me, New ValidateUserCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends the same single networkId as ValidateUser, but the service answers with one JSON
        ''' string instead of a DataSet, so no schema travels with the data.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.roombooking.example/ValidateUserJson", RequestNamespace:="http://www.roombooking.example/", ResponseNamespace:="http://www.roombooking.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ValidateUserJson(ByVal networkId As String) As String
            ' Apart from the action name, the request is identical to ValidateUser's.
            Dim results() As Object = Me.Invoke("ValidateUserJson", New Object() {networkId})
            ' The string is returned as received. An empty or Nothing value is passed on unchanged
            ' for the caller to handle.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub ValidateUserJsonAsync(ByVal networkId As String)
            ' Stateless form; completions arrive with UserState Nothing.
            Me.ValidateUserJsonAsync(networkId, Nothing)
        End Sub
        
        Public Overloads Sub ValidateUserJsonAsync(ByVal networkId As String, ByVal userState As Object)
            ' Lazily created and reused, like every other completion delegate in this class.
            If (Me.ValidateUserJsonOperationCompleted Is Nothing) Then
                Me.ValidateUserJsonOperationCompleted = AddressOf Me.OnValidateUserJsonOperationCompleted
            End If
            ' Same single-argument array as the blocking ValidateUserJson.
            Me.InvokeAsync("ValidateUserJson", New Object() {networkId}, Me.ValidateUserJsonOperationCompleted, userState)
        End Sub
        
        Private Sub OnValidateUserJsonOperationCompleted(ByVal arg As Object)
            If (Not (Me.ValidateUserJsonCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The JSON text reaches handlers through Results element 0 inside
                ' ValidateUserJsonCompletedEventArgs.
                RaiseEvent ValidateUserJsonCompleted(Me, New ValidateUserJsonCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The base64Binary mapping makes the serializer decode the element text into bytes. Base64
        ''' spends 4 characters per 3 bytes, so a 300,000-byte result travels as about 400,000
        ''' characters.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.roombooking.example/ValidateUserBin", RequestNamespace:="http://www.roombooking.example/", ResponseNamespace:="http://www.roombooking.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ValidateUserBin(ByVal networkId As String) As <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> Byte()
            ' When Invoke returns, the serializer has already decoded the base64 text. results(0)
            ' holds raw bytes, and reading them is left entirely to the caller.
            Dim results() As Object = Me.Invoke("ValidateUserBin", New Object() {networkId})
            ' A Nothing result passes through CType unchanged, so test for Nothing before reading
            ' Length or indexing.
            Return CType(results(0),Byte())
        End Function
        
        Public Overloads Sub ValidateUserBinAsync(ByVal networkId As String)
            ' Forwards with Nothing as userState.
            Me.ValidateUserBinAsync(networkId, Nothing)
        End Sub
        
        Public Overloads Sub ValidateUserBinAsync(ByVal networkId As String, ByVal userState As Object)
            ' Same create-once pattern for the ValidateUserBin completion delegate.
            If (Me.ValidateUserBinOperationCompleted Is Nothing) Then
                Me.ValidateUserBinOperationCompleted = AddressOf Me.OnValidateUserBinOperationCompleted
            End If
            ' The request carries only networkId; the base64 mapping affects the response alone.
            Me.InvokeAsync("ValidateUserBin", New Object() {networkId}, Me.ValidateUserBinOperationCompleted, userState)
        End Sub
        
        Private Sub OnValidateUserBinOperationCompleted(ByVal arg As Object)
            If (Not (Me.ValidateUserBinCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The decoded byte array reaches handlers through Results element 0.
                RaiseEvent ValidateUserBinCompleted(Me, New ValidateUserBinCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Another networkId lookup, returning a plain String from the ValidateWebUser action.
        ''' Nothing in the signature states what format that text is in.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.roombooking.example/ValidateWebUser", RequestNamespace:="http://www.roombooking.example/", ResponseNamespace:="http://www.roombooking.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ValidateWebUser(ByVal networkId As String) As String
            ' Same one-element request as the other networkId lookups, sent to the ValidateWebUser
            ' action.
            Dim results() As Object = Me.Invoke("ValidateWebUser", New Object() {networkId})
            ' Nothing passes through the cast unchanged; callers should handle it along with empty
            ' text.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub ValidateWebUserAsync(ByVal networkId As String)
            ' Stateless form of ValidateWebUserAsync; userState is Nothing.
            Me.ValidateWebUserAsync(networkId, Nothing)
        End Sub
        
        Public Overloads Sub ValidateWebUserAsync(ByVal networkId As String, ByVal userState As Object)
            ' Created on first use and kept for later calls.
            If (Me.ValidateWebUserOperationCompleted Is Nothing) Then
                Me.ValidateWebUserOperationCompleted = AddressOf Me.OnValidateWebUserOperationCompleted
            End If
            ' Same single-argument array as the blocking ValidateWebUser.
            Me.InvokeAsync("ValidateWebUser", New Object() {networkId}, Me.ValidateWebUserOperationCompleted, userState)
        End Sub
        
        Private Sub OnValidateWebUserOperationCompleted(ByVal arg As Object)
            If (Not (Me.ValidateWebUserCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results is handed on so the returned String is available to handlers from
                ' element 0.
                RaiseEvent ValidateWebUserCompleted(Me, New ValidateWebUserCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Both ids are Integer, so swapping delegateWebUserId and webUserId compiles and is sent
        ''' without complaint. The array below must keep the declared order.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.roombooking.example/ValidateWebUserIsDelegate", RequestNamespace:="http://www.roombooking.example/", ResponseNamespace:="http://www.roombooking.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ValidateWebUserIsDelegate(ByVal delegateWebUserId As Integer, ByVal webUserId As Integer) As Boolean
            ' Both Integers are boxed into the Object array and sent as elements named after the
            ' parameters: first delegateWebUserId, then webUserId. For example, asking whether
            ' user 7 is a delegate for user 12 must pass (7, 12), not (12, 7).
            Dim results() As Object = Me.Invoke("ValidateWebUserIsDelegate", New Object() {delegateWebUserId, webUserId})
            ' The xsd boolean in element 0 is unboxed by CType.
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub ValidateWebUserIsDelegateAsync(ByVal delegateWebUserId As Integer, ByVal webUserId As Integer)
            ' Stateless form; the two ids are forwarded in the same order.
            Me.ValidateWebUserIsDelegateAsync(delegateWebUserId, webUserId, Nothing)
        End Sub
        
        Public Overloads Sub ValidateWebUserIsDelegateAsync(ByVal delegateWebUserId As Integer, ByVal webUserId As Integer, ByVal userState As Object)
            ' Completion delegate for this operation, created once per proxy.
            If (Me.ValidateWebUserIsDelegateOperationCompleted Is Nothing) Then
                Me.ValidateWebUserIsDelegateOperationCompleted = AddressOf Me.OnValidateWebUserIsDelegateOperationCompleted
            End If
            ' Keeps the declared order, delegateWebUserId first, so the asynchronous request
            ' matches the blocking one.
            Me.InvokeAsync("ValidateWebUserIsDelegate", New Object() {delegateWebUserId, webUserId}, Me.ValidateWebUserIsDelegateOperationCompleted, userState)
        End Sub
        
        Private Sub OnValidateWebUserIsDelegateOperationCompleted(ByVal arg As Object)
            If (Not (Me.ValidateWebUserIsDelegateCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results is passed on so handlers can read the Boolean from element 0 after
                ' checking Error.
                RaiseEvent ValidateWebUserIsDelegateCompleted(Me, New ValidateWebUserIsDelegateCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' culture is sent as the given text. Nothing here checks it against known culture names.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.roombooking.example/GetFiltersForTemplate", RequestNamespace:="http://www.roombooking.example/", ResponseNamespace:="http://www.roombooking.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetFiltersForTemplate(ByVal templateId As Integer, ByVal culture As String) As System.Data.DataSet
            ' templateId and culture are the only inputs shared by the three GetFiltersForTemplate
            ' variants, which differ only in the action called and the shape of the result.
            Dim results() As Object = Me.Invoke("GetFiltersForTemplate", New Object() {templateId, culture})
            ' A DataSet rebuilt from the response XML, or Nothing, which passes through the cast
            ' unchanged.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Overloads Sub GetFiltersForTemplateAsync(ByVal templateId As Integer, ByVal culture As String)
            ' Forwards with Nothing as userState.
            Me.GetFiltersForTemplateAsync(templateId, culture, Nothing)
        End Sub
        
        Public Overloads Sub GetFiltersForTemplateAsync(ByVal templateId As Integer, ByVal culture As String, ByVal userState As Object)
            ' Lazily created completion delegate for GetFiltersForTemplate.
            If (Me.GetFiltersForTemplateOperationCompleted Is Nothing) Then
                Me.GetFiltersForTemplateOperationCompleted = AddressOf Me.OnGetFiltersForTemplateOperationCompleted
            End If
            ' Same two values in the same order as the blocking call: templateId, then culture.
            Me.InvokeAsync("GetFiltersForTemplate", New Object() {templateId, culture}, Me.GetFiltersForTemplateOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetFiltersForTemplateOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetFiltersForTemplateCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The DataSet in Results element 0 reaches handlers through the typed event args.
                RaiseEvent GetFiltersForTemplateCompleted(Me, New GetFiltersForTemplateCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same request as GetFiltersForTemplate, but the result arrives as base64 text and is
        ''' decoded into bytes before it is returned.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.roombooking.example/GetFiltersForTemplateBin", RequestNamespace:="http://www.roombooking.example/", ResponseNamespace:="http://www.roombooking.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetFiltersForTemplateBin(ByVal templateId As Integer, ByVal culture As String) As <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> Byte()
            ' The templateId and culture order must stay the same as in the other two filter
            ' variants, because the elements take their names from the parameters.
            Dim results() As Object = Me.Invoke("GetFiltersForTemplateBin", New Object() {templateId, culture})
            ' As with the other Bin results, Nothing passes through the cast unchanged.
            Return CType(results(0),Byte())
        End Function
        
        Public Overloads Sub GetFiltersForTemplateBinAsync(ByVal templateId As Integer, ByVal culture As String)
            ' Stateless form; see the note on UpdateAttendeesAsync about overlapping calls.
            Me.GetFiltersForTemplateBinAsync(templateId, culture, Nothing)
        End Sub
        
        Public Overloads Sub GetFiltersForTemplateBinAsync(ByVal templateId As Integer, ByVal culture As String, ByVal userState As Object)
            ' Created on first use and reused.
            If (Me.GetFiltersForTemplateBinOperationCompleted Is Nothing) Then
                Me.GetFiltersForTemplateBinOperationCompleted = AddressOf Me.OnGetFiltersForTemplateBinOperationCompleted
            End If
            ' Same two-element array as the blocking GetFiltersForTemplateBin.
            Me.InvokeAsync("GetFiltersForTemplateBin", New Object() {templateId, culture}, Me.GetFiltersForTemplateBinOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetFiltersForTemplateBinOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetFiltersForTemplateBinCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The decoded bytes travel to handlers in Results element 0.
                RaiseEvent GetFiltersForTemplateBinCompleted(Me, New GetFiltersForTemplateBinCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Third filter variant; the service returns its answer as a single JSON string.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.roombooking.example/GetFiltersForTemplateJson", RequestNamespace:="http://www.roombooking.example/", ResponseNamespace:="http://www.roombooking.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetFiltersForTemplateJson(ByVal templateId As Integer, ByVal culture As String) As String
            ' Identical request to the DataSet and Bin variants apart from the action name.
            Dim results() As Object = Me.Invoke("GetFiltersForTemplateJson", New Object() {templateId, culture})
            ' The text is returned unparsed; malformed JSON shows up only when the caller parses
            ' it.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub GetFiltersForTemplateJsonAsync(ByVal templateId As Integer, ByVal culture As String)
            ' Forwards with Nothing as userState.
            Me.GetFiltersForTemplateJsonAsync(templateId, culture, Nothing)
        End Sub
        
        Public Overloads Sub GetFiltersForTemplateJsonAsync(ByVal templateId As Integer, ByVal culture As String, ByVal userState As Object)
            ' Create-once completion delegate for GetFiltersForTemplateJson.
            If (Me.GetFiltersForTemplateJsonOperationCompleted Is Nothing) Then
                Me.GetFiltersForTemplateJsonOperationCompleted = AddressOf Me.OnGetFiltersForTemplateJsonOperationCompleted
            End If
            ' Same templateId, culture order as the blocking call.
            Me.InvokeAsync("GetFiltersForTemplateJson", New Object() {templateId, culture}, Me.GetFiltersForTemplateJsonOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetFiltersForTemplateJsonOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetFiltersForTemplateJsonCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The JSON string is exposed to handlers through Results element 0.
                RaiseEvent GetFiltersForTemplateJsonCompleted(Me, New GetFiltersForTemplateJsonCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Thirteen positional arguments, with five Integer ids in a row followed by two Dates. A
        ''' swap among arguments of the same type compiles and reaches the service unnoticed. The
        ''' xml strings and dateList are sent as text, and their format is whatever the service
        ''' parses.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.roombooking.example/GetAvailabilityForFilters", RequestNamespace:="http://www.roombooking.example/", ResponseNamespace:="http://www.roombooking.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetAvailabilityForFilters(ByVal templateId As Integer, ByVal buildingId As Integer, ByVal roomTypeId As Integer, ByVal floorId As Integer, ByVal setupTypeId As Integer, ByVal eventStartTime As Date, ByVal eventEndTime As Date, ByVal attendance As Integer, ByVal featureXml As String, ByVal dateList As String, ByVal timezone As String, ByVal facilityXml As String, ByVal excludedBookingsXml As String) As System.Data.DataSet
            ' Each Date goes out according to its Kind, as noted for UpdateCalendarItemAsync,
            ' while timezone travels separately as text. For example, an eventStartTime of 09:00
            ' with Kind Local on a machine at +02:00 is sent as 09:00+02:00, but with Kind
            ' Unspecified it is sent as 09:00 with no offset, so the service may read different
            ' instants.
            Dim results() As Object = Me.Invoke("GetAvailabilityForFilters", New Object() {templateId, buildingId, roomTypeId, floorId, setupTypeId, eventStartTime, eventEndTime, attendance, featureXml, dateList, timezone, facilityXml, excludedBookingsXml})
            ' The DataSet comes from the response XML, or is Nothing, which the cast passes
            ' through unchanged.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Overloads Sub GetAvailabilityForFiltersAsync(ByVal templateId As Integer, ByVal buildingId As Integer, ByVal roomTypeId As Integer, ByVal floorId As Integer, ByVal setupTypeId As Integer, ByVal eventStartTime As Date, ByVal eventEndTime As Date, ByVal attendance As Integer, ByVal featureXml As String, ByVal dateList As String, ByVal timezone As String, ByVal facilityXml As String, ByVal excludedBookingsXml As String)
            ' Forwards all thirteen values unchanged plus Nothing as userState.
            Me.GetAvailabilityForFiltersAsync(templateId, buildingId, roomTypeId, floorId, setupTypeId, eventStartTime, eventEndTime, attendance, featureXml, dateList, timezone, facilityXml, excludedBookingsXml, Nothing)
        End Sub
        
        Public Overloads Sub GetAvailabilityForFiltersAsync(ByVal templateId As Integer, ByVal buildingId As Integer, ByVal roomTypeId As Integer, ByVal floorId As Integer, ByVal setupTypeId As Integer, ByVal eventStartTime As Date, ByVal eventEndTime As Date, ByVal attendance As Integer, ByVal featureXml As String, ByVal dateList As String, ByVal timezone As String, ByVal facilityXml As String, ByVal excludedBookingsXml As String, ByVal userState As Object)
            ' Completion delegate for GetAvailabilityForFilters, created on first call and reused.
            If (Me.GetAvailabilityForFiltersOperationCompleted Is Nothing) Then
                Me.GetAvailabilityForFiltersOperationCompleted = AddressOf Me.OnGetAvailabilityForFiltersOperationCompleted
            End If
            ' The thirteen values go out in the order shown, the same as in the blocking call.
            ' Reordering the parameter list without reordering this array would send each value
            ' under another element name.
            Me.InvokeAsync("GetAvailabilityForFilters", New Object() {templateId, buildingId, roomTypeId, floorId, setupTypeId, eventStartTime, eventEndTime, attendance, featureXml, dateList, timezone, facilityXml, excludedBookingsXml}, Me.GetAvailabilityForFiltersOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetAvailabilityForFiltersOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetAvailabilityForFiltersCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results element 0 holds the availability DataSet for handlers; on failure, Error
                ' is set instead.
                RaiseEvent GetAvailabilityForFiltersCompleted(Me, New GetAvailabilityForFiltersCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The returned bytes are decoded from base64 like the other Bin results, so the same
        ''' 4-to-3 size ratio applies on the wire.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.roombooking.example/GetAvailabilityForFiltersBin", RequestNamespace:="http://www.roombooking.example/", ResponseNamespace:="http://www.roombooking.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetAvailabilityForFiltersBin(ByVal templateId As Integer, ByVal buildingId As Integer, ByVal roomTypeId As Integer, ByVal floorId As Integer, ByVal setupTypeId As Integer, ByVal eventStartTime As Date, ByVal eventEndTime As Date, ByVal attendance As Integer, ByVal featureXml As String, ByVal dateList As String, ByVal timezone As String, ByVal facilityXmlstring As String, ByVal excludedBookingsXml As String) As <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> Byte()
            ' In wrapped style the child elements take the parameter names, so the twelfth value
            ' goes out as facilityXmlstring here, not facilityXml as in the DataSet and Json
            ' variants. Renaming the parameter to match those variants would change the element
            ' the service receives.
            Dim results() As Object = Me.Invoke("GetAvailabilityForFiltersBin", New Object() {templateId, buildingId, roomTypeId, floorId, setupTypeId, eventStartTime, eventEndTime, attendance, featureXml, dateList, timezone, facilityXmlstring, excludedBookingsXml})
            ' Raw bytes after base64 decoding, or Nothing passed through unchanged.
            Return CType(results(0),Byte())
        End Function
        
        Public Overloads Sub GetAvailabilityForFiltersBinAsync(ByVal templateId As Integer, ByVal buildingId As Integer, ByVal roomTypeId As Integer, ByVal floorId As Integer, ByVal setupTypeId As Integer, ByVal eventStartTime As Date, ByVal eventEndTime As Date, ByVal attendance As Integer, ByVal featureXml As String, ByVal dateList As String, ByVal timezone As String, ByVal facilityXmlstring As String, ByVal excludedBookingsXml As String)
            ' Forwards with Nothing as userState; the twelfth argument keeps its facilityXmlstring
            ' name.
            Me.GetAvailabilityForFiltersBinAsync(templateId, buildingId, roomTypeId, floorId, setupTypeId, eventStartTime, eventEndTime, attendance, featureXml, dateList, timezone, facilityXmlstring, excludedBookingsXml, Nothing)
        End Sub
        
        Public Overloads Sub GetAvailabilityForFiltersBinAsync(ByVal templateId As Integer, ByVal buildingId As Integer, ByVal roomTypeId As Integer, ByVal floorId As Integer, ByVal setupTypeId As Integer, ByVal eventStartTime As Date, ByVal eventEndTime As Date, ByVal attendance As Integer, ByVal featureXml As String, ByVal dateList As String, ByVal timezone As String, ByVal facilityXmlstring As String, ByVal excludedBookingsXml As String, ByVal userState As Object)
            ' Lazily created completion delegate for the Bin availability query.
            If (Me.GetAvailabilityForFiltersBinOperationCompleted Is Nothing) Then
                Me.GetAvailabilityForFiltersBinOperationCompleted = AddressOf Me.OnGetAvailabilityForFiltersBinOperationCompleted
            End If
            ' Same thirteen-element array, in the same order, as the blocking
            ' GetAvailabilityForFiltersBin.
            Me.InvokeAsync("GetAvailabilityForFiltersBin", New Object() {templateId, buildingId, roomTypeId, floorId, setupTypeId, eventStartTime, eventEndTime, attendance, featureXml, dateList, timezone, facilityXmlstring, excludedBookingsXml}, Me.GetAvailabilityForFiltersBinOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetAvailabilityForFiltersBinOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetAvailabilityForFiltersBinCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The decoded bytes reach handlers through Results element 0.
                RaiseEvent GetAvailabilityForFiltersBinCompleted(Me, New GetAvailabilityForFiltersBinCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The JSON comes back as a plain String, and parsing it is left to the caller.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.roombooking.example/GetAvailabilityForFiltersJson", RequestNamespace:="http://www.roombooking.example/", ResponseNamespace:="http://www.roombooking.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetAvailabilityForFiltersJson(ByVal templateId As Integer, ByVal buildingId As Integer, ByVal roomTypeId As Integer, ByVal floorId As Integer, ByVal setupTypeId As Integer, ByVal eventStartTime As Date, ByVal eventEndTime As Date, ByVal attendance As Integer, ByVal featureXml As String, ByVal dateList As String, ByVal timezone As String, ByVal facilityXml As String, ByVal excludedBookingsXml As String) As String
            ' Same thirteen arguments in the same order as the DataSet variant, including the
            ' facilityXml name; only the action and the result type differ.
            Dim results() As Object = Me.Invoke("GetAvailabilityForFiltersJson", New Object() {templateId, buildingId, roomTypeId, floorId, setupTypeId, eventStartTime, eventEndTime, attendance, featureXml, dateList, timezone, facilityXml, excludedBookingsXml})
            ' Nothing or empty text is returned as received, and parse errors appear only when the
            ' caller parses the JSON.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub GetAvailabilityForFiltersJsonAsync(ByVal templateId As Integer, ByVal buildingId As Integer, ByVal roomTypeId As Integer, ByVal floorId As Integer, ByVal setupTypeId As Integer, ByVal eventStartTime As Date, ByVal eventEndTime As Date, ByVal attendance As Integer, ByVal featureXml As String, ByVal dateList As String, ByVal timezone As String, ByVal facilityXml As String, ByVal excludedBookingsXml As String)
            ' Forwards with Nothing as userState, so the one-pending-call rule of the other
            ' stateless overloads applies here too.
            Me.GetAvailabilityForFiltersJsonAsync(templateId, buildingId, roomTypeId, floorId, setupTypeId, eventStartTime, eventEndTime, attendance, featureXml, dateList, timezone, facilityXml, excludedBookingsXml, Nothing)
        End Sub
        
    End Class
    
End Namespace
