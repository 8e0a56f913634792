/*
 * Calls the remote booking service over SOAP through the SoapHttpClientProtocol base class,
 * covering room availability, billing and PO validation, cancellation, user groups, service
 * orders, conference details and loading a booking for editing. Most operations have a blocking
 * method that packs its arguments into an object array in signature order, calls Invoke with the
 * operation name and casts the first result. Each also has two Async overloads: the one without
 * userState forwards null to the one with it, which creates that operation's SendOrPostCallback
 * field on first use and starts the request through InvokeAsync. When an async request ends, the
 * base class calls the private On...Completed method, which wraps the raw InvokeCompletedEventArgs
 * in the operation's own event-args type and raises the matching Completed event if it has
 * handlers. Several operations come in three forms with identical parameters, returning a DataSet,
 * a base64-decoded byte array or a string.
 */
namespace TELLERA.DC.Core.PAMWebService {
    using System.Web.Services;
    using System.ComponentModel;
    using System;
    using System.Web.Services.Protocols;
    using System.Xml.Serialization;
    using System.Data;
    
    
    public partial class Service : System.Web.Services.Protocols.SoapHttpClientProtocol {
        
        /// <summary>
        /// Starts the request and returns at once. The base class maps the values in the array to
        /// the operation's parameters by position, so their order must match the parameter order of
        /// the operation named in the string. datesXml travels as an ordinary string, so
        /// XmlSerializer escapes any markup in it as text rather than embedding it as XML elements.
        /// </summary>
        public void OutlookGetReleatedRoomsAndAvailabilityWithWebUserJsonAsync(int roomId, int processTemplateId, string datesXml, System.DateTime eventStart, System.DateTime eventEnd, string timeZoneName, int webUserId, object userState) {
            // The delegate is created on the first async call and kept in the field, so later
            // calls reuse it. Every in-flight call of this operation shares the one callback and
            // is told apart only by its userState.
            if ((this.OutlookGetReleatedRoomsAndAvailabilityWithWebUserJsonOperationCompleted == null)) {
                this.OutlookGetReleatedRoomsAndAvailabilityWithWebUserJsonOperationCompleted = new System.Threading.SendOrPostCallback(this.OnOutlookGetReleatedRoomsAndAvailabilityWithWebUserJsonOperationCompleted);
            }
            // InvokeAsync captures the current SynchronizationContext, so the completion handler
            // runs on the calling thread's context, such as a UI thread, rather than on a pool
            // thread. A non-null userState that is already in use by a pending call on this client
            // makes the base class throw InvalidOperationException.
            this.InvokeAsync("OutlookGetReleatedRoomsAndAvailabilityWithWebUserJson", new object[] {
                        roomId,
                        processTemplateId,
                        datesXml,
                        eventStart,
                        eventEnd,
                        timeZoneName,
                        webUserId}, this.OutlookGetReleatedRoomsAndAvailabilityWithWebUserJsonOperationCompleted, userState);
        }
        
        /// <summary>
        /// The base class calls this once per finished request, whether it succeeded, failed or was
        /// cancelled, and passes the InvokeCompletedEventArgs it built as a plain object.
        /// </summary>
        private void OnOutlookGetReleatedRoomsAndAvailabilityWithWebUserJsonOperationCompleted(object arg) {
            // Without subscribers the result is dropped, and so is any error, so a failed async
            // call with no handler goes unnoticed.
            if ((this.OutlookGetReleatedRoomsAndAvailabilityWithWebUserJsonCompleted != null)) {
                // The cast holds because the base class always passes InvokeCompletedEventArgs to
                // this callback.
                System.Web.Services.Protocols.InvokeCompletedEventArgs invokeArgs = ((System.Web.Services.Protocols.InvokeCompletedEventArgs)(arg));
                // Results is passed on unchanged, and the derived args type picks the return value
                // out of it. Error is set for SOAP faults and transport failures, and Cancelled
                // becomes true after CancelAsync is called with this call's userState.
                this.OutlookGetReleatedRoomsAndAvailabilityWithWebUserJsonCompleted(this, new OutlookGetReleatedRoomsAndAvailabilityWithWebUserJsonCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState));
            }
        }
        
        /// <summary>
        /// The first string becomes the SOAPAction header. With Literal use and Wrapped style, the
        /// request body is a single element named after the operation, in the given namespace, with
        /// one child element per parameter named after that parameter. Renaming a parameter
        /// therefore changes the element the server receives.
        /// </summary>
        [System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.vendor.example/OutlookValidateBillingReferenceAndPONumber", RequestNamespace="http://www.vendor.example/", ResponseNamespace="http://www.vendor.example/", Use=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)]
        public System.Data.DataSet OutlookValidateBillingReferenceAndPONumber(string billingReference, string poNumber, int groupId) {
            // Invoke blocks until the response arrives. A SOAP fault is thrown as SoapException
            // and an HTTP or network failure as WebException, straight to the caller and without
            // any retry.
            object[] results = this.Invoke("OutlookValidateBillingReferenceAndPONumber", new object[] {
                        billingReference,
                        poNumber,
                        groupId});
            // results[0] holds the deserialized return value. The DataSet is rebuilt from the
            // response XML, so its tables and columns are whatever the server sent, and callers
            // must look them up by name.
            return ((System.Data.DataSet)(results[0]));
        }
        
        /// <summary>
        /// Passing null as userState means this call cannot be singled out by CancelAsync. It also
        /// means several such calls can be pending at once without clashing.
        /// </summary>
        public void OutlookValidateBillingReferenceAndPONumberAsync(string billingReference, string poNumber, int groupId) {
            this.OutlookValidateBillingReferenceAndPONumberAsync(billingReference, poNumber, groupId, null);
        }
        
        /// <summary>
        /// Same arguments as the blocking form. Its result arrives only through
        /// OutlookValidateBillingReferenceAndPONumberCompleted.
        /// </summary>
        public void OutlookValidateBillingReferenceAndPONumberAsync(string billingReference, string poNumber, int groupId, object userState) {
            // The callback is created once and shared by every pending validation call on this
            // client.
            if ((this.OutlookValidateBillingReferenceAndPONumberOperationCompleted == null)) {
                this.OutlookValidateBillingReferenceAndPONumberOperationCompleted = new System.Threading.SendOrPostCallback(this.OnOutlookValidateBillingReferenceAndPONumberOperationCompleted);
            }
            // The string must match the blocking method's name exactly, because the base class
            // reads the SOAP action and namespaces from that method's attribute.
            this.InvokeAsync("OutlookValidateBillingReferenceAndPONumber", new object[] {
                        billingReference,
                        poNumber,
                        groupId}, this.OutlookValidateBillingReferenceAndPONumberOperationCompleted, userState);
        }
        
        /// <summary>
        /// Runs through the context captured when the request was started.
        /// </summary>
        private void OnOutlookValidateBillingReferenceAndPONumberOperationCompleted(object arg) {
            // A validation error that arrives with no subscriber is lost.
            if ((this.OutlookValidateBillingReferenceAndPONumberCompleted != null)) {
                System.Web.Services.Protocols.InvokeCompletedEventArgs invokeArgs = ((System.Web.Services.Protocols.InvokeCompletedEventArgs)(arg));
                // The Results array is handed to the typed args, which expose it as the DataSet.
                this.OutlookValidateBillingReferenceAndPONumberCompleted(this, new OutlookValidateBillingReferenceAndPONumberCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState));
            }
        }
        
        /// <summary>
        /// The return attribute tells XmlSerializer to decode the response element's base64 text
        /// into bytes. The client does not interpret the decoded bytes in any way.
        /// </summary>
        [System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.vendor.example/OutlookValidateBillingReferenceAndPONumberBin", RequestNamespace="http://www.vendor.example/", ResponseNamespace="http://www.vendor.example/", Use=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)]
        [return: System.Xml.Serialization.XmlElementAttribute(DataType="base64Binary")]
        public byte[] OutlookValidateBillingReferenceAndPONumberBin(string billingReference, string poNumber, int groupId) {
            // The parameters and their order are the same as the DataSet form. Only the SOAP
            // action and the return type differ.
            object[] results = this.Invoke("OutlookValidateBillingReferenceAndPONumberBin", new object[] {
                        billingReference,
                        poNumber,
                        groupId});
            // The array is the decoded payload as delivered by the server.
            return ((byte[])(results[0]));
        }
        
        /// <summary>
        /// Forwards null as userState, with the same limits on cancelling as the other null-state
        /// overloads.
        /// </summary>
        public void OutlookValidateBillingReferenceAndPONumberBinAsync(string billingReference, string poNumber, int groupId) {
            this.OutlookValidateBillingReferenceAndPONumberBinAsync(billingReference, poNumber, groupId, null);
        }
        
        /// <summary>
        /// Takes the same arguments as the DataSet and Json forms of this validation.
        /// </summary>
        public void OutlookValidateBillingReferenceAndPONumberBinAsync(string billingReference, string poNumber, int groupId, object userState) {
            // This field is separate from the DataSet form's callback, so each form's completions
            // go only to its own event.
            if ((this.OutlookValidateBillingReferenceAndPONumberBinOperationCompleted == null)) {
                this.OutlookValidateBillingReferenceAndPONumberBinOperationCompleted = new System.Threading.SendOrPostCallback(this.OnOutlookValidateBillingReferenceAndPONumberBinOperationCompleted);
            }
            // The operation name selects the Bin action, so the response is decoded as
            // base64Binary.
            this.InvokeAsync("OutlookValidateBillingReferenceAndPONumberBin", new object[] {
                        billingReference,
                        poNumber,
                        groupId}, this.OutlookValidateBillingReferenceAndPONumberBinOperationCompleted, userState);
        }
        
        /// <summary>
        /// Raised once per finished Bin request. The byte result sits inside Results.
        /// </summary>
        private void OnOutlookValidateBillingReferenceAndPONumberBinOperationCompleted(object arg) {
            // With no handler attached, the decoded bytes are dropped.
            if ((this.OutlookValidateBillingReferenceAndPONumberBinCompleted != null)) {
                System.Web.Services.Protocols.InvokeCompletedEventArgs invokeArgs = ((System.Web.Services.Protocols.InvokeCompletedEventArgs)(arg));
                // The Bin args type wraps the same Results array that the base class produced.
                this.OutlookValidateBillingReferenceAndPONumberBinCompleted(this, new OutlookValidateBillingReferenceAndPONumberBinCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState));
            }
        }
        
        /// <summary>
        /// Returns the server's reply as a string. It is not parsed or checked here.
        /// </summary>
        [System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.vendor.example/OutlookValidateBillingReferenceAndPONumberJson", RequestNamespace="http://www.vendor.example/", ResponseNamespace="http://www.vendor.example/", Use=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)]
        public string OutlookValidateBillingReferenceAndPONumberJson(string billingReference, string poNumber, int groupId) {
            // The argument order matches the other two forms of this validation.
            object[] results = this.Invoke("OutlookValidateBillingReferenceAndPONumberJson", new object[] {
                        billingReference,
                        poNumber,
                        groupId});
            // The string is handed back exactly as deserialized from the response element.
            return ((string)(results[0]));
        }
        
        /// <summary>
        /// The null userState leaves this call anonymous to CancelAsync.
        /// </summary>
        public void OutlookValidateBillingReferenceAndPONumberJsonAsync(string billingReference, string poNumber, int groupId) {
            this.OutlookValidateBillingReferenceAndPONumberJsonAsync(billingReference, poNumber, groupId, null);
        }
        
        /// <summary>
        /// Completion is reported through OutlookValidateBillingReferenceAndPONumberJsonCompleted
        /// only.
        /// </summary>
        public void OutlookValidateBillingReferenceAndPONumberJsonAsync(string billingReference, string poNumber, int groupId, object userState) {
            if ((this.OutlookValidateBillingReferenceAndPONumberJsonOperationCompleted == null)) {
                this.OutlookValidateBillingReferenceAndPONumberJsonOperationCompleted = new System.Threading.SendOrPostCallback(this.OnOutlookValidateBillingReferenceAndPONumberJsonOperationCompleted);
            }
            // Uses the Json action name, so the result arrives as a string rather than a DataSet
            // or bytes.
            this.InvokeAsync("OutlookValidateBillingReferenceAndPONumberJson", new object[] {
                        billingReference,
                        poNumber,
                        groupId}, this.OutlookValidateBillingReferenceAndPONumberJsonOperationCompleted, userState);
        }
        
        /// <summary>
        /// Unwraps the base class's arguments for the Json variant.
        /// </summary>
        private void OnOutlookValidateBillingReferenceAndPONumberJsonOperationCompleted(object arg) {
            if ((this.OutlookValidateBillingReferenceAndPONumberJsonCompleted != null)) {
                System.Web.Services.Protocols.InvokeCompletedEventArgs invokeArgs = ((System.Web.Services.Protocols.InvokeCompletedEventArgs)(arg));
                // Consumers read the string from the typed args, and Error and Cancelled are
                // forwarded unchanged.
                this.OutlookValidateBillingReferenceAndPONumberJsonCompleted(this, new OutlookValidateBillingReferenceAndPONumberJsonCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState));
            }
        }
        
        /// <summary>
        /// A one-way style operation with no return value. Success is shown only by the call
        /// returning without an exception.
        /// </summary>
        [System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.vendor.example/OutlookCancelAllBookings", RequestNamespace="http://www.vendor.example/", ResponseNamespace="http://www.vendor.example/", Use=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)]
        public void OutlookCancelAllBookings(int reservationId, int webUserId, string auditName) {
            // The result array from Invoke is discarded. A fault still surfaces as SoapException,
            // so callers must catch it to learn the cancellation failed.
            this.Invoke("OutlookCancelAllBookings", new object[] {
                        reservationId,
                        webUserId,
                        auditName});
        }
        
        /// <summary>
        /// No userState is supplied, so this cancellation request cannot be aborted individually
        /// through CancelAsync.
        /// </summary>
        public void OutlookCancelAllBookingsAsync(int reservationId, int webUserId, string auditName) {
            this.OutlookCancelAllBookingsAsync(reservationId, webUserId, auditName, null);
        }
        
        /// <summary>
        /// All three values go to the server in this order: reservation, web user, then audit name.
        /// </summary>
        public void OutlookCancelAllBookingsAsync(int reservationId, int webUserId, string auditName, object userState) {
            if ((this.OutlookCancelAllBookingsOperationCompleted == null)) {
                this.OutlookCancelAllBookingsOperationCompleted = new System.Threading.SendOrPostCallback(this.OnOutlookCancelAllBookingsOperationCompleted);
            }
            // Starts the cancellation without blocking. Its outcome is reported only through
            // OutlookCancelAllBookingsCompleted.
            this.InvokeAsync("OutlookCancelAllBookings", new object[] {
                        reservationId,
                        webUserId,
                        auditName}, this.OutlookCancelAllBookingsOperationCompleted, userState);
        }
        
        /// <summary>
        /// There is no return value to carry, so only error, cancellation and user state are passed
        /// on.
        /// </summary>
        private void OnOutlookCancelAllBookingsOperationCompleted(object arg) {
            if ((this.OutlookCancelAllBookingsCompleted != null)) {
                System.Web.Services.Protocols.InvokeCompletedEventArgs invokeArgs = ((System.Web.Services.Protocols.InvokeCompletedEventArgs)(arg));
                // Plain AsyncCompletedEventArgs is used because the operation returns nothing.
                // Handlers must check Error to see whether it succeeded.
                this.OutlookCancelAllBookingsCompleted(this, new System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState));
            }
        }
        
        /// <summary>
        /// searchText is sent as its own element next to webUserId. Any filtering by that text
        /// happens on the server.
        /// </summary>
        [System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.vendor.example/OutlookGetGroupsAvailableForUser", RequestNamespace="http://www.vendor.example/", ResponseNamespace="http://www.vendor.example/", Use=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)]
        public System.Data.DataSet OutlookGetGroupsAvailableForUser(string searchText, int webUserId) {
            // Parameter order is searchText and then webUserId, matching the signature.
            object[] results = this.Invoke("OutlookGetGroupsAvailableForUser", new object[] {
                        searchText,
                        webUserId});
            // The DataSet's tables are defined by the server's response, not by this client.
            return ((System.Data.DataSet)(results[0]));
        }
        
        /// <summary>
        /// Forwards null userState.
        /// </summary>
        public void OutlookGetGroupsAvailableForUserAsync(string searchText, int webUserId) {
            this.OutlookGetGroupsAvailableForUserAsync(searchText, webUserId, null);
        }
        
        /// <summary>
        /// Concurrent searches started with distinct userState values can be told apart in the
        /// completion handler.
        /// </summary>
        public void OutlookGetGroupsAvailableForUserAsync(string searchText, int webUserId, object userState) {
            if ((this.OutlookGetGroupsAvailableForUserOperationCompleted == null)) {
                this.OutlookGetGroupsAvailableForUserOperationCompleted = new System.Threading.SendOrPostCallback(this.OnOutlookGetGroupsAvailableForUserOperationCompleted);
            }
            // The operation name must match the blocking method so that the base class finds its
            // SOAP metadata.
            this.InvokeAsync("OutlookGetGroupsAvailableForUser", new object[] {
                        searchText,
                        webUserId}, this.OutlookGetGroupsAvailableForUserOperationCompleted, userState);
        }
        
        /// <summary>
        /// Maps the finished search onto its typed event.
        /// </summary>
        private void OnOutlookGetGroupsAvailableForUserOperationCompleted(object arg) {
            if ((this.OutlookGetGroupsAvailableForUserCompleted != null)) {
                System.Web.Services.Protocols.InvokeCompletedEventArgs invokeArgs = ((System.Web.Services.Protocols.InvokeCompletedEventArgs)(arg));
                // The search result is reached through the typed args built from Results.
                this.OutlookGetGroupsAvailableForUserCompleted(this, new OutlookGetGroupsAvailableForUserCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState));
            }
        }
        
        /// <summary>
        /// The byte-array form of the group search. The bytes are base64-decoded from the response.
        /// </summary>
        [System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.vendor.example/OutlookGetGroupsAvailableForUserBin", RequestNamespace="http://www.vendor.example/", ResponseNamespace="http://www.vendor.example/", Use=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)]
        [return: System.Xml.Serialization.XmlElementAttribute(DataType="base64Binary")]
        public byte[] OutlookGetGroupsAvailableForUserBin(string searchText, int webUserId) {
            // Uses the same two arguments as the DataSet form.
            object[] results = this.Invoke("OutlookGetGroupsAvailableForUserBin", new object[] {
                        searchText,
                        webUserId});
            // The cast yields whatever bytes the server encoded.
            return ((byte[])(results[0]));
        }
        
        public void OutlookGetGroupsAvailableForUserBinAsync(string searchText, int webUserId) {
            this.OutlookGetGroupsAvailableForUserBinAsync(searchText, webUserId, null);
        }
        
        /// <summary>
        /// This variant has its own callback field and event.
        /// </summary>
        public void OutlookGetGroupsAvailableForUserBinAsync(string searchText, int webUserId, object userState) {
            if ((this.OutlookGetGroupsAvailableForUserBinOperationCompleted == null)) {
                this.OutlookGetGroupsAvailableForUserBinOperationCompleted = new System.Threading.SendOrPostCallback(this.OnOutlookGetGroupsAvailableForUserBinOperationCompleted);
            }
            // Dispatches the Bin action for the group search.
            this.InvokeAsync("OutlookGetGroupsAvailableForUserBin", new object[] {
                        searchText,
                        webUserId}, this.OutlookGetGroupsAvailableForUserBinOperationCompleted, userState);
        }
        
        private void OnOutlookGetGroupsAvailableForUserBinOperationCompleted(object arg) {
            if ((this.OutlookGetGroupsAvailableForUserBinCompleted != null)) {
                System.Web.Services.Protocols.InvokeCompletedEventArgs invokeArgs = ((System.Web.Services.Protocols.InvokeCompletedEventArgs)(arg));
                // Results holds the byte array for this variant.
                this.OutlookGetGroupsAvailableForUserBinCompleted(this, new OutlookGetGroupsAvailableForUserBinCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState));
            }
        }
        
        /// <summary>
        /// The string form of the group search, returned without parsing.
        /// </summary>
        [System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.vendor.example/OutlookGetGroupsAvailableForUserJson", RequestNamespace="http://www.vendor.example/", ResponseNamespace="http://www.vendor.example/", Use=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)]
        public string OutlookGetGroupsAvailableForUserJson(string searchText, int webUserId) {
            // Uses the same argument order as the other group-search forms.
            object[] results = this.Invoke("OutlookGetGroupsAvailableForUserJson", new object[] {
                        searchText,
                        webUserId});
            return ((string)(results[0]));
        }
        
        public void OutlookGetGroupsAvailableForUserJsonAsync(string searchText, int webUserId) {
            this.OutlookGetGroupsAvailableForUserJsonAsync(searchText, webUserId, null);
        }
        
        /// <summary>
        /// This variant has its own callback and event, separate from the DataSet and Bin forms.
        /// </summary>
        public void OutlookGetGroupsAvailableForUserJsonAsync(string searchText, int webUserId, object userState) {
            if ((this.OutlookGetGroupsAvailableForUserJsonOperationCompleted == null)) {
                this.OutlookGetGroupsAvailableForUserJsonOperationCompleted = new System.Threading.SendOrPostCallback(this.OnOutlookGetGroupsAvailableForUserJsonOperationCompleted);
            }
            // Dispatches the Json action.
            this.InvokeAsync("OutlookGetGroupsAvailableForUserJson", new object[] {
                        searchText,
                        webUserId}, this.OutlookGetGroupsAvailableForUserJsonOperationCompleted, userState);
        }
        
        private void OnOutlookGetGroupsAvailableForUserJsonOperationCompleted(object arg) {
            if ((this.OutlookGetGroupsAvailableForUserJsonCompleted != null)) {
                System.Web.Services.Protocols.InvokeCompletedEventArgs invokeArgs = ((System.Web.Services.Protocols.InvokeCompletedEventArgs)(arg));
                // The string result sits in Results for the typed args.
                this.OutlookGetGroupsAvailableForUserJsonCompleted(this, new OutlookGetGroupsAvailableForUserJsonCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState));
            }
        }
        
        /// <summary>
        /// All three parameters are int, so passing them in the wrong order still compiles but
        /// sends mismatched ids. The array must follow groupId, webUserId, processTemplateId.
        /// </summary>
        [System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.vendor.example/OutlookAddGroupToWebUser", RequestNamespace="http://www.vendor.example/", ResponseNamespace="http://www.vendor.example/", Use=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)]
        public void OutlookAddGroupToWebUser(int groupId, int webUserId, int processTemplateId) {
            // There is no return value, so success means no exception was thrown.
            this.Invoke("OutlookAddGroupToWebUser", new object[] {
                        groupId,
                        webUserId,
                        processTemplateId});
        }
        
        /// <summary>
        /// Forwards null as userState.
        /// </summary>
        public void OutlookAddGroupToWebUserAsync(int groupId, int webUserId, int processTemplateId) {
            this.OutlookAddGroupToWebUserAsync(groupId, webUserId, processTemplateId, null);
        }
        
        /// <summary>
        /// The async form uses the same int-only parameters, so the same care with argument order
        /// applies.
        /// </summary>
        public void OutlookAddGroupToWebUserAsync(int groupId, int webUserId, int processTemplateId, object userState) {
            if ((this.OutlookAddGroupToWebUserOperationCompleted == null)) {
                this.OutlookAddGroupToWebUserOperationCompleted = new System.Threading.SendOrPostCallback(this.OnOutlookAddGroupToWebUserOperationCompleted);
            }
            // The array order must stay groupId, webUserId, processTemplateId to match the
            // operation.
            this.InvokeAsync("OutlookAddGroupToWebUser", new object[] {
                        groupId,
                        webUserId,
                        processTemplateId}, this.OutlookAddGroupToWebUserOperationCompleted, userState);
        }
        
        /// <summary>
        /// Reports completion of adding the group.
        /// </summary>
        private void OnOutlookAddGroupToWebUserOperationCompleted(object arg) {
            if ((this.OutlookAddGroupToWebUserCompleted != null)) {
                System.Web.Services.Protocols.InvokeCompletedEventArgs invokeArgs = ((System.Web.Services.Protocols.InvokeCompletedEventArgs)(arg));
                // Plain AsyncCompletedEventArgs is used, so handlers learn only about errors and
                // cancellation.
                this.OutlookAddGroupToWebUserCompleted(this, new System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState));
            }
        }
        
        /// <summary>
        /// Mirrors OutlookAddGroupToWebUser with the same three int parameters in the same order.
        /// </summary>
        [System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.vendor.example/OutlookRemoveGroupFromWebUser", RequestNamespace="http://www.vendor.example/", ResponseNamespace="http://www.vendor.example/", Use=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)]
        public void OutlookRemoveGroupFromWebUser(int groupId, int webUserId, int processTemplateId) {
            // The result is discarded, and failure is reported only by an exception.
            this.Invoke("OutlookRemoveGroupFromWebUser", new object[] {
                        groupId,
                        webUserId,
                        processTemplateId});
        }
        
        public void OutlookRemoveGroupFromWebUserAsync(int groupId, int webUserId, int processTemplateId) {
            this.OutlookRemoveGroupFromWebUserAsync(groupId, webUserId, processTemplateId, null);
        }
        
        /// <summary>
        /// Starts removing the group without blocking.
        /// </summary>
        public void OutlookRemoveGroupFromWebUserAsync(int groupId, int webUserId, int processTemplateId, object userState) {
            if ((this.OutlookRemoveGroupFromWebUserOperationCompleted == null)) {
                this.OutlookRemoveGroupFromWebUserOperationCompleted = new System.Threading.SendOrPostCallback(this.OnOutlookRemoveGroupFromWebUserOperationCompleted);
            }
            // Arguments are sent in the order groupId, webUserId, processTemplateId.
            this.InvokeAsync("OutlookRemoveGroupFromWebUser", new object[] {
                        groupId,
                        webUserId,
                        processTemplateId}, this.OutlookRemoveGroupFromWebUserOperationCompleted, userState);
        }
        
        /// <summary>
        /// Reports completion of removing the group.
        /// </summary>
        private void OnOutlookRemoveGroupFromWebUserOperationCompleted(object arg) {
            if ((this.OutlookRemoveGroupFromWebUserCompleted != null)) {
                System.Web.Services.Protocols.InvokeCompletedEventArgs invokeArgs = ((System.Web.Services.Protocols.InvokeCompletedEventArgs)(arg));
                // There are no results, only error, cancellation and state.
                this.OutlookRemoveGroupFromWebUserCompleted(this, new System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState));
            }
        }
        
        /// <summary>
        /// bookingsXml is sent as an escaped string, not as nested XML. The int reply is returned
        /// as is.
        /// </summary>
        [System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.vendor.example/OutlookUpdateERSServiceOrders", RequestNamespace="http://www.vendor.example/", ResponseNamespace="http://www.vendor.example/", Use=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)]
        public int OutlookUpdateERSServiceOrders(string bookingsXml, int webUserId) {
            // The XML string is sent first, then the web user id.
            object[] results = this.Invoke("OutlookUpdateERSServiceOrders", new object[] {
                        bookingsXml,
                        webUserId});
            // The unboxing cast needs results[0] to be a boxed int, which XmlSerializer produces
            // from the declared return type.
            return ((int)(results[0]));
        }
        
        /// <summary>
        /// Forwards null userState.
        /// </summary>
        public void OutlookUpdateERSServiceOrdersAsync(string bookingsXml, int webUserId) {
            this.OutlookUpdateERSServiceOrdersAsync(bookingsXml, webUserId, null);
        }
        
        /// <summary>
        /// The int result arrives through OutlookUpdateERSServiceOrdersCompleted.
        /// </summary>
        public void OutlookUpdateERSServiceOrdersAsync(string bookingsXml, int webUserId, object userState) {
            if ((this.OutlookUpdateERSServiceOrdersOperationCompleted == null)) {
                this.OutlookUpdateERSServiceOrdersOperationCompleted = new System.Threading.SendOrPostCallback(this.OnOutlookUpdateERSServiceOrdersOperationCompleted);
            }
            // Dispatches the service-order update without blocking.
            this.InvokeAsync("OutlookUpdateERSServiceOrders", new object[] {
                        bookingsXml,
                        webUserId}, this.OutlookUpdateERSServiceOrdersOperationCompleted, userState);
        }
        
        private void OnOutlookUpdateERSServiceOrdersOperationCompleted(object arg) {
            if ((this.OutlookUpdateERSServiceOrdersCompleted != null)) {
                System.Web.Services.Protocols.InvokeCompletedEventArgs invokeArgs = ((System.Web.Services.Protocols.InvokeCompletedEventArgs)(arg));
                // The int result is read from Results by the typed args.
                this.OutlookUpdateERSServiceOrdersCompleted(this, new OutlookUpdateERSServiceOrdersCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState));
            }
        }
        
        /// <summary>
        /// Sends the conference code and URL together with the reservation and user ids. The reply
        /// is a bool.
        /// </summary>
        [System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.vendor.example/OutlookEditConferenceDetails", RequestNamespace="http://www.vendor.example/", ResponseNamespace="http://www.vendor.example/", Use=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)]
        public bool OutlookEditConferenceDetails(int reservationId, int webUserId, string conferenceCode, string conferenceUrl) {
            // The four values are sent in signature order. Both strings are escaped as text.
            object[] results = this.Invoke("OutlookEditConferenceDetails", new object[] {
                        reservationId,
                        webUserId,
                        conferenceCode,
                        conferenceUrl});
            // Unboxes the bool that was deserialized from the response.
            return ((bool)(results[0]));
        }
        
        public void OutlookEditConferenceDetailsAsync(int reservationId, int webUserId, string conferenceCode, string conferenceUrl) {
            this.OutlookEditConferenceDetailsAsync(reservationId, webUserId, conferenceCode, conferenceUrl, null);
        }
        
        /// <summary>
        /// Completion is reported through OutlookEditConferenceDetailsCompleted.
        /// </summary>
        public void OutlookEditConferenceDetailsAsync(int reservationId, int webUserId, string conferenceCode, string conferenceUrl, object userState) {
            if ((this.OutlookEditConferenceDetailsOperationCompleted == null)) {
                this.OutlookEditConferenceDetailsOperationCompleted = new System.Threading.SendOrPostCallback(this.OnOutlookEditConferenceDetailsOperationCompleted);
            }
            // Dispatches the conference-details edit.
            this.InvokeAsync("OutlookEditConferenceDetails", new object[] {
                        reservationId,
                        webUserId,
                        conferenceCode,
                        conferenceUrl}, this.OutlookEditConferenceDetailsOperationCompleted, userState);
        }
        
        private void OnOutlookEditConferenceDetailsOperationCompleted(object arg) {
            if ((this.OutlookEditConferenceDetailsCompleted != null)) {
                System.Web.Services.Protocols.InvokeCompletedEventArgs invokeArgs = ((System.Web.Services.Protocols.InvokeCompletedEventArgs)(arg));
                // The bool result reaches handlers through the typed args.
                this.OutlookEditConferenceDetailsCompleted(this, new OutlookEditConferenceDetailsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState));
            }
        }
        
        /// <summary>
        /// XmlSerializer writes each DateTime according to its Kind. A Utc value gets a trailing Z,
        /// a Local value carries the machine's offset, and an Unspecified value carries no offset.
        /// To send GMT times, pass Utc values.
        /// </summary>
        [System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.vendor.example/OutlookEditBookingLoadData", RequestNamespace="http://www.vendor.example/", ResponseNamespace="http://www.vendor.example/", Use=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)]
        public System.Data.DataSet OutlookEditBookingLoadData(int reservationId, int webUserId, System.DateTime eventGmtStart, System.DateTime eventGmtEnd, bool editingRecurringSeries) {
            // Sends five values in signature order, with the flag last.
            object[] results = this.Invoke("OutlookEditBookingLoadData", new object[] {
                        reservationId,
                        webUserId,
                        eventGmtStart,
                        eventGmtEnd,
                        editingRecurringSeries});
            // The DataSet for editing is rebuilt from the server's response XML.
            return ((System.Data.DataSet)(results[0]));
        }
        
        /// <summary>
        /// Forwards null userState.
        /// </summary>
        public void OutlookEditBookingLoadDataAsync(int reservationId, int webUserId, System.DateTime eventGmtStart, System.DateTime eventGmtEnd, bool editingRecurringSeries) {
            this.OutlookEditBookingLoadDataAsync(reservationId, webUserId, eventGmtStart, eventGmtEnd, editingRecurringSeries, null);
        }
        
        /// <summary>
        /// The same Kind rule applies to the two DateTime arguments here.
        /// </summary>
        public void OutlookEditBookingLoadDataAsync(int reservationId, int webUserId, System.DateTime eventGmtStart, System.DateTime eventGmtEnd, bool editingRecurringSeries, object userState) {
            if ((this.OutlookEditBookingLoadDataOperationCompleted == null)) {
                this.OutlookEditBookingLoadDataOperationCompleted = new System.Threading.SendOrPostCallback(this.OnOutlookEditBookingLoadDataOperationCompleted);
            }
            // Dispatches the load without blocking.
            this.InvokeAsync("OutlookEditBookingLoadData", new object[] {
                        reservationId,
                        webUserId,
                        eventGmtStart,
                        eventGmtEnd,
                        editingRecurringSeries}, this.OutlookEditBookingLoadDataOperationCompleted, userState);
        }
        
        private void OnOutlookEditBookingLoadDataOperationCompleted(object arg) {
            if ((this.OutlookEditBookingLoadDataCompleted != null)) {
                System.Web.Services.Protocols.InvokeCompletedEventArgs invokeArgs = ((System.Web.Services.Protocols.InvokeCompletedEventArgs)(arg));
                // The DataSet reaches handlers through the typed args.
                this.OutlookEditBookingLoadDataCompleted(this, new OutlookEditBookingLoadDataCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState));
            }
        }
        
        /// <summary>
        /// The base64 byte form of the edit-booking load. It takes the same five parameters as the
        /// DataSet form.
        /// </summary>
        [System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.vendor.example/OutlookEditBookingLoadDataBin", RequestNamespace="http://www.vendor.example/", ResponseNamespace="http://www.vendor.example/", Use=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)]
        [return: System.Xml.Serialization.XmlElementAttribute(DataType="base64Binary")]
        public byte[] OutlookEditBookingLoadDataBin(int reservationId, int webUserId, System.DateTime eventGmtStart, System.DateTime eventGmtEnd, bool editingRecurringSeries) {
            // The argument order is identical to OutlookEditBookingLoadData.
            object[] results = this.Invoke("OutlookEditBookingLoadDataBin", new object[] {
                        reservationId,
                        webUserId,
                        eventGmtStart,
                        eventGmtEnd,
                        editingRecurringSeries});
            // Returns the decoded bytes without interpreting them.
            return ((byte[])(results[0]));
        }
        
        public void OutlookEditBookingLoadDataBinAsync(int reservationId, int webUserId, System.DateTime eventGmtStart, System.DateTime eventGmtEnd, bool editingRecurringSeries) {
            this.OutlookEditBookingLoadDataBinAsync(reservationId, webUserId, eventGmtStart, eventGmtEnd, editingRecurringSeries, null);
        }
        
        /// <summary>
        /// This variant has its own callback field and completion event.
        /// </summary>
        public void OutlookEditBookingLoadDataBinAsync(int reservationId, int webUserId, System.DateTime eventGmtStart, System.DateTime eventGmtEnd, bool editingRecurringSeries, object userState) {
            if ((this.OutlookEditBookingLoadDataBinOperationCompleted == null)) {
                this.OutlookEditBookingLoadDataBinOperationCompleted = new System.Threading.SendOrPostCallback(this.OnOutlookEditBookingLoadDataBinOperationCompleted);
            }
            // Dispatches the Bin action for the edit-booking load.
            this.InvokeAsync("OutlookEditBookingLoadDataBin", new object[] {
                        reservationId,
                        webUserId,
                        eventGmtStart,
                        eventGmtEnd,
                        editingRecurringSeries}, this.OutlookEditBookingLoadDataBinOperationCompleted, userState);
        }
        
        private void OnOutlookEditBookingLoadDataBinOperationCompleted(object arg) {
            if ((this.OutlookEditBookingLoadDataBinCompleted != null)) {
                System.Web.Services.Protocols.InvokeCompletedEventArgs invokeArgs = ((System.Web.Services.Protocols.InvokeCompletedEventArgs)(arg));
                // The bytes are carried in Results for the typed args.
                this.OutlookEditBookingLoadDataBinCompleted(this, new OutlookEditBookingLoadDataBinCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState));
            }
        }
        
        /// <summary>
        /// The string form of the edit-booking load, with the same five parameters.
        /// </summary>
        [System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.vendor.example/OutlookEditBookingLoadDataJson", RequestNamespace="http://www.vendor.example/", ResponseNamespace="http://www.vendor.example/", Use=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)]
        public string OutlookEditBookingLoadDataJson(int reservationId, int webUserId, System.DateTime eventGmtStart, System.DateTime eventGmtEnd, bool editingRecurringSeries) {
            // The DateTime Kind again decides how the times are written.
            object[] results = this.Invoke("OutlookEditBookingLoadDataJson", new object[] {
                        reservationId,
                        webUserId,
                        eventGmtStart,
                        eventGmtEnd,
                        editingRecurringSeries});
            // The string is returned without parsing.
            return ((string)(results[0]));
        }
        
        public void OutlookEditBookingLoadDataJsonAsync(int reservationId, int webUserId, System.DateTime eventGmtStart, System.DateTime eventGmtEnd, bool editingRecurringSeries) {
            this.OutlookEditBookingLoadDataJsonAsync(reservationId, webUserId, eventGmtStart, eventGmtEnd, editingRecurringSeries, null);
        }
        
        /// <summary>
        /// The Json variant has its own callback and event.
        /// </summary>
        public void OutlookEditBookingLoadDataJsonAsync(int reservationId, int webUserId, System.DateTime eventGmtStart, System.DateTime eventGmtEnd, bool editingRecurringSeries, object userState) {
            if ((this.OutlookEditBookingLoadDataJsonOperationCompleted == null)) {
                this.OutlookEditBookingLoadDataJsonOperationCompleted = new System.Threading.SendOrPostCallback(this.OnOutlookEditBookingLoadDataJsonOperationCompleted);
            }
            // Dispatches the Json action.
            this.InvokeAsync("OutlookEditBookingLoadDataJson", new object[] {
                        reservationId,
                        webUserId,
                        eventGmtStart,
                        eventGmtEnd,
                        editingRecurringSeries}, this.OutlookEditBookingLoadDataJsonOperationCompleted, userState);
        }
        
        private void OnOutlookEditBookingLoadDataJsonOperationCompleted(object arg) {
            if ((this.OutlookEditBookingLoadDataJsonCompleted != null)) {
                System.Web.Services.Protocols.InvokeCompletedEventArgs invokeArgs = ((System.Web.Services.Protocols.InvokeCompletedEventArgs)(arg));
                // The string result is exposed through the typed args.
                this.OutlookEditBookingLoadDataJsonCompleted(this, new OutlookEditBookingLoadDataJsonCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState));
            }
        }
        
        /// <summary>
        /// Three of the five parameters are int ids, so their order matters even though mistakes
        /// compile. gmtStart and gmtEnd follow the DateTime Kind rule.
        /// </summary>
        [System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.vendor.example/OutlookGetAvailabilityForLocationAndTime", RequestNamespace="http://www.vendor.example/", ResponseNamespace="http://www.vendor.example/", Use=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)]
        public System.Data.DataSet OutlookGetAvailabilityForLocationAndTime(int bookingId, int reservationId, System.DateTime gmtStart, System.DateTime gmtEnd, int buildingId) {
            // Sends bookingId, reservationId, gmtStart, gmtEnd, buildingId in that order.
            object[] results = this.Invoke("OutlookGetAvailabilityForLocationAndTime", new object[] {
                        bookingId,
                        reservationId,
                        gmtStart,
                        gmtEnd,
                        buildingId});
            // The availability DataSet's layout comes from the server.
            return ((System.Data.DataSet)(results[0]));
        }
        
        /// <summary>
        /// Forwards null userState.
        /// </summary>
        public void OutlookGetAvailabilityForLocationAndTimeAsync(int bookingId, int reservationId, System.DateTime gmtStart, System.DateTime gmtEnd, int buildingId) {
            this.OutlookGetAvailabilityForLocationAndTimeAsync(bookingId, reservationId, gmtStart, gmtEnd, buildingId, null);
        }
        
        /// <summary>
        /// Creates the callback for this operation on first use.
        /// </summary>
        public void OutlookGetAvailabilityForLocationAndTimeAsync(int bookingId, int reservationId, System.DateTime gmtStart, System.DateTime gmtEnd, int buildingId, object userState) {
            if ((this.OutlookGetAvailabilityForLocationAndTimeOperationCompleted == null)) {
                this.OutlookGetAvailabilityForLocationAndTimeOperationCompleted = new System.Threading.SendOrPostCallback(this.OnOutlookGetAvailabilityForLocationAndTimeOperationCompleted);
            }
            // Starts the availability query without blocking. Its completion is routed through the
            // callback set just above.
            this.InvokeAsync("OutlookGetAvailabilityForLocationAndTime", new object[] {
                        bookingId,
                        reservationId,
                        gmtStart,
                        gmtEnd,
                        buildingId}, this.OutlookGetAvailabilityForLocationAndTimeOperationCompleted, userState);
        }
    }
}
