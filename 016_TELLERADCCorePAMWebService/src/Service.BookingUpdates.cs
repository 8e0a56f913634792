#pragma warning disable 1591

namespace TELLERA.DC.Core.PAMWebService {
    using System;
    using System.Web.Services;
    using System.Web.Services.Protocols;
    using System.Xml.Serialization;
    using System.ComponentModel;
    
    
    public partial class Service : System.Web.Services.Protocols.SoapHttpClientProtocol {
        
        /// <summary>
        /// Completion callback that feeds the OutlookGetAvailabilityForLocationAndTimeCompleted
        /// event. InvokeAsync posts it through the AsyncOperation captured when the call began, so
        /// it runs on the starter's synchronization context (a UI thread, for example) when one
        /// existed, and on a thread-pool thread otherwise. Every handler further down has this same
        /// shape.
        /// </summary>
        private void OnOutlookGetAvailabilityForLocationAndTimeOperationCompleted(object arg) {
            // With no subscriber the outcome, including any error, is dropped silently; the
            // request itself still completes, because InvokeAsync needs only the callback, not the
            // event.
            if ((this.OutlookGetAvailabilityForLocationAndTimeCompleted != null)) {
                // InvokeAsync hands its callback an InvokeCompletedEventArgs, so this cast holds
                // as long as the callback is only ever registered through InvokeAsync.
                System.Web.Services.Protocols.InvokeCompletedEventArgs invokeArgs = ((System.Web.Services.Protocols.InvokeCompletedEventArgs)(arg));
                // Results, Error, Cancelled and UserState are forwarded as they are. When the
                // request failed, Error carries the exception the synchronous form would have
                // thrown (a SoapException for a SOAP fault, a WebException for a transport
                // problem), so handlers should check it before reading any result.
                this.OutlookGetAvailabilityForLocationAndTimeCompleted(this, new OutlookGetAvailabilityForLocationAndTimeCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState));
            }
        }
        
        /// <summary>
        /// The first argument is the SOAPAction header value, and the request and response
        /// namespaces set the namespace of the wrapper elements. Literal use with Wrapped style
        /// means the body holds one element named after the operation, with one child per parameter
        /// named after that parameter, so renaming a parameter changes the wire format. The return
        /// attribute makes the serializer read the result element as base64 text and decode it into
        /// bytes.
        /// </summary>
        [System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.booking-vendor.example/OutlookGetAvailabilityForLocationAndTimeBin", RequestNamespace="http://www.booking-vendor.example/", ResponseNamespace="http://www.booking-vendor.example/", Use=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)]
        [return: System.Xml.Serialization.XmlElementAttribute(DataType="base64Binary")]
        public byte[] OutlookGetAvailabilityForLocationAndTimeBin(int bookingId, int reservationId, System.DateTime gmtStart, System.DateTime gmtEnd, int buildingId) {
            // Invoke finds this method's serialization metadata by the string name, so the literal
            // must equal the method name exactly. The array must list the arguments in parameter
            // order because values are matched to elements by position. DateTime values are
            // written according to their Kind and are not converted to UTC here, so gmtStart and
            // gmtEnd go out exactly as the caller built them. The call blocks until the response
            // arrives or the inherited Timeout expires.
            object[] results = this.Invoke("OutlookGetAvailabilityForLocationAndTimeBin", new object[] {
                        bookingId,
                        reservationId,
                        gmtStart,
                        gmtEnd,
                        buildingId});
            // Element 0 holds the decoded return value; further elements would hold out or ref
            // parameters, and this operation has none. A result of any other type would make the
            // cast throw InvalidCastException.
            return ((byte[])(results[0]));
        }
        
        /// <summary>
        /// Passes a null userState, so the completion handler receives null as UserState and cannot
        /// use it to tell overlapping calls apart.
        /// </summary>
        public void OutlookGetAvailabilityForLocationAndTimeBinAsync(int bookingId, int reservationId, System.DateTime gmtStart, System.DateTime gmtEnd, int buildingId) {
            this.OutlookGetAvailabilityForLocationAndTimeBinAsync(bookingId, reservationId, gmtStart, gmtEnd, buildingId, null);
        }
        
        /// <summary>
        /// Starts the request and returns at once; the outcome arrives only through the
        /// OutlookGetAvailabilityForLocationAndTimeBinCompleted event. userState is handed back
        /// unchanged as the event's UserState, and it is also the token CancelAsync accepts to
        /// cancel this particular call.
        /// </summary>
        public void OutlookGetAvailabilityForLocationAndTimeBinAsync(int bookingId, int reservationId, System.DateTime gmtStart, System.DateTime gmtEnd, int buildingId, object userState) {
            // The callback delegate is created on the first async call and reused afterwards, so
            // later calls do not build a new delegate.
            if ((this.OutlookGetAvailabilityForLocationAndTimeBinOperationCompleted == null)) {
                this.OutlookGetAvailabilityForLocationAndTimeBinOperationCompleted = new System.Threading.SendOrPostCallback(this.OnOutlookGetAvailabilityForLocationAndTimeBinOperationCompleted);
            }
            // The name must match the synchronous method above, because InvokeAsync reads that
            // method's attributes and parameter list to build the request. Removing or renaming
            // the synchronous method therefore breaks this call as well.
            this.InvokeAsync("OutlookGetAvailabilityForLocationAndTimeBin", new object[] {
                        bookingId,
                        reservationId,
                        gmtStart,
                        gmtEnd,
                        buildingId}, this.OutlookGetAvailabilityForLocationAndTimeBinOperationCompleted, userState);
        }
        
        /// <summary>
        /// Raises the byte-array completion event. On a failed call Error is set and Results does
        /// not hold a service answer, so handlers should check Error first.
        /// </summary>
        private void OnOutlookGetAvailabilityForLocationAndTimeBinOperationCompleted(object arg) {
            if ((this.OutlookGetAvailabilityForLocationAndTimeBinCompleted != null)) {
                System.Web.Services.Protocols.InvokeCompletedEventArgs invokeArgs = ((System.Web.Services.Protocols.InvokeCompletedEventArgs)(arg));
                this.OutlookGetAvailabilityForLocationAndTimeBinCompleted(this, new OutlookGetAvailabilityForLocationAndTimeBinCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState));
            }
        }
        
        /// <summary>
        /// Same wire settings as the byte-array variant, but with no return attribute the result
        /// element is read as ordinary text into a string.
        /// </summary>
        [System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.booking-vendor.example/OutlookGetAvailabilityForLocationAndTimeJson", RequestNamespace="http://www.booking-vendor.example/", ResponseNamespace="http://www.booking-vendor.example/", Use=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)]
        public string OutlookGetAvailabilityForLocationAndTimeJson(int bookingId, int reservationId, System.DateTime gmtStart, System.DateTime gmtEnd, int buildingId) {
            // Same five arguments, in the same order, as the byte-array call; only the operation
            // name, and with it the response type, differs.
            object[] results = this.Invoke("OutlookGetAvailabilityForLocationAndTimeJson", new object[] {
                        bookingId,
                        reservationId,
                        gmtStart,
                        gmtEnd,
                        buildingId});
            // An absent result element leaves null here, while an empty element gives an empty
            // string.
            return ((string)(results[0]));
        }
        
        public void OutlookGetAvailabilityForLocationAndTimeJsonAsync(int bookingId, int reservationId, System.DateTime gmtStart, System.DateTime gmtEnd, int buildingId) {
            // Forwards with a null userState, so completions of overlapping calls cannot be told
            // apart by their state.
            this.OutlookGetAvailabilityForLocationAndTimeJsonAsync(bookingId, reservationId, gmtStart, gmtEnd, buildingId, null);
        }
        
        /// <summary>
        /// Returns immediately; the string result reaches callers only through
        /// OutlookGetAvailabilityForLocationAndTimeJsonCompleted.
        /// </summary>
        public void OutlookGetAvailabilityForLocationAndTimeJsonAsync(int bookingId, int reservationId, System.DateTime gmtStart, System.DateTime gmtEnd, int buildingId, object userState) {
            // Lazily creates this operation's own callback; each operation keeps a separate field,
            // so completions are never routed to another operation's handler.
            if ((this.OutlookGetAvailabilityForLocationAndTimeJsonOperationCompleted == null)) {
                this.OutlookGetAvailabilityForLocationAndTimeJsonOperationCompleted = new System.Threading.SendOrPostCallback(this.OnOutlookGetAvailabilityForLocationAndTimeJsonOperationCompleted);
            }
            this.InvokeAsync("OutlookGetAvailabilityForLocationAndTimeJson", new object[] {
                        bookingId,
                        reservationId,
                        gmtStart,
                        gmtEnd,
                        buildingId}, this.OutlookGetAvailabilityForLocationAndTimeJsonOperationCompleted, userState);
        }
        
        /// <summary>
        /// Forwards the string variant's completion to its event, following the same pattern as the
        /// handlers above.
        /// </summary>
        private void OnOutlookGetAvailabilityForLocationAndTimeJsonOperationCompleted(object arg) {
            if ((this.OutlookGetAvailabilityForLocationAndTimeJsonCompleted != null)) {
                System.Web.Services.Protocols.InvokeCompletedEventArgs invokeArgs = ((System.Web.Services.Protocols.InvokeCompletedEventArgs)(arg));
                this.OutlookGetAvailabilityForLocationAndTimeJsonCompleted(this, new OutlookGetAvailabilityForLocationAndTimeJsonCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState));
            }
        }
        
        /// <summary>
        /// Booking update with sixteen arguments; with Wrapped style each one becomes a child
        /// element named after its parameter. bookingsXml and cancelledBookingsXml are plain
        /// strings, so the serializer escapes any markup inside them as text rather than embedding
        /// it as XML elements.
        /// </summary>
        [System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.booking-vendor.example/OutlookUpdateBookings", RequestNamespace="http://www.booking-vendor.example/", ResponseNamespace="http://www.booking-vendor.example/", Use=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)]
        public System.Data.DataSet OutlookUpdateBookings(int reservationId, string eventName, System.DateTime requestedStart, System.DateTime requestedEnd, string bookingsXml, int webuserId, string auditName, string cancelledBookingsXml, int attendance, string timezoneName, int eventTypeId, string billingReference, string poNumber, bool billingShown, bool poShown, int groupId) {
            // All sixteen values go in parameter order. Swapping two of the same type, such as
            // billingShown and poShown or the two DateTime values, still compiles and serializes,
            // but sends each value under the wrong element name.
            object[] results = this.Invoke("OutlookUpdateBookings", new object[] {
                        reservationId,
                        eventName,
                        requestedStart,
                        requestedEnd,
                        bookingsXml,
                        webuserId,
                        auditName,
                        cancelledBookingsXml,
                        attendance,
                        timezoneName,
                        eventTypeId,
                        billingReference,
                        poNumber,
                        billingShown,
                        poShown,
                        groupId});
            // The serializer rebuilds the DataSet on this side from the schema and data carried in
            // the response element.
            return ((System.Data.DataSet)(results[0]));
        }
        
        public void OutlookUpdateBookingsAsync(int reservationId, string eventName, System.DateTime requestedStart, System.DateTime requestedEnd, string bookingsXml, int webuserId, string auditName, string cancelledBookingsXml, int attendance, string timezoneName, int eventTypeId, string billingReference, string poNumber, bool billingShown, bool poShown, int groupId) {
            // Forwards all sixteen arguments unchanged plus a null userState.
            this.OutlookUpdateBookingsAsync(reservationId, eventName, requestedStart, requestedEnd, bookingsXml, webuserId, auditName, cancelledBookingsXml, attendance, timezoneName, eventTypeId, billingReference, poNumber, billingShown, poShown, groupId, null);
        }
        
        /// <summary>
        /// userState, the seventeenth argument, stays on this side: it is never sent to the
        /// service, only returned in the completion event.
        /// </summary>
        public void OutlookUpdateBookingsAsync(int reservationId, string eventName, System.DateTime requestedStart, System.DateTime requestedEnd, string bookingsXml, int webuserId, string auditName, string cancelledBookingsXml, int attendance, string timezoneName, int eventTypeId, string billingReference, string poNumber, bool billingShown, bool poShown, int groupId, object userState) {
            if ((this.OutlookUpdateBookingsOperationCompleted == null)) {
                this.OutlookUpdateBookingsOperationCompleted = new System.Threading.SendOrPostCallback(this.OnOutlookUpdateBookingsOperationCompleted);
            }
            // Same object array as the synchronous call; the callback and userState travel
            // alongside it, outside the SOAP body.
            this.InvokeAsync("OutlookUpdateBookings", new object[] {
                        reservationId,
                        eventName,
                        requestedStart,
                        requestedEnd,
                        bookingsXml,
                        webuserId,
                        auditName,
                        cancelledBookingsXml,
                        attendance,
                        timezoneName,
                        eventTypeId,
                        billingReference,
                        poNumber,
                        billingShown,
                        poShown,
                        groupId}, this.OutlookUpdateBookingsOperationCompleted, userState);
        }
        
        /// <summary>
        /// Passes the Results on to OutlookUpdateBookingsCompleted; when the call succeeded, the
        /// DataSet is at element 0 of Results.
        /// </summary>
        private void OnOutlookUpdateBookingsOperationCompleted(object arg) {
            if ((this.OutlookUpdateBookingsCompleted != null)) {
                System.Web.Services.Protocols.InvokeCompletedEventArgs invokeArgs = ((System.Web.Services.Protocols.InvokeCompletedEventArgs)(arg));
                this.OutlookUpdateBookingsCompleted(this, new OutlookUpdateBookingsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState));
            }
        }
        
        /// <summary>
        /// Same contract as OutlookUpdateBookings, but the result is read as base64 text and
        /// decoded into a byte array.
        /// </summary>
        [System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.booking-vendor.example/OutlookUpdateBookingsBin", RequestNamespace="http://www.booking-vendor.example/", ResponseNamespace="http://www.booking-vendor.example/", Use=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)]
        [return: System.Xml.Serialization.XmlElementAttribute(DataType="base64Binary")]
        public byte[] OutlookUpdateBookingsBin(int reservationId, string eventName, System.DateTime requestedStart, System.DateTime requestedEnd, string bookingsXml, int webuserId, string auditName, string cancelledBookingsXml, int attendance, string timezoneName, int eventTypeId, string billingReference, string poNumber, bool billingShown, bool poShown, int groupId) {
            // The operation name sets both the SOAPAction and the wrapper element, so it decides
            // which of the three update variants the service runs.
            object[] results = this.Invoke("OutlookUpdateBookingsBin", new object[] {
                        reservationId,
                        eventName,
                        requestedStart,
                        requestedEnd,
                        bookingsXml,
                        webuserId,
                        auditName,
                        cancelledBookingsXml,
                        attendance,
                        timezoneName,
                        eventTypeId,
                        billingReference,
                        poNumber,
                        billingShown,
                        poShown,
                        groupId});
            // A returned value that is not a byte array makes this cast throw
            // InvalidCastException.
            return ((byte[])(results[0]));
        }
        
        public void OutlookUpdateBookingsBinAsync(int reservationId, string eventName, System.DateTime requestedStart, System.DateTime requestedEnd, string bookingsXml, int webuserId, string auditName, string cancelledBookingsXml, int attendance, string timezoneName, int eventTypeId, string billingReference, string poNumber, bool billingShown, bool poShown, int groupId) {
            this.OutlookUpdateBookingsBinAsync(reservationId, eventName, requestedStart, requestedEnd, bookingsXml, webuserId, auditName, cancelledBookingsXml, attendance, timezoneName, eventTypeId, billingReference, poNumber, billingShown, poShown, groupId, null);
        }
        
        /// <summary>
        /// Starts the byte-array update without blocking; the bytes arrive through
        /// OutlookUpdateBookingsBinCompleted.
        /// </summary>
        public void OutlookUpdateBookingsBinAsync(int reservationId, string eventName, System.DateTime requestedStart, System.DateTime requestedEnd, string bookingsXml, int webuserId, string auditName, string cancelledBookingsXml, int attendance, string timezoneName, int eventTypeId, string billingReference, string poNumber, bool billingShown, bool poShown, int groupId, object userState) {
            if ((this.OutlookUpdateBookingsBinOperationCompleted == null)) {
                this.OutlookUpdateBookingsBinOperationCompleted = new System.Threading.SendOrPostCallback(this.OnOutlookUpdateBookingsBinOperationCompleted);
            }
            this.InvokeAsync("OutlookUpdateBookingsBin", new object[] {
                        reservationId,
                        eventName,
                        requestedStart,
                        requestedEnd,
                        bookingsXml,
                        webuserId,
                        auditName,
                        cancelledBookingsXml,
                        attendance,
                        timezoneName,
                        eventTypeId,
                        billingReference,
                        poNumber,
                        billingShown,
                        poShown,
                        groupId}, this.OutlookUpdateBookingsBinOperationCompleted, userState);
        }
        
        /// <summary>
        /// Routes the byte-array update's outcome to its event, or drops it when nothing is
        /// subscribed.
        /// </summary>
        private void OnOutlookUpdateBookingsBinOperationCompleted(object arg) {
            if ((this.OutlookUpdateBookingsBinCompleted != null)) {
                System.Web.Services.Protocols.InvokeCompletedEventArgs invokeArgs = ((System.Web.Services.Protocols.InvokeCompletedEventArgs)(arg));
                this.OutlookUpdateBookingsBinCompleted(this, new OutlookUpdateBookingsBinCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState));
            }
        }
        
        /// <summary>
        /// String-returning update variant; its arguments are identical to the DataSet and
        /// byte-array forms.
        /// </summary>
        [System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.booking-vendor.example/OutlookUpdateBookingsJson", RequestNamespace="http://www.booking-vendor.example/", ResponseNamespace="http://www.booking-vendor.example/", Use=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)]
        public string OutlookUpdateBookingsJson(int reservationId, string eventName, System.DateTime requestedStart, System.DateTime requestedEnd, string bookingsXml, int webuserId, string auditName, string cancelledBookingsXml, int attendance, string timezoneName, int eventTypeId, string billingReference, string poNumber, bool billingShown, bool poShown, int groupId) {
            // Only the operation name differs from the other two update calls; the sixteen values
            // and their order are the same.
            object[] results = this.Invoke("OutlookUpdateBookingsJson", new object[] {
                        reservationId,
                        eventName,
                        requestedStart,
                        requestedEnd,
                        bookingsXml,
                        webuserId,
                        auditName,
                        cancelledBookingsXml,
                        attendance,
                        timezoneName,
                        eventTypeId,
                        billingReference,
                        poNumber,
                        billingShown,
                        poShown,
                        groupId});
            return ((string)(results[0]));
        }
        
        public void OutlookUpdateBookingsJsonAsync(int reservationId, string eventName, System.DateTime requestedStart, System.DateTime requestedEnd, string bookingsXml, int webuserId, string auditName, string cancelledBookingsXml, int attendance, string timezoneName, int eventTypeId, string billingReference, string poNumber, bool billingShown, bool poShown, int groupId) {
            this.OutlookUpdateBookingsJsonAsync(reservationId, eventName, requestedStart, requestedEnd, bookingsXml, webuserId, auditName, cancelledBookingsXml, attendance, timezoneName, eventTypeId, billingReference, poNumber, billingShown, poShown, groupId, null);
        }
        
        /// <summary>
        /// Non-blocking form of the string update; its outcome is delivered only through
        /// OutlookUpdateBookingsJsonCompleted.
        /// </summary>
        public void OutlookUpdateBookingsJsonAsync(int reservationId, string eventName, System.DateTime requestedStart, System.DateTime requestedEnd, string bookingsXml, int webuserId, string auditName, string cancelledBookingsXml, int attendance, string timezoneName, int eventTypeId, string billingReference, string poNumber, bool billingShown, bool poShown, int groupId, object userState) {
            if ((this.OutlookUpdateBookingsJsonOperationCompleted == null)) {
                this.OutlookUpdateBookingsJsonOperationCompleted = new System.Threading.SendOrPostCallback(this.OnOutlookUpdateBookingsJsonOperationCompleted);
            }
            this.InvokeAsync("OutlookUpdateBookingsJson", new object[] {
                        reservationId,
                        eventName,
                        requestedStart,
                        requestedEnd,
                        bookingsXml,
                        webuserId,
                        auditName,
                        cancelledBookingsXml,
                        attendance,
                        timezoneName,
                        eventTypeId,
                        billingReference,
                        poNumber,
                        billingShown,
                        poShown,
                        groupId}, this.OutlookUpdateBookingsJsonOperationCompleted, userState);
        }
        
        /// <summary>
        /// Hands the string update's Results, Error, Cancelled and UserState to
        /// OutlookUpdateBookingsJsonCompleted.
        /// </summary>
        private void OnOutlookUpdateBookingsJsonOperationCompleted(object arg) {
            if ((this.OutlookUpdateBookingsJsonCompleted != null)) {
                System.Web.Services.Protocols.InvokeCompletedEventArgs invokeArgs = ((System.Web.Services.Protocols.InvokeCompletedEventArgs)(arg));
                this.OutlookUpdateBookingsJsonCompleted(this, new OutlookUpdateBookingsJsonCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState));
            }
        }
        
        /// <summary>
        /// Cancellation with six arguments and no return value; Invoke is called only for its
        /// effect and for the exception it raises on a fault.
        /// </summary>
        [System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.booking-vendor.example/OutlookCancelBookingsForTimes", RequestNamespace="http://www.booking-vendor.example/", ResponseNamespace="http://www.booking-vendor.example/", Use=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)]
        public void OutlookCancelBookingsForTimes(int reservationId, int webuserId, string auditName, System.DateTime eventGmtStart, System.DateTime eventGmtEnd, System.DateTime originalDate) {
            // The returned array is discarded because the operation has no return element; a SOAP
            // fault still surfaces as a SoapException from this call.
            this.Invoke("OutlookCancelBookingsForTimes", new object[] {
                        reservationId,
                        webuserId,
                        auditName,
                        eventGmtStart,
                        eventGmtEnd,
                        originalDate});
        }
        
        public void OutlookCancelBookingsForTimesAsync(int reservationId, int webuserId, string auditName, System.DateTime eventGmtStart, System.DateTime eventGmtEnd, System.DateTime originalDate) {
            this.OutlookCancelBookingsForTimesAsync(reservationId, webuserId, auditName, eventGmtStart, eventGmtEnd, originalDate, null);
        }
        
        /// <summary>
        /// Starts the cancellation without blocking; because there is no return value, the
        /// completion event signals only success, failure or cancellation.
        /// </summary>
        public void OutlookCancelBookingsForTimesAsync(int reservationId, int webuserId, string auditName, System.DateTime eventGmtStart, System.DateTime eventGmtEnd, System.DateTime originalDate, object userState) {
            if ((this.OutlookCancelBookingsForTimesOperationCompleted == null)) {
                this.OutlookCancelBookingsForTimesOperationCompleted = new System.Threading.SendOrPostCallback(this.OnOutlookCancelBookingsForTimesOperationCompleted);
            }
            this.InvokeAsync("OutlookCancelBookingsForTimes", new object[] {
                        reservationId,
                        webuserId,
                        auditName,
                        eventGmtStart,
                        eventGmtEnd,
                        originalDate}, this.OutlookCancelBookingsForTimesOperationCompleted, userState);
        }
        
        /// <summary>
        /// With no result to pass on, the plain AsyncCompletedEventArgs is used, carrying only
        /// Error, Cancelled and UserState. Handlers learn of success only from Error being null and
        /// Cancelled being false.
        /// </summary>
        private void OnOutlookCancelBookingsForTimesOperationCompleted(object arg) {
            if ((this.OutlookCancelBookingsForTimesCompleted != null)) {
                System.Web.Services.Protocols.InvokeCompletedEventArgs invokeArgs = ((System.Web.Services.Protocols.InvokeCompletedEventArgs)(arg));
                this.OutlookCancelBookingsForTimesCompleted(this, new System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState));
            }
        }
        
        /// <summary>
        /// Room change for a single booking; the service's answer is a single bool.
        /// </summary>
        [System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.booking-vendor.example/OutlookUpdateBookingRoom", RequestNamespace="http://www.booking-vendor.example/", ResponseNamespace="http://www.booking-vendor.example/", Use=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)]
        public bool OutlookUpdateBookingRoom(int reservationId, int webUserId, int bookingId, int roomId, string auditName) {
            // Five arguments in parameter order, with webUserId in second place, matching this
            // method's own parameter list.
            object[] results = this.Invoke("OutlookUpdateBookingRoom", new object[] {
                        reservationId,
                        webUserId,
                        bookingId,
                        roomId,
                        auditName});
            // Unboxes the returned bool. A value of another type throws InvalidCastException, and
            // a null element would throw NullReferenceException on unboxing.
            return ((bool)(results[0]));
        }
        
        public void OutlookUpdateBookingRoomAsync(int reservationId, int webUserId, int bookingId, int roomId, string auditName) {
            this.OutlookUpdateBookingRoomAsync(reservationId, webUserId, bookingId, roomId, auditName, null);
        }
        
        /// <summary>
        /// Non-blocking room change; the bool arrives through OutlookUpdateBookingRoomCompleted.
        /// </summary>
        public void OutlookUpdateBookingRoomAsync(int reservationId, int webUserId, int bookingId, int roomId, string auditName, object userState) {
            if ((this.OutlookUpdateBookingRoomOperationCompleted == null)) {
                this.OutlookUpdateBookingRoomOperationCompleted = new System.Threading.SendOrPostCallback(this.OnOutlookUpdateBookingRoomOperationCompleted);
            }
            this.InvokeAsync("OutlookUpdateBookingRoom", new object[] {
                        reservationId,
                        webUserId,
                        bookingId,
                        roomId,
                        auditName}, this.OutlookUpdateBookingRoomOperationCompleted, userState);
        }
        
        /// <summary>
        /// Wraps the room change's Results so the handler can read the bool the service returned.
        /// </summary>
        private void OnOutlookUpdateBookingRoomOperationCompleted(object arg) {
            if ((this.OutlookUpdateBookingRoomCompleted != null)) {
                System.Web.Services.Protocols.InvokeCompletedEventArgs invokeArgs = ((System.Web.Services.Protocols.InvokeCompletedEventArgs)(arg));
                this.OutlookUpdateBookingRoomCompleted(this, new OutlookUpdateBookingRoomCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState));
            }
        }
        
        /// <summary>
        /// Recurring modification taking the cancelled and current bookings as XML strings. The
        /// operation name must be spelled identically in the SOAPAction, the Invoke string and the
        /// method name, because each lookup compares it literally.
        /// </summary>
        [System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.booking-vendor.example/OutlookRecurringModificaitonFromCalendarView", RequestNamespace="http://www.booking-vendor.example/", ResponseNamespace="http://www.booking-vendor.example/", Use=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)]
        public System.Data.DataSet OutlookRecurringModificaitonFromCalendarView(int reservationId, int webuserId, string auditName, string cancelledBookingsXml, string bookingsXml) {
            // cancelledBookingsXml comes before bookingsXml here, unlike in the update calls,
            // where bookingsXml comes first; the array follows this method's own parameter list.
            object[] results = this.Invoke("OutlookRecurringModificaitonFromCalendarView", new object[] {
                        reservationId,
                        webuserId,
                        auditName,
                        cancelledBookingsXml,
                        bookingsXml});
            // The DataSet is rebuilt from the response element; its tables depend entirely on what
            // the service returns.
            return ((System.Data.DataSet)(results[0]));
        }
        
        public void OutlookRecurringModificaitonFromCalendarViewAsync(int reservationId, int webuserId, string auditName, string cancelledBookingsXml, string bookingsXml) {
            this.OutlookRecurringModificaitonFromCalendarViewAsync(reservationId, webuserId, auditName, cancelledBookingsXml, bookingsXml, null);
        }
        
        /// <summary>
        /// Non-blocking DataSet form of the recurring modification, delivered through its Completed
        /// event.
        /// </summary>
        public void OutlookRecurringModificaitonFromCalendarViewAsync(int reservationId, int webuserId, string auditName, string cancelledBookingsXml, string bookingsXml, object userState) {
            if ((this.OutlookRecurringModificaitonFromCalendarViewOperationCompleted == null)) {
                this.OutlookRecurringModificaitonFromCalendarViewOperationCompleted = new System.Threading.SendOrPostCallback(this.OnOutlookRecurringModificaitonFromCalendarViewOperationCompleted);
            }
            this.InvokeAsync("OutlookRecurringModificaitonFromCalendarView", new object[] {
                        reservationId,
                        webuserId,
                        auditName,
                        cancelledBookingsXml,
                        bookingsXml}, this.OutlookRecurringModificaitonFromCalendarViewOperationCompleted, userState);
        }
        
        /// <summary>
        /// Forwards the recurring modification's outcome, with the DataSet in Results on success.
        /// </summary>
        private void OnOutlookRecurringModificaitonFromCalendarViewOperationCompleted(object arg) {
            if ((this.OutlookRecurringModificaitonFromCalendarViewCompleted != null)) {
                System.Web.Services.Protocols.InvokeCompletedEventArgs invokeArgs = ((System.Web.Services.Protocols.InvokeCompletedEventArgs)(arg));
                this.OutlookRecurringModificaitonFromCalendarViewCompleted(this, new OutlookRecurringModificaitonFromCalendarViewCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState));
            }
        }
        
        /// <summary>
        /// Byte-array variant of the recurring modification; the return attribute decodes the
        /// base64 response text into bytes.
        /// </summary>
        [System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.booking-vendor.example/OutlookRecurringModificaitonFromCalendarViewBin", RequestNamespace="http://www.booking-vendor.example/", ResponseNamespace="http://www.booking-vendor.example/", Use=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)]
        [return: System.Xml.Serialization.XmlElementAttribute(DataType="base64Binary")]
        public byte[] OutlookRecurringModificaitonFromCalendarViewBin(int reservationId, int webuserId, string auditName, string cancelledBookingsXml, string bookingsXml) {
            // Same five values in the same order as the DataSet variant; only the operation name
            // differs.
            object[] results = this.Invoke("OutlookRecurringModificaitonFromCalendarViewBin", new object[] {
                        reservationId,
                        webuserId,
                        auditName,
                        cancelledBookingsXml,
                        bookingsXml});
            return ((byte[])(results[0]));
        }
        
        public void OutlookRecurringModificaitonFromCalendarViewBinAsync(int reservationId, int webuserId, string auditName, string cancelledBookingsXml, string bookingsXml) {
            this.OutlookRecurringModificaitonFromCalendarViewBinAsync(reservationId, webuserId, auditName, cancelledBookingsXml, bookingsXml, null);
        }
        
        /// <summary>
        /// Non-blocking byte-array form; the bytes reach callers only through
        /// OutlookRecurringModificaitonFromCalendarViewBinCompleted.
        /// </summary>
        public void OutlookRecurringModificaitonFromCalendarViewBinAsync(int reservationId, int webuserId, string auditName, string cancelledBookingsXml, string bookingsXml, object userState) {
            if ((this.OutlookRecurringModificaitonFromCalendarViewBinOperationCompleted == null)) {
                this.OutlookRecurringModificaitonFromCalendarViewBinOperationCompleted = new System.Threading.SendOrPostCallback(this.OnOutlookRecurringModificaitonFromCalendarViewBinOperationCompleted);
            }
            this.InvokeAsync("OutlookRecurringModificaitonFromCalendarViewBin", new object[] {
                        reservationId,
                        webuserId,
                        auditName,
                        cancelledBookingsXml,
                        bookingsXml}, this.OutlookRecurringModificaitonFromCalendarViewBinOperationCompleted, userState);
        }
        
        /// <summary>
        /// Routes the byte-array recurring modification's result to its event.
        /// </summary>
        private void OnOutlookRecurringModificaitonFromCalendarViewBinOperationCompleted(object arg) {
            if ((this.OutlookRecurringModificaitonFromCalendarViewBinCompleted != null)) {
                System.Web.Services.Protocols.InvokeCompletedEventArgs invokeArgs = ((System.Web.Services.Protocols.InvokeCompletedEventArgs)(arg));
                this.OutlookRecurringModificaitonFromCalendarViewBinCompleted(this, new OutlookRecurringModificaitonFromCalendarViewBinCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState));
            }
        }
        
        /// <summary>
        /// String variant of the recurring modification, with the same arguments as the other two
        /// forms.
        /// </summary>
        [System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.booking-vendor.example/OutlookRecurringModificaitonFromCalendarViewJson", RequestNamespace="http://www.booking-vendor.example/", ResponseNamespace="http://www.booking-vendor.example/", Use=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)]
        public string OutlookRecurringModificaitonFromCalendarViewJson(int reservationId, int webuserId, string auditName, string cancelledBookingsXml, string bookingsXml) {
            // The operation name picks the string-returning service operation; the argument order
            // is unchanged.
            object[] results = this.Invoke("OutlookRecurringModificaitonFromCalendarViewJson", new object[] {
                        reservationId,
                        webuserId,
                        auditName,
                        cancelledBookingsXml,
                        bookingsXml});
            return ((string)(results[0]));
        }
        
        public void OutlookRecurringModificaitonFromCalendarViewJsonAsync(int reservationId, int webuserId, string auditName, string cancelledBookingsXml, string bookingsXml) {
            this.OutlookRecurringModificaitonFromCalendarViewJsonAsync(reservationId, webuserId, auditName, cancelledBookingsXml, bookingsXml, null);
        }
        
        /// <summary>
        /// Non-blocking string form, delivered through
        /// OutlookRecurringModificaitonFromCalendarViewJsonCompleted.
        /// </summary>
        public void OutlookRecurringModificaitonFromCalendarViewJsonAsync(int reservationId, int webuserId, string auditName, string cancelledBookingsXml, string bookingsXml, object userState) {
            if ((this.OutlookRecurringModificaitonFromCalendarViewJsonOperationCompleted == null)) {
                this.OutlookRecurringModificaitonFromCalendarViewJsonOperationCompleted = new System.Threading.SendOrPostCallback(this.OnOutlookRecurringModificaitonFromCalendarViewJsonOperationCompleted);
            }
            this.InvokeAsync("OutlookRecurringModificaitonFromCalendarViewJson", new object[] {
                        reservationId,
                        webuserId,
                        auditName,
                        cancelledBookingsXml,
                        bookingsXml}, this.OutlookRecurringModificaitonFromCalendarViewJsonOperationCompleted, userState);
        }
        
        /// <summary>
        /// Forwards the string result of the recurring modification to its event.
        /// </summary>
        private void OnOutlookRecurringModificaitonFromCalendarViewJsonOperationCompleted(object arg) {
            if ((this.OutlookRecurringModificaitonFromCalendarViewJsonCompleted != null)) {
                System.Web.Services.Protocols.InvokeCompletedEventArgs invokeArgs = ((System.Web.Services.Protocols.InvokeCompletedEventArgs)(arg));
                this.OutlookRecurringModificaitonFromCalendarViewJsonCompleted(this, new OutlookRecurringModificaitonFromCalendarViewJsonCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState));
            }
        }
        
        /// <summary>
        /// Conflict check whose originalDateTimeUTC may be null. IsNullable=true makes the
        /// serializer write a null as an empty element marked xsi:nil instead of leaving the
        /// element out, and the result is read as base64 into a byte array.
        /// </summary>
        [System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.booking-vendor.example/OutlookGetUpdateConflictsBin", RequestNamespace="http://www.booking-vendor.example/", ResponseNamespace="http://www.booking-vendor.example/", Use=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)]
        [return: System.Xml.Serialization.XmlElementAttribute(DataType="base64Binary")]
        public byte[] OutlookGetUpdateConflictsBin(int reservationId, int webuserId, [System.Xml.Serialization.XmlElementAttribute(IsNullable=true)] System.Nullable<System.DateTime> originalDateTimeUTC, string bookingsXml, System.DateTime startUTC, System.DateTime endUTC) {
            // A Nullable<DateTime> without a value boxes to a null reference, so that is what goes
            // into the array in that case. startUTC and endUTC are written according to their
            // Kind, with no conversion here.
            object[] results = this.Invoke("OutlookGetUpdateConflictsBin", new object[] {
                        reservationId,
                        webuserId,
                        originalDateTimeUTC,
                        bookingsXml,
                        startUTC,
                        endUTC});
            return ((byte[])(results[0]));
        }
        
        /// <summary>
        /// This overload has no IsNullable attribute, but the request is built from the synchronous
        /// method's metadata, so a null originalDateTimeUTC is serialized the same way.
        /// </summary>
        public void OutlookGetUpdateConflictsBinAsync(int reservationId, int webuserId, System.Nullable<System.DateTime> originalDateTimeUTC, string bookingsXml, System.DateTime startUTC, System.DateTime endUTC) {
            this.OutlookGetUpdateConflictsBinAsync(reservationId, webuserId, originalDateTimeUTC, bookingsXml, startUTC, endUTC, null);
        }
        
        /// <summary>
        /// Starts the conflict check without blocking; the byte array arrives through
        /// OutlookGetUpdateConflictsBinCompleted.
        /// </summary>
        public void OutlookGetUpdateConflictsBinAsync(int reservationId, int webuserId, System.Nullable<System.DateTime> originalDateTimeUTC, string bookingsXml, System.DateTime startUTC, System.DateTime endUTC, object userState) {
            if ((this.OutlookGetUpdateConflictsBinOperationCompleted == null)) {
                this.OutlookGetUpdateConflictsBinOperationCompleted = new System.Threading.SendOrPostCallback(this.OnOutlookGetUpdateConflictsBinOperationCompleted);
            }
            this.InvokeAsync("OutlookGetUpdateConflictsBin", new object[] {
                        reservationId,
                        webuserId,
                        originalDateTimeUTC,
                        bookingsXml,
                        startUTC,
                        endUTC}, this.OutlookGetUpdateConflictsBinOperationCompleted, userState);
        }
        
        /// <summary>
        /// Passes the conflict check's outcome to its event, with the bytes in Results on success.
        /// </summary>
        private void OnOutlookGetUpdateConflictsBinOperationCompleted(object arg) {
            if ((this.OutlookGetUpdateConflictsBinCompleted != null)) {
                System.Web.Services.Protocols.InvokeCompletedEventArgs invokeArgs = ((System.Web.Services.Protocols.InvokeCompletedEventArgs)(arg));
                this.OutlookGetUpdateConflictsBinCompleted(this, new OutlookGetUpdateConflictsBinCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState));
            }
        }
        
        /// <summary>
        /// Booking data query with thirteen arguments: ids, a date range, a timezone name, feature
        /// and facility XML strings, a capacity and roomIds as a single string. The service
        /// interprets those strings, so this proxy passes them unchanged.
        /// </summary>
        [System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.booking-vendor.example/OutlookGetBookData", RequestNamespace="http://www.booking-vendor.example/", ResponseNamespace="http://www.booking-vendor.example/", Use=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)]
        public System.Data.DataSet OutlookGetBookData(int buildingId, int roomTypeId, int floorId, int processTemplateId, System.DateTime startDate, System.DateTime endDate, string timezone, int reservationId, int webUserId, string featuresXml, int capacity, string facilitiesXml, string roomIds) {
            // All thirteen values go in parameter order; startDate and endDate are not adjusted
            // for the timezone argument here.
            object[] results = this.Invoke("OutlookGetBookData", new object[] {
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
            // The DataSet is rebuilt from the response; a returned value of another type makes the
            // cast throw InvalidCastException.
            return ((System.Data.DataSet)(results[0]));
        }
        
        public void OutlookGetBookDataAsync(int buildingId, int roomTypeId, int floorId, int processTemplateId, System.DateTime startDate, System.DateTime endDate, string timezone, int reservationId, int webUserId, string featuresXml, int capacity, string facilitiesXml, string roomIds) {
            this.OutlookGetBookDataAsync(buildingId, roomTypeId, floorId, processTemplateId, startDate, endDate, timezone, reservationId, webUserId, featuresXml, capacity, facilitiesXml, roomIds, null);
        }
        
        /// <summary>
        /// Non-blocking booking data query; the DataSet reaches callers only through
        /// OutlookGetBookDataCompleted.
        /// </summary>
        public void OutlookGetBookDataAsync(int buildingId, int roomTypeId, int floorId, int processTemplateId, System.DateTime startDate, System.DateTime endDate, string timezone, int reservationId, int webUserId, string featuresXml, int capacity, string facilitiesXml, string roomIds, object userState) {
            if ((this.OutlookGetBookDataOperationCompleted == null)) {
                this.OutlookGetBookDataOperationCompleted = new System.Threading.SendOrPostCallback(this.OnOutlookGetBookDataOperationCompleted);
            }
            this.InvokeAsync("OutlookGetBookData", new object[] {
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
                        roomIds}, this.OutlookGetBookDataOperationCompleted, userState);
        }
        
        /// <summary>
        /// Forwards the booking data query's outcome, with the DataSet at element 0 of Results on
        /// success.
        /// </summary>
        private void OnOutlookGetBookDataOperationCompleted(object arg) {
            if ((this.OutlookGetBookDataCompleted != null)) {
                System.Web.Services.Protocols.InvokeCompletedEventArgs invokeArgs = ((System.Web.Services.Protocols.InvokeCompletedEventArgs)(arg));
                this.OutlookGetBookDataCompleted(this, new OutlookGetBookDataCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState));
            }
        }
    }
}

#pragma warning restore 1591
