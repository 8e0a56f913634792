/*
 * Client-side SOAP proxy calls for room booking data, room details, facility filters, recurring
 * master updates and template parameters. Each remote operation comes in a DataSet, a base64
 * byte-array or a JSON-string form, and each form is exposed three ways: a blocking method that
 * returns the first result, a fire-and-forget Async pair, and a private completion handler that
 * raises a Completed event. The Async methods lazily create one SendOrPostCallback per operation,
 * store it in a field of this partial class and reuse it on every later call. No state is shared
 * between operations beyond those callback fields and the base protocol's connection settings.
 */
#pragma warning disable 1591

namespace TELLERA.DC.Core.PAMWebService {
    using System;
    using System.Web.Services;
    using System.Web.Services.Protocols;
    using System.Xml.Serialization;
    using System.ComponentModel;
    
    
    public partial class Service : System.Web.Services.Protocols.SoapHttpClientProtocol {

        /// <summary>
        /// The action string and the Wrapped, Literal settings decide how the request is framed:
        /// the parameters travel as child elements of one wrapper element named after the
        /// operation, so the server must expect exactly that shape.
        /// </summary>
        [System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.vendor.example/OutlookGetBookDataBin", RequestNamespace="http://www.vendor.example/", ResponseNamespace="http://www.vendor.example/", Use=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)]
        [return: System.Xml.Serialization.XmlElementAttribute(DataType="base64Binary")]
        public byte[] OutlookGetBookDataBin(int buildingId, int roomTypeId, int floorId, int processTemplateId, System.DateTime startDate, System.DateTime endDate, string timezone, int reservationId, int webUserId, string featuresXml, int capacity, string facilitiesXml, string roomIds) {
            // Invoke finds this method's SOAP metadata by the name string and serializes the array
            // positionally against the parameter list, so the string must match a method in this
            // class and the element order must match the signature; swapping two ints here would
            // silently send wrong ids.
            object[] results = this.Invoke("OutlookGetBookDataBin", new object[] {
                        buildingId,
                        roomTypeId,
                        floorId,
                        processTemplateId,
                        startDate,
                        endDate,
                        timezone,
                        reservationId,
                        webUserId,
                        featuresXml,
                        capacity,
                        facilitiesXml,
                        roomIds});
            // The response element is read as base64 text and decoded into bytes before being
            // handed back; a server fault surfaces as an exception from Invoke, so this cast only
            // runs on a successful reply.
            return ((byte[])(results[0]));
        }
        
        /// <summary>
        /// Passing null as the user state means this call cannot be singled out later by
        /// CancelAsync, and its Completed event arrives with a null UserState.
        /// </summary>
        public void OutlookGetBookDataBinAsync(int buildingId, int roomTypeId, int floorId, int processTemplateId, System.DateTime startDate, System.DateTime endDate, string timezone, int reservationId, int webUserId, string featuresXml, int capacity, string facilitiesXml, string roomIds) {
            this.OutlookGetBookDataBinAsync(buildingId, roomTypeId, floorId, processTemplateId, startDate, endDate, timezone, reservationId, webUserId, featuresXml, capacity, facilitiesXml, roomIds, null);
        }
        
        /// <summary>
        /// InvokeAsync returns at once; the result comes back only through
        /// OutlookGetBookDataBinCompleted, so subscribe before calling or the reply is dropped.
        /// </summary>
        public void OutlookGetBookDataBinAsync(int buildingId, int roomTypeId, int floorId, int processTemplateId, System.DateTime startDate, System.DateTime endDate, string timezone, int reservationId, int webUserId, string featuresXml, int capacity, string facilitiesXml, string roomIds, object userState) {
            // The callback is built on the first asynchronous call and kept, so repeated calls do
            // not allocate a new delegate each time.
            if ((this.OutlookGetBookDataBinOperationCompleted == null)) {
                this.OutlookGetBookDataBinOperationCompleted = new System.Threading.SendOrPostCallback(this.OnOutlookGetBookDataBinOperationCompleted);
            }
            // The user state is the key CancelAsync uses to find a pending call; passing a state
            // object that is still in use by an unfinished call is rejected by the base class.
            this.InvokeAsync("OutlookGetBookDataBin", new object[] {
                        buildingId,
                        roomTypeId,
                        floorId,
                        processTemplateId,
                        startDate,
                        endDate,
                        timezone,
                        reservationId,
                        webUserId,
                        featuresXml,
                        capacity,
                        facilitiesXml,
                        roomIds}, this.OutlookGetBookDataBinOperationCompleted, userState);
        }
        
        /// <summary>
        /// Runs through the synchronization context captured when InvokeAsync was called, so on a
        /// UI thread the Completed event fires on that thread.
        /// </summary>
        private void OnOutlookGetBookDataBinOperationCompleted(object arg) {
            // With no subscriber the finished call is discarded, including any error it carried,
            // so a failed request can go unnoticed.
            if ((this.OutlookGetBookDataBinCompleted != null)) {
                // The argument is always the InvokeCompletedEventArgs built by the base class, so
                // this cast holds for every completion delivered through this callback.
                System.Web.Services.Protocols.InvokeCompletedEventArgs invokeArgs = ((System.Web.Services.Protocols.InvokeCompletedEventArgs)(arg));
                // Results, Error, Cancelled and UserState are copied into the typed event args; a
                // handler should check Error and Cancelled before reading the result.
                this.OutlookGetBookDataBinCompleted(this, new OutlookGetBookDataBinCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState));
            }
        }
        
        /// <summary>
        /// Same inputs as OutlookGetBookDataBin, but the reply element is a plain string, so no
        /// base64 decoding happens on the client side.
        /// </summary>
        [System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.vendor.example/OutlookGetBookDataJson", RequestNamespace="http://www.vendor.example/", ResponseNamespace="http://www.vendor.example/", Use=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)]
        public string OutlookGetBookDataJson(int buildingId, int roomTypeId, int floorId, int processTemplateId, System.DateTime startDate, System.DateTime endDate, string timezone, int reservationId, int webUserId, string featuresXml, int capacity, string facilitiesXml, string roomIds) {
            // Element order must stay identical to the Bin variant's signature; both operations
            // take the same thirteen values, with the DateTime fields written as xs:dateTime,
            // whose offset follows each value's Kind.
            object[] results = this.Invoke("OutlookGetBookDataJson", new object[] {
                        buildingId,
                        roomTypeId,
                        floorId,
                        processTemplateId,
                        startDate,
                        endDate,
                        timezone,
                        reservationId,
                        webUserId,
                        featuresXml,
                        capacity,
                        facilitiesXml,
                        roomIds});
            // A null or empty reply element comes back as null or an empty string; parsing the
            // JSON is left to the caller.
            return ((string)(results[0]));
        }
        
        /// <summary>
        /// Convenience overload with no user state; concurrent calls made through it cannot be told
        /// apart in the Completed handler.
        /// </summary>
        public void OutlookGetBookDataJsonAsync(int buildingId, int roomTypeId, int floorId, int processTemplateId, System.DateTime startDate, System.DateTime endDate, string timezone, int reservationId, int webUserId, string featuresXml, int capacity, string facilitiesXml, string roomIds) {
            this.OutlookGetBookDataJsonAsync(buildingId, roomTypeId, floorId, processTemplateId, startDate, endDate, timezone, reservationId, webUserId, featuresXml, capacity, facilitiesXml, roomIds, null);
        }
        
        /// <summary>
        /// The result is delivered only via OutlookGetBookDataJsonCompleted; this method returns
        /// before the request is sent.
        /// </summary>
        public void OutlookGetBookDataJsonAsync(int buildingId, int roomTypeId, int floorId, int processTemplateId, System.DateTime startDate, System.DateTime endDate, string timezone, int reservationId, int webUserId, string featuresXml, int capacity, string facilitiesXml, string roomIds, object userState) {
            if ((this.OutlookGetBookDataJsonOperationCompleted == null)) {
                this.OutlookGetBookDataJsonOperationCompleted = new System.Threading.SendOrPostCallback(this.OnOutlookGetBookDataJsonOperationCompleted);
            }
            // The supplied user state travels untouched to the Completed event args and lets
            // CancelAsync target this particular request.
            this.InvokeAsync("OutlookGetBookDataJson", new object[] {
                        buildingId,
                        roomTypeId,
                        floorId,
                        processTemplateId,
                        startDate,
                        endDate,
                        timezone,
                        reservationId,
                        webUserId,
                        featuresXml,
                        capacity,
                        facilitiesXml,
                        roomIds}, this.OutlookGetBookDataJsonOperationCompleted, userState);
        }
        
        /// <summary>
        /// Wraps the base-class completion data in the JSON-specific args type so handlers get a
        /// typed string result.
        /// </summary>
        private void OnOutlookGetBookDataJsonOperationCompleted(object arg) {
            if ((this.OutlookGetBookDataJsonCompleted != null)) {
                System.Web.Services.Protocols.InvokeCompletedEventArgs invokeArgs = ((System.Web.Services.Protocols.InvokeCompletedEventArgs)(arg));
                this.OutlookGetBookDataJsonCompleted(this, new OutlookGetBookDataJsonCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState));
            }
        }
        
        /// <summary>
        /// Sends only three values; the reply is deserialized into a System.Data.DataSet, so the
        /// response must carry a schema and data that DataSet can read.
        /// </summary>
        [System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.vendor.example/OutlookGetFiltersForFacilities", RequestNamespace="http://www.vendor.example/", ResponseNamespace="http://www.vendor.example/", Use=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)]
        public System.Data.DataSet OutlookGetFiltersForFacilities(string facilitiesXml, int processTemplateId, int webUserId) {
            // Order facilitiesXml, processTemplateId, webUserId must match the signature; the XML
            // is sent as an ordinary string, so any markup in it is escaped rather than embedded.
            object[] results = this.Invoke("OutlookGetFiltersForFacilities", new object[] {
                        facilitiesXml,
                        processTemplateId,
                        webUserId});
            // A null DataSet is possible if the server returns an empty element, so callers should
            // check before reading its tables.
            return ((System.Data.DataSet)(results[0]));
        }
        
        /// <summary>
        /// Forwards with a null user state; use the four-argument form when several filter requests
        /// may be outstanding at once.
        /// </summary>
        public void OutlookGetFiltersForFacilitiesAsync(string facilitiesXml, int processTemplateId, int webUserId) {
            this.OutlookGetFiltersForFacilitiesAsync(facilitiesXml, processTemplateId, webUserId, null);
        }
        
        /// <summary>
        /// Lazily creates and caches the completion callback, then queues the request; results
        /// arrive through OutlookGetFiltersForFacilitiesCompleted.
        /// </summary>
        public void OutlookGetFiltersForFacilitiesAsync(string facilitiesXml, int processTemplateId, int webUserId, object userState) {
            if ((this.OutlookGetFiltersForFacilitiesOperationCompleted == null)) {
                this.OutlookGetFiltersForFacilitiesOperationCompleted = new System.Threading.SendOrPostCallback(this.OnOutlookGetFiltersForFacilitiesOperationCompleted);
            }
            this.InvokeAsync("OutlookGetFiltersForFacilities", new object[] {
                        facilitiesXml,
                        processTemplateId,
                        webUserId}, this.OutlookGetFiltersForFacilitiesOperationCompleted, userState);
        }
        
        /// <summary>
        /// When nobody subscribes, both the DataSet and any fault from the server are ignored.
        /// </summary>
        private void OnOutlookGetFiltersForFacilitiesOperationCompleted(object arg) {
            if ((this.OutlookGetFiltersForFacilitiesCompleted != null)) {
                System.Web.Services.Protocols.InvokeCompletedEventArgs invokeArgs = ((System.Web.Services.Protocols.InvokeCompletedEventArgs)(arg));
                this.OutlookGetFiltersForFacilitiesCompleted(this, new OutlookGetFiltersForFacilitiesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState));
            }
        }
        
        /// <summary>
        /// JSON counterpart of the facility filter call; the inputs are the same and only the reply
        /// format differs.
        /// </summary>
        [System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.vendor.example/OutlookGetFiltersForFacilitiesJson", RequestNamespace="http://www.vendor.example/", ResponseNamespace="http://www.vendor.example/", Use=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)]
        public string OutlookGetFiltersForFacilitiesJson(string facilitiesXml, int processTemplateId, int webUserId) {
            object[] results = this.Invoke("OutlookGetFiltersForFacilitiesJson", new object[] {
                        facilitiesXml,
                        processTemplateId,
                        webUserId});
            // Returns the raw reply string with no validation of its JSON content.
            return ((string)(results[0]));
        }
        
        public void OutlookGetFiltersForFacilitiesJsonAsync(string facilitiesXml, int processTemplateId, int webUserId) {
            this.OutlookGetFiltersForFacilitiesJsonAsync(facilitiesXml, processTemplateId, webUserId, null);
        }
        
        /// <summary>
        /// Shares the caching pattern of the other Async methods, using its own callback field so
        /// completions of different operations never mix.
        /// </summary>
        public void OutlookGetFiltersForFacilitiesJsonAsync(string facilitiesXml, int processTemplateId, int webUserId, object userState) {
            if ((this.OutlookGetFiltersForFacilitiesJsonOperationCompleted == null)) {
                this.OutlookGetFiltersForFacilitiesJsonOperationCompleted = new System.Threading.SendOrPostCallback(this.OnOutlookGetFiltersForFacilitiesJsonOperationCompleted);
            }
            this.InvokeAsync("OutlookGetFiltersForFacilitiesJson", new object[] {
                        facilitiesXml,
                        processTemplateId,
                        webUserId}, this.OutlookGetFiltersForFacilitiesJsonOperationCompleted, userState);
        }
        
        /// <summary>
        /// Raises OutlookGetFiltersForFacilitiesJsonCompleted with the string result, error and
        /// cancel flag from the finished call.
        /// </summary>
        private void OnOutlookGetFiltersForFacilitiesJsonOperationCompleted(object arg) {
            if ((this.OutlookGetFiltersForFacilitiesJsonCompleted != null)) {
                System.Web.Services.Protocols.InvokeCompletedEventArgs invokeArgs = ((System.Web.Services.Protocols.InvokeCompletedEventArgs)(arg));
                this.OutlookGetFiltersForFacilitiesJsonCompleted(this, new OutlookGetFiltersForFacilitiesJsonCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState));
            }
        }
        
        /// <summary>
        /// Binary form of the facility filter call; the return attribute makes the serializer
        /// decode the reply as base64 into a byte array.
        /// </summary>
        [System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.vendor.example/OutlookGetFiltersForFacilitiesBin", RequestNamespace="http://www.vendor.example/", ResponseNamespace="http://www.vendor.example/", Use=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)]
        [return: System.Xml.Serialization.XmlElementAttribute(DataType="base64Binary")]
        public byte[] OutlookGetFiltersForFacilitiesBin(string facilitiesXml, int processTemplateId, int webUserId) {
            object[] results = this.Invoke("OutlookGetFiltersForFacilitiesBin", new object[] {
                        facilitiesXml,
                        processTemplateId,
                        webUserId});
            // The byte array is exactly what the server encoded; its inner format is not
            // interpreted here.
            return ((byte[])(results[0]));
        }
        
        public void OutlookGetFiltersForFacilitiesBinAsync(string facilitiesXml, int processTemplateId, int webUserId) {
            this.OutlookGetFiltersForFacilitiesBinAsync(facilitiesXml, processTemplateId, webUserId, null);
        }
        
        /// <summary>
        /// Each call with a user state registers that state until completion, so reusing it for a
        /// second call before the first finishes causes an exception.
        /// </summary>
        public void OutlookGetFiltersForFacilitiesBinAsync(string facilitiesXml, int processTemplateId, int webUserId, object userState) {
            if ((this.OutlookGetFiltersForFacilitiesBinOperationCompleted == null)) {
                this.OutlookGetFiltersForFacilitiesBinOperationCompleted = new System.Threading.SendOrPostCallback(this.OnOutlookGetFiltersForFacilitiesBinOperationCompleted);
            }
            this.InvokeAsync("OutlookGetFiltersForFacilitiesBin", new object[] {
                        facilitiesXml,
                        processTemplateId,
                        webUserId}, this.OutlookGetFiltersForFacilitiesBinOperationCompleted, userState);
        }
        
        /// <summary>
        /// Forwards the decoded bytes or the error to subscribers of
        /// OutlookGetFiltersForFacilitiesBinCompleted.
        /// </summary>
        private void OnOutlookGetFiltersForFacilitiesBinOperationCompleted(object arg) {
            if ((this.OutlookGetFiltersForFacilitiesBinCompleted != null)) {
                System.Web.Services.Protocols.InvokeCompletedEventArgs invokeArgs = ((System.Web.Services.Protocols.InvokeCompletedEventArgs)(arg));
                this.OutlookGetFiltersForFacilitiesBinCompleted(this, new OutlookGetFiltersForFacilitiesBinCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState));
            }
        }
        
        /// <summary>
        /// Takes a room id and a web user id and returns the room's details as a DataSet
        /// deserialized from the reply.
        /// </summary>
        [System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.vendor.example/OutlookGetRoomDetails", RequestNamespace="http://www.vendor.example/", ResponseNamespace="http://www.vendor.example/", Use=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)]
        public System.Data.DataSet OutlookGetRoomDetails(int roomId, int webUserId) {
            object[] results = this.Invoke("OutlookGetRoomDetails", new object[] {
                        roomId,
                        webUserId});
            // The cast assumes the first result is a DataSet or null, which the method's declared
            // return type guarantees for a successful reply.
            return ((System.Data.DataSet)(results[0]));
        }
        
        /// <summary>
        /// No user state, so this request cannot be cancelled individually.
        /// </summary>
        public void OutlookGetRoomDetailsAsync(int roomId, int webUserId) {
            this.OutlookGetRoomDetailsAsync(roomId, webUserId, null);
        }
        
        /// <summary>
        /// Only two values are sent, roomId first and webUserId second; reversing them would query
        /// a different room without any error.
        /// </summary>
        public void OutlookGetRoomDetailsAsync(int roomId, int webUserId, object userState) {
            if ((this.OutlookGetRoomDetailsOperationCompleted == null)) {
                this.OutlookGetRoomDetailsOperationCompleted = new System.Threading.SendOrPostCallback(this.OnOutlookGetRoomDetailsOperationCompleted);
            }
            this.InvokeAsync("OutlookGetRoomDetails", new object[] {
                        roomId,
                        webUserId}, this.OutlookGetRoomDetailsOperationCompleted, userState);
        }
        
        /// <summary>
        /// Passes the DataSet result and completion status on to OutlookGetRoomDetailsCompleted
        /// subscribers.
        /// </summary>
        private void OnOutlookGetRoomDetailsOperationCompleted(object arg) {
            if ((this.OutlookGetRoomDetailsCompleted != null)) {
                System.Web.Services.Protocols.InvokeCompletedEventArgs invokeArgs = ((System.Web.Services.Protocols.InvokeCompletedEventArgs)(arg));
                this.OutlookGetRoomDetailsCompleted(this, new OutlookGetRoomDetailsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState));
            }
        }
        
        /// <summary>
        /// Same room lookup returning base64-decoded bytes instead of a DataSet.
        /// </summary>
        [System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.vendor.example/OutlookGetRoomDetailsBin", RequestNamespace="http://www.vendor.example/", ResponseNamespace="http://www.vendor.example/", Use=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)]
        [return: System.Xml.Serialization.XmlElementAttribute(DataType="base64Binary")]
        public byte[] OutlookGetRoomDetailsBin(int roomId, int webUserId) {
            object[] results = this.Invoke("OutlookGetRoomDetailsBin", new object[] {
                        roomId,
                        webUserId});
            // Returns null when the server sends no content, so callers must handle that as well
            // as an empty array.
            return ((byte[])(results[0]));
        }
        
        public void OutlookGetRoomDetailsBinAsync(int roomId, int webUserId) {
            this.OutlookGetRoomDetailsBinAsync(roomId, webUserId, null);
        }
        
        /// <summary>
        /// The callback field is per operation; clearing it is never needed because the same
        /// delegate serves every call.
        /// </summary>
        public void OutlookGetRoomDetailsBinAsync(int roomId, int webUserId, object userState) {
            if ((this.OutlookGetRoomDetailsBinOperationCompleted == null)) {
                this.OutlookGetRoomDetailsBinOperationCompleted = new System.Threading.SendOrPostCallback(this.OnOutlookGetRoomDetailsBinOperationCompleted);
            }
            this.InvokeAsync("OutlookGetRoomDetailsBin", new object[] {
                        roomId,
                        webUserId}, this.OutlookGetRoomDetailsBinOperationCompleted, userState);
        }
        
        /// <summary>
        /// Builds the Bin-specific completed args from the generic ones and raises
        /// OutlookGetRoomDetailsBinCompleted.
        /// </summary>
        private void OnOutlookGetRoomDetailsBinOperationCompleted(object arg) {
            if ((this.OutlookGetRoomDetailsBinCompleted != null)) {
                System.Web.Services.Protocols.InvokeCompletedEventArgs invokeArgs = ((System.Web.Services.Protocols.InvokeCompletedEventArgs)(arg));
                this.OutlookGetRoomDetailsBinCompleted(this, new OutlookGetRoomDetailsBinCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState));
            }
        }
        
        /// <summary>
        /// JSON form of the room details lookup, sharing the two-value request shape of its
        /// siblings.
        /// </summary>
        [System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.vendor.example/OutlookGetRoomDetailsJson", RequestNamespace="http://www.vendor.example/", ResponseNamespace="http://www.vendor.example/", Use=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)]
        public string OutlookGetRoomDetailsJson(int roomId, int webUserId) {
            object[] results = this.Invoke("OutlookGetRoomDetailsJson", new object[] {
                        roomId,
                        webUserId});
            // The returned string is passed through unchanged; an empty reply yields an empty or
            // null string rather than an error.
            return ((string)(results[0]));
        }
        
        public void OutlookGetRoomDetailsJsonAsync(int roomId, int webUserId) {
            this.OutlookGetRoomDetailsJsonAsync(roomId, webUserId, null);
        }
        
        /// <summary>
        /// The request runs in the background; the completed event later receives the same user
        /// state object passed here.
        /// </summary>
        public void OutlookGetRoomDetailsJsonAsync(int roomId, int webUserId, object userState) {
            if ((this.OutlookGetRoomDetailsJsonOperationCompleted == null)) {
                this.OutlookGetRoomDetailsJsonOperationCompleted = new System.Threading.SendOrPostCallback(this.OnOutlookGetRoomDetailsJsonOperationCompleted);
            }
            this.InvokeAsync("OutlookGetRoomDetailsJson", new object[] {
                        roomId,
                        webUserId}, this.OutlookGetRoomDetailsJsonOperationCompleted, userState);
        }
        
        /// <summary>
        /// Raises OutlookGetRoomDetailsJsonCompleted only when a handler is attached; otherwise the
        /// string result is lost.
        /// </summary>
        private void OnOutlookGetRoomDetailsJsonOperationCompleted(object arg) {
            if ((this.OutlookGetRoomDetailsJsonCompleted != null)) {
                System.Web.Services.Protocols.InvokeCompletedEventArgs invokeArgs = ((System.Web.Services.Protocols.InvokeCompletedEventArgs)(arg));
                this.OutlookGetRoomDetailsJsonCompleted(this, new OutlookGetRoomDetailsJsonCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState));
            }
        }
        
        /// <summary>
        /// Sends fourteen values, mixing ids, flags, XML strings and free text, and returns the
        /// server's DataSet reply to the update.
        /// </summary>
        [System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.vendor.example/OutlookUpdateRecurringMaster", RequestNamespace="http://www.vendor.example/", ResponseNamespace="http://www.vendor.example/", Use=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)]
        public System.Data.DataSet OutlookUpdateRecurringMaster(int reservationId, bool recurrencePatternChanged, string bookingsXml, string canceledAndNewBookingsXml, int webUserId, string auditName, int eventTypeId, string eventName, int attendance, string billingReference, string poNumber, bool billingShown, bool poShown, int groupId) {
            // All fourteen values must stay in signature order; several share a type (int, bool or
            // string), so a misordering such as billingShown and poShown would serialize without
            // complaint and change meaning on the server.
            object[] results = this.Invoke("OutlookUpdateRecurringMaster", new object[] {
                        reservationId,
                        recurrencePatternChanged,
                        bookingsXml,
                        canceledAndNewBookingsXml,
                        webUserId,
                        auditName,
                        eventTypeId,
                        eventName,
                        attendance,
                        billingReference,
                        poNumber,
                        billingShown,
                        poShown,
                        groupId});
            // A fault raised by the server while applying the update throws from Invoke before
            // this cast, so reaching here means a reply was received.
            return ((System.Data.DataSet)(results[0]));
        }
        
        /// <summary>
        /// Shorthand overload that supplies a null user state to the fifteen-argument version.
        /// </summary>
        public void OutlookUpdateRecurringMasterAsync(int reservationId, bool recurrencePatternChanged, string bookingsXml, string canceledAndNewBookingsXml, int webUserId, string auditName, int eventTypeId, string eventName, int attendance, string billingReference, string poNumber, bool billingShown, bool poShown, int groupId) {
            this.OutlookUpdateRecurringMasterAsync(reservationId, recurrencePatternChanged, bookingsXml, canceledAndNewBookingsXml, webUserId, auditName, eventTypeId, eventName, attendance, billingReference, poNumber, billingShown, poShown, groupId, null);
        }
        
        /// <summary>
        /// Same fourteen values as the synchronous call, followed by the user state that identifies
        /// this request in the completion event and for CancelAsync.
        /// </summary>
        public void OutlookUpdateRecurringMasterAsync(int reservationId, bool recurrencePatternChanged, string bookingsXml, string canceledAndNewBookingsXml, int webUserId, string auditName, int eventTypeId, string eventName, int attendance, string billingReference, string poNumber, bool billingShown, bool poShown, int groupId, object userState) {
            if ((this.OutlookUpdateRecurringMasterOperationCompleted == null)) {
                this.OutlookUpdateRecurringMasterOperationCompleted = new System.Threading.SendOrPostCallback(this.OnOutlookUpdateRecurringMasterOperationCompleted);
            }
            this.InvokeAsync("OutlookUpdateRecurringMaster", new object[] {
                        reservationId,
                        recurrencePatternChanged,
                        bookingsXml,
                        canceledAndNewBookingsXml,
                        webUserId,
                        auditName,
                        eventTypeId,
                        eventName,
                        attendance,
                        billingReference,
                        poNumber,
                        billingShown,
                        poShown,
                        groupId}, this.OutlookUpdateRecurringMasterOperationCompleted, userState);
        }
        
        /// <summary>
        /// Hands the DataSet result, any error and the cancel flag to
        /// OutlookUpdateRecurringMasterCompleted handlers.
        /// </summary>
        private void OnOutlookUpdateRecurringMasterOperationCompleted(object arg) {
            if ((this.OutlookUpdateRecurringMasterCompleted != null)) {
                System.Web.Services.Protocols.InvokeCompletedEventArgs invokeArgs = ((System.Web.Services.Protocols.InvokeCompletedEventArgs)(arg));
                this.OutlookUpdateRecurringMasterCompleted(this, new OutlookUpdateRecurringMasterCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState));
            }
        }
        
        /// <summary>
        /// Binary-reply variant of the recurring master update; inputs are identical, and the
        /// response is decoded from base64.
        /// </summary>
        [System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.vendor.example/OutlookUpdateRecurringMasterBin", RequestNamespace="http://www.vendor.example/", ResponseNamespace="http://www.vendor.example/", Use=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)]
        [return: System.Xml.Serialization.XmlElementAttribute(DataType="base64Binary")]
        public byte[] OutlookUpdateRecurringMasterBin(int reservationId, bool recurrencePatternChanged, string bookingsXml, string canceledAndNewBookingsXml, int webUserId, string auditName, int eventTypeId, string eventName, int attendance, string billingReference, string poNumber, bool billingShown, bool poShown, int groupId) {
            object[] results = this.Invoke("OutlookUpdateRecurringMasterBin", new object[] {
                        reservationId,
                        recurrencePatternChanged,
                        bookingsXml,
                        canceledAndNewBookingsXml,
                        webUserId,
                        auditName,
                        eventTypeId,
                        eventName,
                        attendance,
                        billingReference,
                        poNumber,
                        billingShown,
                        poShown,
                        groupId});
            // The decoded byte array is returned as is; it may be null if the reply element was
            // empty.
            return ((byte[])(results[0]));
        }
        
        public void OutlookUpdateRecurringMasterBinAsync(int reservationId, bool recurrencePatternChanged, string bookingsXml, string canceledAndNewBookingsXml, int webUserId, string auditName, int eventTypeId, string eventName, int attendance, string billingReference, string poNumber, bool billingShown, bool poShown, int groupId) {
            this.OutlookUpdateRecurringMasterBinAsync(reservationId, recurrencePatternChanged, bookingsXml, canceledAndNewBookingsXml, webUserId, auditName, eventTypeId, eventName, attendance, billingReference, poNumber, billingShown, poShown, groupId, null);
        }
        
        /// <summary>
        /// Queues the update in the background and returns immediately; a second update with the
        /// same pending user state is refused by the base class.
        /// </summary>
        public void OutlookUpdateRecurringMasterBinAsync(int reservationId, bool recurrencePatternChanged, string bookingsXml, string canceledAndNewBookingsXml, int webUserId, string auditName, int eventTypeId, string eventName, int attendance, string billingReference, string poNumber, bool billingShown, bool poShown, int groupId, object userState) {
            if ((this.OutlookUpdateRecurringMasterBinOperationCompleted == null)) {
                this.OutlookUpdateRecurringMasterBinOperationCompleted = new System.Threading.SendOrPostCallback(this.OnOutlookUpdateRecurringMasterBinOperationCompleted);
            }
            this.InvokeAsync("OutlookUpdateRecurringMasterBin", new object[] {
                        reservationId,
                        recurrencePatternChanged,
                        bookingsXml,
                        canceledAndNewBookingsXml,
                        webUserId,
                        auditName,
                        eventTypeId,
                        eventName,
                        attendance,
                        billingReference,
                        poNumber,
                        billingShown,
                        poShown,
                        groupId}, this.OutlookUpdateRecurringMasterBinOperationCompleted, userState);
        }
        
        /// <summary>
        /// Only subscribers of OutlookUpdateRecurringMasterBinCompleted see the outcome, including
        /// server faults.
        /// </summary>
        private void OnOutlookUpdateRecurringMasterBinOperationCompleted(object arg) {
            if ((this.OutlookUpdateRecurringMasterBinCompleted != null)) {
                System.Web.Services.Protocols.InvokeCompletedEventArgs invokeArgs = ((System.Web.Services.Protocols.InvokeCompletedEventArgs)(arg));
                this.OutlookUpdateRecurringMasterBinCompleted(this, new OutlookUpdateRecurringMasterBinCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState));
            }
        }
        
        /// <summary>
        /// JSON-reply variant of the recurring master update with the same fourteen ordered inputs.
        /// </summary>
        [System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.vendor.example/OutlookUpdateRecurringMasterJson", RequestNamespace="http://www.vendor.example/", ResponseNamespace="http://www.vendor.example/", Use=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)]
        public string OutlookUpdateRecurringMasterJson(int reservationId, bool recurrencePatternChanged, string bookingsXml, string canceledAndNewBookingsXml, int webUserId, string auditName, int eventTypeId, string eventName, int attendance, string billingReference, string poNumber, bool billingShown, bool poShown, int groupId) {
            object[] results = this.Invoke("OutlookUpdateRecurringMasterJson", new object[] {
                        reservationId,
                        recurrencePatternChanged,
                        bookingsXml,
                        canceledAndNewBookingsXml,
                        webUserId,
                        auditName,
                        eventTypeId,
                        eventName,
                        attendance,
                        billingReference,
                        poNumber,
                        billingShown,
                        poShown,
                        groupId});
            // The string reply is not parsed here; interpreting it is the caller's job.
            return ((string)(results[0]));
        }
        
        public void OutlookUpdateRecurringMasterJsonAsync(int reservationId, bool recurrencePatternChanged, string bookingsXml, string canceledAndNewBookingsXml, int webUserId, string auditName, int eventTypeId, string eventName, int attendance, string billingReference, string poNumber, bool billingShown, bool poShown, int groupId) {
            this.OutlookUpdateRecurringMasterJsonAsync(reservationId, recurrencePatternChanged, bookingsXml, canceledAndNewBookingsXml, webUserId, auditName, eventTypeId, eventName, attendance, billingReference, poNumber, billingShown, poShown, groupId, null);
        }
        
        /// <summary>
        /// Reuses the cached callback after the first call and forwards the user state so
        /// concurrent updates can be told apart.
        /// </summary>
        public void OutlookUpdateRecurringMasterJsonAsync(int reservationId, bool recurrencePatternChanged, string bookingsXml, string canceledAndNewBookingsXml, int webUserId, string auditName, int eventTypeId, string eventName, int attendance, string billingReference, string poNumber, bool billingShown, bool poShown, int groupId, object userState) {
            if ((this.OutlookUpdateRecurringMasterJsonOperationCompleted == null)) {
                this.OutlookUpdateRecurringMasterJsonOperationCompleted = new System.Threading.SendOrPostCallback(this.OnOutlookUpdateRecurringMasterJsonOperationCompleted);
            }
            this.InvokeAsync("OutlookUpdateRecurringMasterJson", new object[] {
                        reservationId,
                        recurrencePatternChanged,
                        bookingsXml,
                        canceledAndNewBookingsXml,
                        webUserId,
                        auditName,
                        eventTypeId,
                        eventName,
                        attendance,
                        billingReference,
                        poNumber,
                        billingShown,
                        poShown,
                        groupId}, this.OutlookUpdateRecurringMasterJsonOperationCompleted, userState);
        }
        
        /// <summary>
        /// Wraps the finished call's string result and status in the JSON-specific args before
        /// raising the event.
        /// </summary>
        private void OnOutlookUpdateRecurringMasterJsonOperationCompleted(object arg) {
            if ((this.OutlookUpdateRecurringMasterJsonCompleted != null)) {
                System.Web.Services.Protocols.InvokeCompletedEventArgs invokeArgs = ((System.Web.Services.Protocols.InvokeCompletedEventArgs)(arg));
                this.OutlookUpdateRecurringMasterJsonCompleted(this, new OutlookUpdateRecurringMasterJsonCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState));
            }
        }
        
        /// <summary>
        /// Smallest request in this group: a single template id, answered with a DataSet.
        /// </summary>
        [System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.vendor.example/OutlookGetTemplateParameters", RequestNamespace="http://www.vendor.example/", ResponseNamespace="http://www.vendor.example/", Use=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)]
        public System.Data.DataSet OutlookGetTemplateParameters(int processTemplateId) {
            object[] results = this.Invoke("OutlookGetTemplateParameters", new object[] {
                        processTemplateId});
            // Null is returned if the reply element is empty, so guard before reading tables.
            return ((System.Data.DataSet)(results[0]));
        }
        
        /// <summary>
        /// Passes null as the user state, so the event args for this call carry no identifying
        /// object.
        /// </summary>
        public void OutlookGetTemplateParametersAsync(int processTemplateId) {
            this.OutlookGetTemplateParametersAsync(processTemplateId, null);
        }
        
        /// <summary>
        /// The template id is the only element sent; the result arrives later through
        /// OutlookGetTemplateParametersCompleted.
        /// </summary>
        public void OutlookGetTemplateParametersAsync(int processTemplateId, object userState) {
            if ((this.OutlookGetTemplateParametersOperationCompleted == null)) {
                this.OutlookGetTemplateParametersOperationCompleted = new System.Threading.SendOrPostCallback(this.OnOutlookGetTemplateParametersOperationCompleted);
            }
            this.InvokeAsync("OutlookGetTemplateParameters", new object[] {
                        processTemplateId}, this.OutlookGetTemplateParametersOperationCompleted, userState);
        }
        
        /// <summary>
        /// Forwards the DataSet result and status to handlers of
        /// OutlookGetTemplateParametersCompleted, if any.
        /// </summary>
        private void OnOutlookGetTemplateParametersOperationCompleted(object arg) {
            if ((this.OutlookGetTemplateParametersCompleted != null)) {
                System.Web.Services.Protocols.InvokeCompletedEventArgs invokeArgs = ((System.Web.Services.Protocols.InvokeCompletedEventArgs)(arg));
                this.OutlookGetTemplateParametersCompleted(this, new OutlookGetTemplateParametersCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState));
            }
        }
        
        /// <summary>
        /// Base64 reply form of the template parameters lookup, taking the same single id.
        /// </summary>
        [System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.vendor.example/OutlookGetTemplateParametersBin", RequestNamespace="http://www.vendor.example/", ResponseNamespace="http://www.vendor.example/", Use=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)]
        [return: System.Xml.Serialization.XmlElementAttribute(DataType="base64Binary")]
        public byte[] OutlookGetTemplateParametersBin(int processTemplateId) {
            object[] results = this.Invoke("OutlookGetTemplateParametersBin", new object[] {
                        processTemplateId});
            // Returns the decoded bytes without checking length or content.
            return ((byte[])(results[0]));
        }
        
        public void OutlookGetTemplateParametersBinAsync(int processTemplateId) {
            this.OutlookGetTemplateParametersBinAsync(processTemplateId, null);
        }
        
        /// <summary>
        /// Caches the completion callback on first use and queues the one-element request.
        /// </summary>
        public void OutlookGetTemplateParametersBinAsync(int processTemplateId, object userState) {
            if ((this.OutlookGetTemplateParametersBinOperationCompleted == null)) {
                this.OutlookGetTemplateParametersBinOperationCompleted = new System.Threading.SendOrPostCallback(this.OnOutlookGetTemplateParametersBinOperationCompleted);
            }
            this.InvokeAsync("OutlookGetTemplateParametersBin", new object[] {
                        processTemplateId}, this.OutlookGetTemplateParametersBinOperationCompleted, userState);
        }
        
        /// <summary>
        /// Raises OutlookGetTemplateParametersBinCompleted with the decoded bytes or the error from
        /// the call.
        /// </summary>
        private void OnOutlookGetTemplateParametersBinOperationCompleted(object arg) {
            if ((this.OutlookGetTemplateParametersBinCompleted != null)) {
                System.Web.Services.Protocols.InvokeCompletedEventArgs invokeArgs = ((System.Web.Services.Protocols.InvokeCompletedEventArgs)(arg));
                this.OutlookGetTemplateParametersBinCompleted(this, new OutlookGetTemplateParametersBinCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState));
            }
        }
        
        /// <summary>
        /// JSON reply form of the template parameters lookup.
        /// </summary>
        [System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.vendor.example/OutlookGetTemplateParametersJson", RequestNamespace="http://www.vendor.example/", ResponseNamespace="http://www.vendor.example/", Use=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)]
        public string OutlookGetTemplateParametersJson(int processTemplateId) {
            object[] results = this.Invoke("OutlookGetTemplateParametersJson", new object[] {
                        processTemplateId});
            // Passes the server's string straight back to the caller.
            return ((string)(results[0]));
        }
        
        public void OutlookGetTemplateParametersJsonAsync(int processTemplateId) {
            this.OutlookGetTemplateParametersJsonAsync(processTemplateId, null);
        }
        
        /// <summary>
        /// The user state given here comes back in the completed event and can be used to cancel
        /// this request while it is pending.
        /// </summary>
        public void OutlookGetTemplateParametersJsonAsync(int processTemplateId, object userState) {
            if ((this.OutlookGetTemplateParametersJsonOperationCompleted == null)) {
                this.OutlookGetTemplateParametersJsonOperationCompleted = new System.Threading.SendOrPostCallback(this.OnOutlookGetTemplateParametersJsonOperationCompleted);
            }
            this.InvokeAsync("OutlookGetTemplateParametersJson", new object[] {
                        processTemplateId}, this.OutlookGetTemplateParametersJsonOperationCompleted, userState);
        }
        
        /// <summary>
        /// Raises OutlookGetTemplateParametersJsonCompleted only when subscribed; otherwise the
        /// result is silently discarded.
        /// </summary>
        private void OnOutlookGetTemplateParametersJsonOperationCompleted(object arg) {
            if ((this.OutlookGetTemplateParametersJsonCompleted != null)) {
                System.Web.Services.Protocols.InvokeCompletedEventArgs invokeArgs = ((System.Web.Services.Protocols.InvokeCompletedEventArgs)(arg));
                this.OutlookGetTemplateParametersJsonCompleted(this, new OutlookGetTemplateParametersJsonCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState));
            }
        }
    }
}

#pragma warning restore 1591
